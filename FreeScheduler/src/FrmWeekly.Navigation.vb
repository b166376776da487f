' Handlers for the weekly schedule form's menu commands and week navigation: toggling bold on
' selected schedule rows, saving the one-line content option, opening link items, printing one
' day, moving the visible range, switching to the daily form, opening the month memo, and starting
' copy or move. Most handlers read from SelectedGrid, where column 0 holds the task id, column 2 a
' type code whose first two characters "02" mark a schedule entry, and column 5 a yyyyMMdd date in
' row 0. Database handlers call DbOpen when Db_Open_Plag is false, write through db, then call
' Save_DateHourUpdate and Calender_build to redraw. The navigation methods set WeekCalen and store
' its selection start in Tag as yyyyMMdd.
Imports FreeScheduler.mdl1


Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flips the f_글자굵게 flag in T_Task for every selected row of SelectedGrid, then redraws the
    ''' calendar.
    ''' </summary>
    Private Sub Mnu글자굵게_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu글자굵게.Click

        Try

            Dim i As Integer
            Dim strSQL As String
            Dim strScheduleId As String
            Dim intSelCount As Integer
            Dim intRowCount As Integer
            Dim intRowStartpot As Integer
            Dim iRow() As Integer
            Dim intRowPoint As Short
            Dim intRowIndex As Short
            Dim mydr As OleDb.OleDbDataReader
            Dim strdbData As String = ""
            Dim strKey As String = ""

            intSelCount = SelectedGrid.Rows.Count
            ' The count is compared as text against 0, so the message appears only when the grid
            ' has no rows at all; a grid with rows but no selection leaves the Try quietly below.
            If intSelCount.ToString = 0 Then
                MsgBox("선택된 일정이 없습니다.")
                Exit Sub
            End If
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Try
            End If


            ' Only the first selected row's type code is checked; if it does not start with "02"
            ' nothing is changed, even when other selected rows would qualify.
            If Not Microsoft.VisualBasic.Left(Trim(SelectedGrid(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) = "02" Then
                Exit Sub
            End If
            intRowCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            intRowStartpot = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            intSelCount = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ReDim iRow(1)
            ReDim iRow(intRowCount - 1)
            intRowPoint = 0
            intRowIndex = -1

            ' GetNextRow starting from -1 yields the first selected index, then each following
            ' one, so the loop runs intRowCount times and fills iRow in grid order; with rows 2, 5
            ' and 6 selected, iRow becomes {2, 5, 6}.
            For i = intRowStartpot To intRowStartpot + intRowCount - 1
                If intRowPoint = -1 Then Exit For
                intRowIndex = SelectedGrid.Rows.GetNextRow(intRowIndex, DataGridViewElementStates.Selected)
                iRow(intRowPoint) = intRowIndex
                intRowPoint = intRowPoint + 1
            Next

            If Not Db_Open_Plag Then DbOpen()

            For i = 0 To intRowCount - 1
                strScheduleId = Trim(SelectedGrid(0, iRow(i)).Value)
                ' The id is matched as text on both sides, using str in SQL and Str in VB so the
                ' two forms line up.
                mydr = db.ExecuteReader("Select f_id, f_글자굵게 from T_Task where str(f_id) = '" & Str(strScheduleId) & "'")
                If mydr.Read Then strdbData = Trim(mydr("f_글자굵게"))
                mydr.Close()

                ' A stored "0" becomes "1"; any other value, including "1", becomes "0".
                If strdbData = "0" Then
                    strSQL = "Update T_Task set f_글자굵게 = '1' where str(f_id) = '" & Str(strScheduleId) & "'"
                    db.ExecuteNonQuery(strSQL)
                Else
                    strSQL = "Update T_Task set f_글자굵게 = '0' where str(f_id) = '" & Str(strScheduleId) & "'"
                    db.ExecuteNonQuery(strSQL)
                End If
            Next

            ' Refresh runs once after all rows are written, not per row.
            Save_DateHourUpdate()
            Calender_build()

        Catch ex As Exception
            MsgBox(ex.Message, 48, Text)
        End Try
    End Sub


    ''' <summary>
    ''' Saves the menu item's checked state as "1" or "0" in T_Option and rebuilds the calendar so
    ''' the weekly layout uses it.
    ''' </summary>
    Private Sub Mnu내용한줄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu내용한줄.Click

        Try
            If Not Db_Open_Plag Then DbOpen()
            Dim strOptionData, strSQL As String
            strOptionData = IIf(Mnu내용한줄.Checked, "1", "0")

            ' The update has no WHERE clause, so every row of T_Option receives the value.
            strSQL = "Update T_Option set f_주간일정내용한줄 = '" & strOptionData & "'"
            db.ExecuteNonQuery(strSQL)
            Save_DateHourUpdate()
            Calender_build()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub


    ''' <summary>
    ''' One handler serves all five link items; the sender's name selects whose Tag holds the link.
    ''' </summary>
    Private Sub Mnu링크1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu링크5.Click, Mnu링크4.Click, Mnu링크3.Click, Mnu링크2.Click, Mnu링크1.Click
        Try
            Dim strLink As String = ""
            If CType(sender, ToolStripMenuItem).Name = "Mnu링크1" Then
                strLink = Mnu링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu링크2" Then
                strLink = Mnu링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu링크3" Then
                strLink = Mnu링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu링크4" Then
                strLink = Mnu링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu링크5" Then
                strLink = Mnu링크5.Tag
            End If

            ' If the sender matches none of the five names, an empty string is passed on.
            Process_Start_Link(Trim(strLink))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
    ''' <summary>
    ''' Runs once the form is first shown: layout is suspended while the top view is set up and
    ''' every grid's selection is cleared, so no cell appears pre-selected.
    ''' </summary>
    Private Sub FrmWeekly_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim i As Integer

        MytableLayoutPanel.SuspendLayout()

        If blnLeftView = False Then SubTopView()

        ' MyGrdArray holds 28 grids, indexes 0 through 27.
        For i = 0 To 27
            MyGrdArray(i).ClearSelection()
        Next

        GrdCategoryiLjung.ClearSelection()
        GrdCategoryHoliday.ClearSelection()
        GrdTodo.ClearSelection()
        MytableLayoutPanel.ResumeLayout()
        Me.Visible = True
        ' DoEvents lets the now-visible form paint before the splash screen closes; any error
        ' closing the splash is ignored.
        Application.DoEvents()
        Try
            SplashScreen1.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prints the non-deleted tasks for the date held in column 5 of row 0 through frmReport with
    ''' the RptTask.rdlc layout.
    ''' </summary>
    Private Sub Mnu선택일인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu선택일인쇄.Click


        Try
            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub

            Dim strDate As String
            Dim strPrintCaption As String
            Dim strPrintCaption2 As String

            ' A grid with exactly one row is treated as having nothing to print for that day.
            If SelectedGrid.Rows.Count.ToString = 1 Then
                strDate = SelectedGrid(5, 0).Value
                MsgBox(Mid(strDate, 1, 4) & "년 " & Mid(strDate, 5, 2) & "월 " & Mid(strDate, 7, 2) & "일 인쇄 할 일정이 없습니다.")
                Exit Sub
            Else
                strDate = SelectedGrid(5, 0).Value
                ' QUERY_STRING and DATATABLE_NAME are shared values set here before the report
                ' form opens.
                QUERY_STRING = "Select f_일정내용,f_완료,f_년월일,f_시분초,f_하루종일 from T_Task where f_년월일 = '" & strDate & "' and f_삭제여부 = '0' order by f_년월일"
                DATATABLE_NAME = "T_Task"
                strPrintCaption = "일정 자료"
                ' The subtitle splits the yyyyMMdd text into year, month and day with Mid at
                ' positions 1, 5 and 7.
                strPrintCaption2 = "(" & Mid(strDate, 1, 4) & "년 " & Mid(strDate, 5, 2) & "월 " & Mid(strDate, 7, 2) & "일)"

                frmReport.Show(Me, QUERY_STRING, strPrintCaption, strPrintCaption2, "RptTask.rdlc")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub
    ''' <summary>
    ''' Jumps WeekCalen to the current date and records its start in Tag as yyyyMMdd text.
    ''' </summary>
    Public Sub Move오늘()

        WeekCalen.SetDate(Now)
        WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")
    End Sub
    ''' <summary>
    ''' Steps back by 7, 14, 21 or 28 days, chosen by whichever of rbtnW1 to rbtnW4 is checked,
    ''' counted from the current selection start.
    ''' </summary>
    Public Sub Move이전주()
        Dim dtmPrv As Date
        If rbtnW1.Checked Then
            dtmPrv = DateAdd(DateInterval.Day, -7, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW2.Checked Then
            dtmPrv = DateAdd(DateInterval.Day, -14, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW3.Checked Then
            dtmPrv = DateAdd(DateInterval.Day, -21, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW4.Checked Then
            dtmPrv = DateAdd(DateInterval.Day, -28, WeekCalen.SelectionRange.Start)
        End If
        WeekCalen.SetDate(dtmPrv)
        WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")
    End Sub
    ''' <summary>
    ''' Mirror of Move이전주, stepping forward by the same 7-day multiples.
    ''' </summary>
    Public Sub Move다음주()
        Dim dtmNext As Date
        If rbtnW1.Checked Then
            dtmNext = DateAdd(DateInterval.Day, +7, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW2.Checked Then
            dtmNext = DateAdd(DateInterval.Day, +14, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW3.Checked Then
            dtmNext = DateAdd(DateInterval.Day, +21, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW4.Checked Then
            dtmNext = DateAdd(DateInterval.Day, +28, WeekCalen.SelectionRange.Start)
        End If

        WeekCalen.SetDate(dtmNext)
        WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")
    End Sub

    ''' <summary>
    ''' Hides this form, shows FrmDaily, and moves its calendar to the date in column 5 of row 0.
    ''' </summary>
    Private Sub Mnu일별화면이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일별화면이동.Click
        Me.Visible = False
        FrmDaily.Visible = True
        My.Application.DoEvents()

        Dim dtmDate As Date

        ' The yyyyMMdd text is rebuilt as yyyy-MM-dd so CDate can parse it.
        dtmDate = CDate(Mid(SelectedGrid(5, 0).Value, 1, 4) & "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & "-" & Mid(SelectedGrid(5, 0).Value, 7, 2))
        FrmDaily.MCalen.SetDate(dtmDate)
    End Sub

    ''' <summary>
    ''' frmDayMemo is shared by day and month memos and told apart by its Text, so a month memo
    ''' opens only when that form is not already showing; otherwise the open one is brought forward,
    ''' with a warning if it is a day memo.
    ''' </summary>
    Private Sub Txt월메모_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMonthMemo.DoubleClick
        If frmDayMemo.Visible Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
            Return
        End If

        Dim dtmDate As Date

        dtmDate = CDate(Mid(SelectedGrid(5, 0).Value, 1, 4) & "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & "-" & Mid(SelectedGrid(5, 0).Value, 7, 2))
        frmDayMemo.Show(Me, "월메모", dtmDate)

    End Sub

    ''' <summary>
    ''' Maps a two-digit tag "00" to "27" onto a 4-by-7 sheet position: row is 3 + 2 × (tag \ 7),
    ''' column is 1 + 2 × (tag Mod 7); "10" gives 10 \ 7 = 1 → row 5 and 10 Mod 7 = 3 → column 7.
    ''' Other tags leave irow and icol unchanged.
    ''' </summary>
    Private Function Xl위치할당(ByVal itag As String, ByRef irow As Short, ByRef icol As Short) As Short
        Select Case itag

            Case "00" : irow = 3 : icol = 1
            Case "01" : irow = 3 : icol = 3
            Case "02" : irow = 3 : icol = 5
            Case "03" : irow = 3 : icol = 7
            Case "04" : irow = 3 : icol = 9
            Case "05" : irow = 3 : icol = 11
            Case "06" : irow = 3 : icol = 13

            Case "07" : irow = 5 : icol = 1
            Case "08" : irow = 5 : icol = 3
            Case "09" : irow = 5 : icol = 5
            Case "10" : irow = 5 : icol = 7
            Case "11" : irow = 5 : icol = 9
            Case "12" : irow = 5 : icol = 11
            Case "13" : irow = 5 : icol = 13

            Case "14" : irow = 7 : icol = 1
            Case "15" : irow = 7 : icol = 3
            Case "16" : irow = 7 : icol = 5
            Case "17" : irow = 7 : icol = 7
            Case "18" : irow = 7 : icol = 9
            Case "19" : irow = 7 : icol = 11
            Case "20" : irow = 7 : icol = 13

            Case "21" : irow = 9 : icol = 1
            Case "22" : irow = 9 : icol = 3
            Case "23" : irow = 9 : icol = 5
            Case "24" : irow = 9 : icol = 7
            Case "25" : irow = 9 : icol = 9
            Case "26" : irow = 9 : icol = 11
            Case "27" : irow = 9 : icol = 13

        End Select

    End Function

    ''' <summary>
    ''' Copies only the first selected row, and only when its type code starts with "02"; the id is
    ''' passed to SUB일정to일정 with the "aa1" prefix.
    ''' </summary>
    Private Sub Mnu일정복사_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정복사.Click
        Dim strID As String

        If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
        If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
            Exit Sub
        End If

        If Microsoft.VisualBasic.Left(Trim(SelectedGrid(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) = "02" Then
            strID = Trim(SelectedGrid(0, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            SUB일정to일정("aa1" & strID, SelectedGrid)
        Else
            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Collects every selected row's column 0 and 1 values into the shared strMoveidArr, then opens
    ''' frmMove with the row-0 date and the row count.
    ''' </summary>
    Private Sub Mnu일정이동및복사_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정이동및복사.Click

        Try
            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If

            Dim intRowCount As Integer
            Dim intRowStartpot As Short
            Dim intRowEndpot As Short
            Dim intLoop As Short
            Dim intCnt As Short

            intRowCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            intRowStartpot = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            intRowEndpot = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' Each row gets three slots, indexes 0 to 2; this handler fills only 0 and 1.
            ReDim strMoveidArr(intRowCount - 1, 2)
            intCnt = 0


            Dim intRowIndex As Short

            intRowIndex = -1
            For intLoop = intRowStartpot To intRowStartpot + intRowCount - 1
                If intCnt = -1 Then Exit For

                intRowIndex = SelectedGrid.Rows.GetNextRow(intRowIndex, DataGridViewElementStates.Selected)
                strMoveidArr(intCnt, 0) = SelectedGrid(0, intRowIndex).Value
                strMoveidArr(intCnt, 1) = SelectedGrid(1, intRowIndex).Value
                intCnt = intCnt + 1
            Next
            Dim dtmDate As Date

            dtmDate = CDate(Mid(SelectedGrid(5, 0).Value, 1, 4) & "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & "-" & Mid(SelectedGrid(5, 0).Value, 7, 2))
            frmMove.ShowDialog(Me, CStr(dtmDate), CShort(intRowCount))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub MnuScreenPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuScreenPrint.Click
        If MsgBox("현재 보이는 화면을 인쇄하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "인쇄") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Printing happens when FrmMain's Tmr화면인쇄 timer ticks; this handler only enables it after
        ' the user confirms.
        FrmMain.Tmr화면인쇄.Enabled = True
    End Sub


End Class
