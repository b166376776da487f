Public Class frmDateMove

    Private Sub btn이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이동.Click
        ' ActiveMdiChild is Nothing when no child is open.
        Dim MType As Form 'MDI 최상위 표시 화면
        'MDI 화면 형태에 따라 해당 화면에서 이동
        MType = FrmMain.ActiveMdiChild
        ' Matches on the Name string; a renamed view form falls through and nothing moves.
        If MType Is Nothing Then
        ElseIf MType.Name = "FrmDaily" Then   '일일현황이면 일일현황 화면을 찾아서 이동 
            FrmDaily.MCalen.SetDate(DtpDateMove.Value)   '달력 날짜 변경
        ElseIf MType.Name = "FrmMonthly" Then '월간 현황 화면이면
            FrmMonthly.DayClick_plag = False
            FrmMonthly.DtpMdate.Value = DtpDateMove.Value
        ElseIf MType.Name = "FrmWeekly" Then '주간 현황 화면이면
            FrmWeekly.WeekCalen.SetDate(DtpDateMove.Value)
        ElseIf MType.Name = "frmFind" Then '찾기 화면이면
        End If
        Me.Close()
    End Sub

End Class
