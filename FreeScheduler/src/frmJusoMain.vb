Imports System.Data.OleDb
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    '####################################################################################

    ''' <summary>
    ''' Dim at class level makes this field Private to the form. Like the other flags here, it
    ''' starts False until something sets it.
    ''' </summary>
    Dim FilterTextChange_Plag As Boolean

End Class
