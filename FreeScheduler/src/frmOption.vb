' Declares part of a Windows Forms option dialog: labels, two font buttons, a check box, a group
' box and two radio buttons, plus two private form-level fields.
Imports System.Drawing.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents BtnFontChange As Button
    Friend WithEvents BtnBasicFont As Button
    Friend WithEvents Chk네트워크자료갱신 As CheckBox
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents rbtnHolidayUser As RadioButton
    Friend WithEvents rbtnHolidayKorea As RadioButton
    Friend WithEvents lblBasicBackup As Label

    ''' <summary>
    ''' Dim at class level makes this field Private, so only frmOption's own partial parts can read
    ''' or set it.
    ''' </summary>
    Dim Change_Plag As Boolean
    Dim shtTabinx As Short            '옵션창 선택된 탭번호
End Class
