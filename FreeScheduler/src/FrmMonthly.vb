' Designer-generated part of a Windows Forms form that holds its component container, a disposal
' override and the private fields the rest of the class relies on.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is true and the designer created a
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on every call, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Private SelectedGrid As DataGridView
    Public DayClick_plag As Boolean
    Private frmload_plag As Boolean
    Private str주월오늘배경색 As String
    Private str다른달날짜배경색 As String

#Region "월간 달력 생성 로직 수정"
    Private MyGrdArray As clsGrdArray
    Private MyLabelArray As clsLabelArray
#End Region

    Public Const str휴일글자색 As String = "-65536"

    Private bnlMonthFirstRun As Boolean
End Class
