' Builds a month calendar from 42 DataGridView cells, six weeks of seven days with Sunday first.
' Calender_build opens the database when needed, refreshes the side memos, reads background colors
' from T_Option2 and resets every cell grid through Grd초기화. It then works out the dates of the
' first and last cells and passes that range to View_특기사항 and View_일정 to fill the cells. The sixth
' week row is hidden when its first cell is empty. MonthMemo조회 fills the month memo box for the
' month chosen in DtpMdate.
Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    Public Sub Calender_build(ByVal ls_Year As String, ByVal ls_mon As String, ByVal ls_day As String)

        Try
            Dim lien_temp As Integer
            Dim lk As Integer
            Dim lr As Integer


            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' Memos are reloaded only while the left panel is shown, and each one only if its
            ' checkbox is ticked.
            If blnLeftView = True Then
                If chkDayMemo.Checked = True Then DayMemoQuery()
                If chkMonthMemo.Checked = True Then MonthMemo조회()
            End If


            Dim rdr As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_주월일요일배경색,f_주월평일배경색,f_주월오늘배경색,f_월간다른달배경색 from T_Option2")
            If rdr.Read() Then
                str주월오늘배경색 = rdr("f_주월오늘배경색")
                iM일요일배경색 = rdr("f_주월일요일배경색")
                iM평일배경색 = rdr("f_주월평일배경색")
                str다른달날짜배경색 = rdr("f_월간다른달배경색")
            End If
            rdr.Close()

            Dim ym As String = ls_Year & Format(Val(ls_mon), "00")

            '시작

            lien_temp = Weekday(CDate(ls_Year & "-" & Format(Val(ls_mon), "00") & "-01"), FirstDayOfWeek.Sunday) '요일구하기
            lk = Selectday(ls_mon, ls_Year)

            Me.SuspendLayout()

            ' All 42 cell grids are cleared before any data is placed, and dropping is turned off
            ' on each one.
            For lr = 0 To 41
                Call Grd초기화(MyGrdArray(lr))
                MyGrdArray(lr).AllowDrop = False
            Next

            Dim s逆날짜_전 As Date = CDate(Format(Val(ls_Year), "0000") & "-" & Format(Val(ls_mon), "00") & "-01")

            ' lien_temp runs from 1 for Sunday to 7 for Saturday, so stepping back lien_temp-1
            ' days reaches the Sunday that opens the grid. For a month starting on Wednesday (4),
            ' this goes back 3 days.
            Dim d逆전 As Date = DateAdd(DateInterval.Day, 0 - (lien_temp - 1), s逆날짜_전)
            Dim str전 As String = Format(d逆전.Year, "0000") & Format(d逆전.Month, "00") & Format(d逆전.Day, "00")

            ' lr counts the days after lk, which is used here as the month's last day, that are
            ' needed to finish the grid. It is first tried against 35 cells; if the result is
            ' negative, the month needs a sixth week and 42 is used. Starting Wednesday with 31
            ' days: 35-3-31=1. Starting Saturday: 35-6-31=-2, so 42-6-31=5.
            lr = 35 - (lien_temp - 1) - lk
            If lr < 0 Then lr = 42 - (lien_temp - 1) - lk

            Dim s逆날짜_후 As Date = CDate(Format(Val(ls_Year), "0000") & "-" & Format(Val(ls_mon), "00") & "-" & lk)
            Dim d逆후 As Date = DateAdd(DateInterval.Day, lr, s逆날짜_후)
            Dim str후 As String = Format(d逆후.Year, "0000") & Format(d逆후.Month, "00") & Format(d逆후.Day, "00")

            View_특기사항(ls_Year, ls_mon, lk, lien_temp, str전, str후)
            View_일정(ls_Year, ls_mon, lk, lien_temp, str전, str후)

            ' Grid 35 is the first cell of the sixth week. If it has no rows, that row collapses
            ' to zero height; otherwise it takes the height of row style 2.
            If MyGrdArray(35).Rows.Count.ToString() = 0 Then
                Me.MytableLayoutPanel.RowStyles(6).Height = 0
            Else
                Me.MytableLayoutPanel.RowStyles(6).Height = Me.MytableLayoutPanel.RowStyles(2).Height
            End If
            SubSunMonWidth()
            Me.MytableLayoutPanel.ResumeLayout()
            Me.MytableLayoutPanel.Visible = True
            Me.ResumeLayout()

            If blnMonthToolbaView = False Then
                Pnlcalen.BackColor = Color.Silver
            End If

        Catch ex As Exception
            ' Layout is resumed here too, so the form still redraws after a failure.
            MytableLayoutPanel.ResumeLayout(False)
            MytableLayoutPanel.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Resets one cell grid to six columns. Only column 1, the text, is visible and fills the
    ''' width; the hidden columns keep per-row values under the names set below.
    ''' </summary>
    Private Sub Grd초기화(ByVal ctrl3 As Windows.Forms.DataGridView)

        Try
            ctrl3.Rows.Clear()
            ctrl3.Columns.Clear()

            ctrl3.ColumnCount = 6
            ToolTip1.ToolTipTitle = ""
            ToolTip1.SetToolTip(ctrl3, "")

            ctrl3.EditMode = DataGridViewEditMode.EditOnEnter
            ctrl3.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            ctrl3.GridColor = SystemColors.ActiveBorder
            ctrl3.RowHeadersVisible = False
            ctrl3.ColumnHeadersVisible = False

            With ctrl3
                .Columns(0).Visible = False
                .Columns(1).Visible = True
                .Columns(2).Visible = False
                .Columns(3).Visible = False
                .Columns(4).Visible = False
                .Columns(5).Visible = False

                .Columns(0).Name = "id"
                .Columns(1).Name = "내용"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).Name = "정렬"
                .Columns(3).Name = "우선순위"
                .Columns(4).Name = "마지막반복"
                .Columns(5).Name = "해당날짜들어갈곳"

                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                ' Grid lines take the background color, so cell borders do not show.
                .GridColor = .BackgroundColor
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Public Sub MonthMemo조회()
        Dim rdr As OleDb.OleDbDataReader = Nothing
        Try
            ' The month comes from DtpMdate, not from the arguments given to Calender_build.
            Dim ym As String = Format(DtpMdate.Value.Year, "0000") & Format(DtpMdate.Value.Month, "00")
            rdr = db.ExecuteReader("Select f_월메모이름 from T_Option2")
            If rdr.Read() Then
                ' The label uses the configured memo name if one exists, otherwise a fixed
                ' default, followed by the year and month.
                lblMonthMe.Text = Trim(rdr("f_월메모이름")) & " (" & Mid(ym, 1, 4) & "년" & Mid(ym, 5, 2) & "월)"
            Else
                lblMonthMe.Text = "월메모 (" & Mid(ym, 1, 4) & "년" & Mid(ym, 5, 2) & "월)"
            End If
            rdr.Close()

            rdr = db.ExecuteReader2("Select f_월메모 from T_Monthmemo where f_년월 = '" & ym & "' and f_삭제여부 = '0'")
            If rdr.Read() Then
                ' Line feeds become CR LF so the multi-line TextBox shows the stored line breaks.
                Dim str As Object = Replace(rdr("f_월메모"), Chr(10), Chr(13) & Chr(10))
                txtMonthMemo.Text = str
            Else
                txtMonthMemo.Text = ""
            End If
            ToolTipGita.SetToolTip(txtMonthMemo, SetWidth(txtMonthMemo.Text, txtMonthMemo.Font, 630, "월별화면"))
            rdr.Close()
            ' The caret returns to the start with nothing selected.
            txtMonthMemo.SelectionStart = 0
            txtMonthMemo.SelectionLength = 0

        Catch ex As Exception
            ' Closes the reader only if the failure left it open.
            If rdr IsNot Nothing AndAlso Not rdr.IsClosed Then rdr.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
End Class
