Imports System.Data.OleDb
Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

    Private Sub Mnu추진사항인쇄_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진사항인쇄.Click

        Try
            ' Rows.Count.ToString is compared with the number 0, so an empty grid shows the
            ' message and stops. Nothing else about the grid, such as which rows are selected or
            ' shown, affects what is printed.
            If Grd추진사항.Rows.Count.ToString = 0 Then
                MsgBox("조회된 추진사항이 없습니다.")
                Exit Sub
            End If
            ' The report query is built here rather than taken from the grid, so it holds every
            ' T_TodoTask row not marked deleted, sorted by f_추진내용.
            QUERY_STRING = "Select * from T_TodoTask where f_삭제여부 = '0' order by f_추진내용"
            DATATABLE_NAME = "T_TodoTask"
            Dim TITLE As String = "추진사항 자료"
            Dim COMMENT As String = ""

            frmReport.Show(Me, QUERY_STRING, TITLE, COMMENT, "RptTodo.rdlc")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Re-bolds the calendar days in the displayed range that have at least one T_Task entry not
    ''' marked deleted.
    ''' </summary>
    Private Sub CalenGetday()
        Try
            ' When called from BackgroundWorker2, the method posts itself to MCalen's thread with
            ' BeginInvoke and returns at once, so the query below always runs on the UI thread.
            If MCalen.InvokeRequired Then
                Dim d As New CalenGetdayHandler(AddressOf CalenGetday)
                MCalen.BeginInvoke(d)
            Else
                Dim START_DAY, END_DAY As String
                Dim dbReader As OleDbDataReader

                ' Each part is zero-padded (month 3 becomes "03"), so the yyyyMMdd text sorts like
                ' the date and can be compared with f_년월일 as a string.
                START_DAY = Format(MCalen.GetDisplayRange(True).Start.Date.Year, "0000") & Format(MCalen.GetDisplayRange(True).Start.Date.Month, "00") & Format(MCalen.GetDisplayRange(True).Start.Date.Day, "00")
                END_DAY = Format(MCalen.GetDisplayRange(True).End.Date.Year, "0000") & Format(MCalen.GetDisplayRange(True).End.Date.Month, "00") & Format(MCalen.GetDisplayRange(True).End.Date.Day, "00")

                If Db_Open_Plag = False Then Call DbOpen()
                ' Bolding is cleared before the count, so a range with no entries ends with no
                ' bolded days.
                MCalen.RemoveAllBoldedDates()

                Dim DataRow, I As Integer
                Dim mDate_str As String
                ' The count is of all matching rows, not of distinct days, so the array is at
                ' least as long as the distinct dates the reader returns.
                mDate_str = "Select count(f_id) from T_Task where f_년월일 >= '" & START_DAY & "' and f_년월일 <= '" & END_DAY & "' and f_삭제여부 = '0'"
                DataRow = db.ExecuteScalar(mDate_str)
                If DataRow > 0 Then
                    Dim VBA_BoldedDates(DataRow - 1) As Date
                    dbReader = db.ExecuteReader("Select distinct f_년월일 from T_Task where f_년월일 >= '" & START_DAY & "' and f_년월일 <= '" & END_DAY & "' and f_삭제여부 = '0' order by f_년월일")
                    I = 0
                    Do While dbReader.Read
                        Dim YY, MM, DD As Integer
                        ' f_년월일 is read by position as yyyyMMdd. Val drops leading zeros, so "03"
                        ' becomes 3 in the text passed to Convert.ToDateTime.
                        YY = Val(Mid(CStr(dbReader("f_년월일")), 1, 4))
                        MM = Val(Mid(CStr(dbReader("f_년월일")), 5, 2))
                        DD = Val(Mid(CStr(dbReader("f_년월일")), 7, 2))
                        VBA_BoldedDates(I) = Convert.ToDateTime(CStr(Val(YY)) & "-" & CStr(Val(MM)) & "-" & CStr(Val(DD)))
                        I = I + 1
                    Loop
                    dbReader.Close()
                    MCalen.BoldedDates = VBA_BoldedDates
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            ' The worker thread only starts CalenGetday, which hands the work back to the UI
            ' thread.
            CalenGetday()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted

    End Sub

    Private Sub MCalen_SizeChanged(sender As Object, e As System.EventArgs) Handles MCalen.SizeChanged
        Try
            ' iM폼완전실행이후 is set in FrmDaily_Shown. If the worker is still busy, RunWorkerAsync
            ' throws and the empty Catch drops this request.
            If iM폼완전실행이후 Then
                BackgroundWorker2.RunWorkerAsync()
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub FrmDaily_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If iM폼완전실행이후 Then
            Grd할일칼럼넓이와보이기()
            Grd추진칼럼넓이와보이기()
            Grd특기칼럼넓이와보이기()
        End If
    End Sub

    Private Sub Mnu완료숨김_Click(sender As System.Object, e As System.EventArgs) Handles Mnu완료숨김.Click

        Try
            Dim VBA_완료추진숨김 As String
            Dim VBA_Update_String As String

            If Db_Open_Plag = False Then Call DbOpen()

            VBA_완료추진숨김 = IIf(Mnu완료숨김.Checked = True, "1", "0")
            ' The update has no WHERE clause, so every T_Option row gets the new setting. The save
            ' time is recorded and the grid is then reloaded with it.
            VBA_Update_String = "Update T_Option set f_완료추진숨김 = '" & VBA_완료추진숨김 & "'"
            db.ExecuteNonQuery(VBA_Update_String)
            Call Save_DateHourUpdate()
            Call Grd추진사항조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Grd특기사항_DoubleClick(sender As Object, e As System.EventArgs) Handles Grd특기사항.DoubleClick
    End Sub

    Private Sub Mnu날짜우측정렬_CheckedChanged(sender As Object, e As System.EventArgs) Handles Mnu날짜우측정렬.CheckedChanged
        ' The setting is kept in the INI file under section fsched, not in the database.
        WriteIni(IniFileName, "fsched", "DailyDateRightSort", IIf(Mnu날짜우측정렬.Checked, "1", "0"))
        Call Grd특기사항조회()
    End Sub

    ''' <summary>
    ''' Runs after a header click and stretches or shrinks the rightmost visible column so the
    ''' visible columns fill the grid width.
    ''' </summary>
    Private Sub Grd추진사항_ColumnWidthChanged(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Grd추진사항.ColumnWidthChanged
        If iM폼완전실행이후 Then
            If iM추진칼럼순서조정 = False Then
                If Grd추진헤더클릭 = True Then
                    Dim TotalWidth, RightDisplayIndex, I As Integer
                    Dim RightColumn As DataGridViewColumn = Nothing
                    I = 0
                    RightDisplayIndex = -1
                    TotalWidth = 0
                    For I = 0 To Grd추진사항.ColumnCount - 1
                        If Grd추진사항.Columns(I).Visible = True Then
                            TotalWidth = TotalWidth + Grd추진사항.Columns(I).Width
                            If Grd추진사항.Columns(I).DisplayIndex > RightDisplayIndex Then
                                RightColumn = Grd추진사항.Columns(I)
                                RightDisplayIndex = Grd추진사항.Columns(I).DisplayIndex
                            End If
                        End If
                    Next

                    ' The flag is cleared before any width is set. The width changes below raise
                    ' this event again, and the cleared flag makes those calls do nothing.
                    Grd추진헤더클릭 = False
                    If TotalWidth <> Grd추진사항.Width Then
                        Dim DisWidth As Integer
                        DisWidth = Grd추진사항.Width - TotalWidth

                        Dim NWidth As Integer
                        ' For example, with a grid 500 wide and visible columns totalling 450,
                        ' DisWidth is 50 and the right column grows by 50. With a total of 520 and
                        ' a right column of 100, NWidth is 90 and the column becomes 90.
                        If DisWidth > 0 Then
                            RightColumn.Width += DisWidth
                        Else
                            NWidth = RightColumn.Width + 10 + DisWidth
                            If NWidth < 0 Then
                                ' When the right column cannot absorb the overflow, it is set to
                                ' 10 and the column the user resized takes the rest. A right
                                ' column of 5 with DisWidth -30 changes the resized column by -35.
                                Grd추진사항.Columns(e.Column.Index).Width += DisWidth + (RightColumn.Width - 10)
                                RightColumn.Width = 10
                            Else
                                RightColumn.Width += 10 + DisWidth
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Mnu월별보기이동_Click(sender As System.Object, e As System.EventArgs) Handles Mnu월별보기이동.Click
        Try
            Me.Visible = False
            FrmMonthly.Visible = True
            ' The date is set before Calender_build, which reads its year, month and day.
            FrmMonthly.DtpMdate.Value = MCalen.SelectionStart.Date
            FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu달력에서월별보기이동_Click(sender As System.Object, e As System.EventArgs) Handles Mnu달력에서월별보기이동.Click
        Try
            ' Does the same as Mnu월별보기이동_Click for the calendar's own menu.
            Me.Visible = False
            FrmMonthly.Visible = True
            FrmMonthly.DtpMdate.Value = MCalen.SelectionStart.Date
            FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu달력날짜빠른이동_Click(sender As System.Object, e As System.EventArgs) Handles Mnu달력날짜빠른이동.Click
        frmDateMove.ShowDialog()
    End Sub

    Private Sub Mnu일정복사_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정복사.Click
        If Grd할일.Rows.Count.ToString = 0 Then
            MsgBox("선택된 일정이 없습니다.")
            Exit Sub
        End If

        ' GetFirstRow returns -1 when no row is selected, and then the copy is skipped without a
        ' message.
        If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) <> -1 Then
            Dim f_id As String
            ' Only the first selected row is copied. Column 0 holds its id.
            f_id = Trim(Grd할일(0, Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            SUB일정복사(f_id, Grd할일)
        End If
    End Sub

End Class
