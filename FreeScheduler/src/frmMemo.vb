' A designer-generated Windows Forms form that declares a text box, a toolbar button, a panel, two
' web browsers and several private state fields. The constructor builds the controls, and Dispose
' releases the components container before passing disposal on to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtFindMemoid As System.Windows.Forms.TextBox
    Friend WithEvents tlsRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlWeb As System.Windows.Forms.Panel
    Friend WithEvents WebBrowserMemoAll As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowserMemoOnce As System.Windows.Forms.WebBrowser

    Public p As New Process
    Dim str비번 As String

    Dim Memo_Sp_Load As Boolean = False
    Dim BonmunChange As Boolean = False
    Public PreNodeKey As String
    Dim strNodeMach As String
    Dim tndNodeMach As TreeNode

    Dim iMJuso칼럼순서조정 As Boolean = False

    Dim NoChange_Plag As Boolean

    ''' <summary>
    ''' The WithEvents controls are only usable after InitializeComponent has run here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, so the managed components are
        ' skipped; the base Dispose runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
