' Declares the controls of a Windows Forms dialog as WithEvents fields, so handlers elsewhere in
' the partial class can bind to them with Handles clauses. The constructor builds and assigns them
' through InitializeComponent, and Dispose releases the components container before letting the
' base form dispose itself.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-bound
    ''' handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents Cmb3 As ComboBox
    Friend WithEvents Cmb4 As ComboBox
    Friend WithEvents Cmb5 As ComboBox
    Friend WithEvents Cmb6 As ComboBox
    Friend WithEvents Cmb7 As ComboBox
    Friend WithEvents Cmb8 As ComboBox
    Friend WithEvents Cmb9 As ComboBox
    Friend WithEvents Cmb10 As ComboBox
    Friend WithEvents Cmb11 As ComboBox
    Friend WithEvents Cmb12 As ComboBox
    Friend WithEvents Cmb13 As ComboBox
    Friend WithEvents Cmb14 As ComboBox
    Friend WithEvents Cmb15 As ComboBox
    Friend WithEvents Cmb16 As ComboBox
    Friend WithEvents Cmb17 As ComboBox
    Friend WithEvents Cmb18 As ComboBox
    Friend WithEvents Cmb19 As ComboBox
    Friend WithEvents Cmb20 As ComboBox
    Friend WithEvents Cmb21 As ComboBox
    Friend WithEvents Cmb22 As ComboBox
    Friend WithEvents Cmb23 As ComboBox
    Friend WithEvents Cmb24 As ComboBox
    Friend WithEvents Cmb25 As ComboBox
    Friend WithEvents Cmb0 As ComboBox
    Friend WithEvents btn닫기 As Button
    Friend WithEvents btn저장 As Button
    Friend WithEvents btn파일열기 As Button
    Friend WithEvents btn선택건수제거 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Cmb기본그룹 As ComboBox
    Friend WithEvents Cmb기본라벨존칭 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents dtp기본입력일 As DateTimePicker
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents rbtn자택 As RadioButton
    Friend WithEvents rbtn회사 As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lbl로딩건수 As Label
    Friend WithEvents Cmb26 As ComboBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents OFDial As OpenFileDialog
    Friend WithEvents Label9 As Label

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents field stays Nothing until it is
    ''' created and assigned; setup code that touches controls belongs after this call.
    ''' </summary>
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose, not from the finalizer, and components
        ' can be Nothing when no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs on every path, including when components is Nothing, so the base form
        ' always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
