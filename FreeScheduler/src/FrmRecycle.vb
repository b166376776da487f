' Partial declaration of a designer-managed form that holds its controls as WithEvents fields: a
' panel, numbered labels, a RichTextBox, and a group box whose two radio buttons choose between an
' all-entries and a one-month query. Constant tables give grid column positions and matching width
' fractions, and Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRecycle
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl전체건수 As Label
    Friend WithEvents pnlBonmun As Panel
    Friend WithEvents lbl12 As Label
    Friend WithEvents lbl13 As Label
    Friend WithEvents lbl14 As Label
    Friend WithEvents lbl15 As Label
    Friend WithEvents lbl16 As Label
    Friend WithEvents lbl17 As Label
    Friend WithEvents lbl18 As Label
    Friend WithEvents lbl19 As Label
    Friend WithEvents lbl2 As Label
    Friend WithEvents lbl3 As Label
    Friend WithEvents lbl4 As Label
    Friend WithEvents lbl5 As Label
    Friend WithEvents lbl6 As Label
    Friend WithEvents lbl7 As Label
    Friend WithEvents lbl8 As Label
    Friend WithEvents lbl9 As Label
    Friend WithEvents lbl10 As Label
    Friend WithEvents lbl11 As Label
    Friend WithEvents lbl1 As Label
    Friend WithEvents lbl20 As Label
    Friend WithEvents lbl21 As Label
    Friend WithEvents gb조회기간 As GroupBox
    Friend WithEvents rbtn전체조회 As RadioButton
    Friend WithEvents rbtn한달조회 As RadioButton
    Friend WithEvents lbl종류 As Label
    Friend WithEvents txt22 As RichTextBox

    ''' <summary>
    ''' These three flags start False because they are unassigned Boolean fields.
    ''' </summary>
    Private iM폼완전실행이후 As Boolean
    Private bln삭제중 As Boolean
    Private GrdSelectChangeStop As Boolean

    '일정.문서.노트항목종류 항목인덱스
#Region "colIndex"
    ''' <summary>
    ''' Positions run consecutively from 2 to 9, and each one pairs with the matching width constant
    ''' in the colWidth region.
    ''' </summary>
    Private Const sht항목종류칼럼위치 As Short = 2
    Private Const sht삭제일자칼럼위치 As Short = 3
    Private Const sht카테고리칼럼위치 As Short = 4
    Private Const sht항목일자칼럼위치 As Short = 5
    Private Const sht내용칼럼위치 As Short = 6
    Private Const sht항목1칼럼위치 As Short = 7
    Private Const sht항목2칼럼위치 As Short = 8
    Private Const sht항목3칼럼위치 As Short = 9
#End Region

    '일정.문서.노트항목종류 너비지정
#Region "colWidth"
    ''' <summary>
    ''' The eight fractions total 1.0: 0.08 + 0.1 + 0.1 + 0.12 + 0.36 + 3 × 0.08.
    ''' </summary>
    Private Const sng항목종류칼럼넓이 As Single = 0.08F
    Private Const sng삭제일자칼럼넓이 As Single = 0.1F
    Private Const sng카테고리칼럼넓이 As Single = 0.1F
    Private Const sng항목일자칼럼넓이 As Single = 0.12F
    Private Const sng내용칼럼넓이 As Single = 0.36F
    Private Const sng항목1칼럼넓이 As Single = 0.08F
    Private Const sng항목2칼럼넓이 As Single = 0.08F
    Private Const sng항목3칼럼넓이 As Single = 0.08F
#End Region

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only when disposing is True, so a call with disposing False
            ' skips them.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
