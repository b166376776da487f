' Builds the form's controls in its constructor and, on disposal, releases its components
' container before the base form cleans up. Three Boolean flags, each starting False, are declared
' here.
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Data.Common
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports SearchOption = System.IO.SearchOption
Imports System.ComponentModel

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    Dim iM폼완전실행이후 As Boolean = False
    Dim iMJuso칼럼순서조정 As Boolean = False
    Public GrdSelectChangeStop As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not from the finalizer, and only if
        ' one was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
