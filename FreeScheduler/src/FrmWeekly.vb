<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not from the finalizer, so managed
        ' components are released only then; components stays Nothing when the designer added no
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run on both paths so the window handle and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts as Nothing, so any code that reads it must allow for that until a grid has been
    ''' assigned.
    ''' </summary>
    Public SelectedGrid As DataGridView

    ''' <summary>
    ''' Both flags start as False until code sets them.
    ''' </summary>
    Dim DateChange_plag As Boolean
    Dim frmload_plag As Boolean

    Dim str주월오늘배경색 As String
    Dim iM일요일배경색 As String
    Dim iM평일배경색 As String
    Dim str다른달날짜배경색 As String

    Dim bln삭제중 As Boolean
    ''' <summary>
    ''' Despite its prefix, this holds a Boolean rather than a String, and it starts as False.
    ''' </summary>
    Dim str다른달날짜선택 As Boolean

    ''' <summary>
    ''' These Dim fields are Private; the two arrays start as Nothing until OnAddLabel and OnAddGrid
    ''' create them. The designer's components container does not create or track them.
    ''' </summary>
    Dim MytableLayoutPanel As New TableLayoutPanel
    Dim MyGrdArray As clsGrdArray
    Dim MyLabelArray As clsLabelArray

    ''' <summary>
    ''' As a Const, this value is copied into each piece of code that reads it at compile time, so a
    ''' change takes effect only where that code is rebuilt.
    ''' </summary>
    Public Const str휴일글자색 As String = "-65536"
    ''' <summary>
    ''' Being Public, this field can be changed from outside the form, and it starts as False.
    ''' </summary>
    Public blnLeftView As Boolean ' 왼쪽화면 보이기
    ''' <summary>
    ''' Both start at 0 until a size is assigned, so any code that divides by them before then must
    ''' allow for zero.
    ''' </summary>
    Dim WCalen_W As Double
    Dim WCalen_H As Double

    ''' <summary>
    ''' A Short holds at most 32767, so a larger value will not fit in it.
    ''' </summary>
    Dim WeekFontSize As Short
    Dim bnlWeekFirstRun As Boolean '주간 처음 실행

End Class
