' The designer-managed half of a WinForms form: it holds the form's controls as WithEvents fields
' and the container that owns its components, and its Dispose releases that container before the
' base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call (disposing True), because on
        ' the finalizer path managed objects may already be collected; a form with no components
        ' leaves the container Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base dispose runs on every path and after the container, so the form's own handles
        ' are freed even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other part of this partial class bind to these
    ''' controls, and assigning a new object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Mnu검색일별이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu새로고침 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu반복일정한건 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu일정형보기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu메모형보기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmb일정카테고리 As System.Windows.Forms.ComboBox
    Friend WithEvents btn기호 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn역순 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn정순 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu검색카테고리변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu참여자 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuWordExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTipCell As ToolTip
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtFind3 As TextBox
    Friend WithEvents txtFind2 As TextBox
    Friend WithEvents btnFind As Button
    Friend WithEvents txtFind As TextBox

    ''' <summary>
    ''' Dim at class level makes these fields private; like acmb below, they stay Nothing until
    ''' assigned.
    ''' </summary>
    Dim strFind1 As String
    Dim strFind2 As String
    Dim strFind3 As String
    Dim acmb As clsColorCombo
End Class
