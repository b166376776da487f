' Runs the weekly form's memo and to-do panels. The memo menu handlers soft-delete the selected
' date's month or day memo by writing a timestamp into its delete flag, then refresh the view. The
' print handlers turn the selected yyyyMMdd cell into a Date for the print dialog. GrdTodoSet
' builds the three-column to-do grid, and GrdTodoQuery refills it from T_TodoTask using T_Option
' settings for sort order, hiding, wrapping and colors. The splitter handler saves panel sizes to
' the ini file and re-lays the calendar through CalenSize. Every database step opens the shared db
' connection first when Db_Open_Plag is False.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the selected month's memo to the trash without removing rows: matching T_Monthmemo
    ''' rows still flagged '0' get the current timestamp in f_삭제여부.
    ''' </summary>
    Private Sub Mnu월메모삭제_Click(sender As Object, e As EventArgs) Handles Mnu월메모삭제.Click
        Dim strV, Updatestr As String
        Dim strYearMonth As String
        Try
            strV = "월메모를 휴지통에 버리겠습니까?"
            ' Mid keeps characters 1 to 6 of the yyyyMMdd cell value at column 5, row 0 of
            ' SelectedGrid, which gives the yyyyMM key matched against f_년월.
            strYearMonth = Mid(SelectedGrid(5, 0).Value, 1, 6)
            If MsgBox(strV, vbQuestion + vbYesNo, "삭제") = vbYes Then
                'DB가 open 되어 있지 않으면 자동 open
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                ' Builds a 14-character yyyyMMddHHmmss stamp. Any value other than '0' counts as
                ' deleted, so the stamp serves as both the flag and the deletion time.
                strV = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                ' Quotes in the key are doubled so the value stays inside the SQL literal. Only
                ' rows still at '0' are touched, so memos trashed earlier keep their first stamp.
                Updatestr = "Update T_Monthmemo set f_삭제여부 = '" & strV & "'where f_년월 = '" & Replace(strYearMonth, "'", "''") & "' and f_삭제여부 = '0'"
                db.ExecuteNonQuery(Updatestr)
                ' Both calls run after the update, so the reload reads the flag that was just
                ' written.
                Save_DateHourUpdate()
                MonthMemo조회()
            End If
        Catch ex As Exception
            ' Any failure, including in opening the database, ends in a message box titled with
            ' the form caption and is not rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu월메모인쇄_Click(sender As Object, e As EventArgs) Handles Mnu월메모인쇄.Click
        ' Reassembles the cell text as yyyy-MM-dd from characters 1-4, 5-6 and 7-8. CDate throws
        ' on a short or invalid value, and with no Try here that exception leaves the handler.
        Dim mdate As Date = CDate(Mid(SelectedGrid(5, 0).Value, 1, 4) & "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & "-" & Mid(SelectedGrid(5, 0).Value, 7, 2))
        Call frmPrint.ShowDialog(Me, "월메모", mdate)
    End Sub

    ''' <summary>
    ''' Same soft delete as the month memo, but keyed on the whole cell value, so only the one day's
    ''' memo in T_Daymemo is flagged.
    ''' </summary>
    Private Sub Mnu일메모삭제_Click(sender As Object, e As EventArgs) Handles Mnu일메모삭제.Click
        Dim strV, Updatestr As String
        Dim str년월일 As String
        Try
            strV = "일메모를 휴지통에 버리겠습니까?"
            str년월일 = SelectedGrid(5, 0).Value
            If MsgBox(strV, vbQuestion + vbYesNo, "삭제") = vbYes Then
                'DB가 open 되어 있지 않으면 자동 open
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                strV = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                ' The full yyyyMMdd value is compared with f_년월일 without taking a prefix, unlike
                ' the month handler.
                Updatestr = "Update T_Daymemo set f_삭제여부 = '" & strV & "'where f_년월일 = '" & Replace(str년월일, "'", "''") & "' and f_삭제여부 = '0'"
                db.ExecuteNonQuery(Updatestr)
                Save_DateHourUpdate()
                DayMemoQuery()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Same date conversion as the month print handler; only the kind string passed to frmPrint
    ''' differs.
    ''' </summary>
    Private Sub Mnu일메모인쇄_Click(sender As Object, e As EventArgs) Handles Mnu일메모인쇄.Click
        Dim mdate As Date = CDate(Mid(SelectedGrid(5, 0).Value, 1, 4) & "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & "-" & Mid(SelectedGrid(5, 0).Value, 7, 2))
        Call frmPrint.ShowDialog(Me, "일메모", mdate)
    End Sub

    ''' <summary>
    ''' Clears and refills GrdTodo. It reads display options from T_Option, picks one of four task
    ''' queries, and appends one styled row per task. It relies on the three-column layout built by
    ''' GrdTodoSet.
    ''' </summary>
    Sub GrdTodoQuery()
        Dim rs, ops As OleDbDataReader
        Dim selstr, category, divicolor, backcolor, fontcolor, beforecolor As String
        Dim strnaeyong As String = ""
        Dim blnInvisible As Boolean
        Dim strGearyn As String
        Dim i As Int16
        Dim strChaYe, stropt1, stropt2, plagColor As String
        Dim stropt_gridfilter As String = ""
        Dim stropt_oneline As String = ""
        Dim blnHidebong As Boolean
        Dim strpastvalueyolim As String
        Dim stroption As String = ""
        Dim blnColortStr As String = ""

        '화면을 refresh를 일으킨다.
        For i = GrdTodo.RowCount - 1 To 0 Step -1
            ' Rows are removed from the last index down, so each removal leaves the indices still
            ' to be visited unchanged.
            GrdTodo.Rows.RemoveAt(i)
        Next
        GrdTodo.Columns(1).Width = GrdTodo.Width
        Try
            selstr = Me.WeekCalen.Tag
            'DB가 open 되어 있지 않으면 자동 open
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' The option row is read through ExecuteReader2. When the row is missing, the filter
            ' is "0", the one-line flag is empty, sorting falls to the default and completed tasks
            ' stay visible.
            ops = db.ExecuteReader2("Select f_필터유무,f_추진내용한줄,f_추진정렬,f_완료추진숨김,f_완료추진숨김일,f_홀수줄배경색여부, f_홀수줄배경색 from T_Option")
            If ops.Read Then
                ' Only the first character of f_필터유무 decides whether the category filter is on.
                If Mid(Trim(ops("f_필터유무")), 1, 1) = "1" Then
                    stropt_gridfilter = "1"
                Else
                    stropt_gridfilter = "0"
                End If
                stropt_oneline = Trim(ops("f_추진내용한줄"))
                stropt1 = Trim(ops("f_추진정렬"))
                blnHidebong = IIf(Trim(ops("f_완료추진숨김")) = "1", True, False)
                ' Cutoff date equals today minus f_완료추진숨김일 days, as yyyyMMdd. With 7, tasks
                ' completed seven or more days ago fail the "> cutoff" test and are hidden. The
                ' string comparison is chronological because yyyyMMdd sorts the same way as dates.
                strpastvalueyolim = Format(DateAdd("d", "-" & ops("f_완료추진숨김일"), Now.Date), "yyyyMMdd")
                If Trim(ops("f_홀수줄배경색여부")) = "1" Then
                    ' f_홀수줄배경색 holds an ARGB integer. When shading is off, alternate rows take the
                    ' grid background, so the stripes disappear.
                    GrdTodo.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CInt(ops("f_홀수줄배경색")))
                Else
                    GrdTodo.AlternatingRowsDefaultCellStyle.BackColor = GrdTodo.BackgroundColor
                End If
            Else
                stropt_gridfilter = "0"
            End If
            ' Closed before the task reader opens, so the two readers do not overlap here.
            ops.Close()
            If stropt_oneline = "1" Then
                '한줄 표시
                GrdTodo.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                '두줄 이상 표시
                GrdTodo.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                ' Row auto-sizing to all cells is set only in the wrapping branch. One-line mode
                ' keeps whatever mode was set before, which GrdTodoSet sets to
                ' DisplayedCellsExceptHeaders.
                GrdTodo.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If
            ' Every sort order starts with f_완료, so completion state groups the rows before the
            ' chosen key and f_추진내용 break ties.
            If stropt1 = "1" Then
                '우선순위
                stroption = "order by f_완료,f_우선순위,f_추진내용"
            ElseIf stropt1 = "2" Then
                '입력일시
                stroption = "order by f_완료,f_입력일시,f_추진내용"
            ElseIf stropt1 = "3" Then
                '시작일시
                stroption = "order by f_완료,f_시작일시,f_추진내용"
            ElseIf stropt1 = "4" Then
                '예정일시
                stroption = "order by f_완료,f_예정일시,f_추진내용"
            ElseIf stropt1 = "5" Then
                '추진내용
                stroption = "order by f_완료,f_추진내용"
            Else
                '기본
                stroption = "order by f_완료,f_우선순위,f_추진내용"
            End If
            ' The four queries cover filter text empty or not, crossed with hiding completed tasks
            ' or not. Each excludes trashed rows with f_삭제여부 = '0'.
            If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                If blnHidebong Then
                    ' Keeps tasks not marked complete (f_완료 <= '0' as text) plus those completed
                    ' after the cutoff day.
                    rs = db.ExecuteReader("Select * from T_TodoTask where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" & strpastvalueyolim & "') and f_삭제여부 = '0' " & stroption)
                Else
                    rs = db.ExecuteReader("Select * from T_TodoTask where f_삭제여부 = '0' " & stroption)
                End If
            Else
                '필터가 적용되었다.
                If blnHidebong Then
                    ' The toolbar filter text is trimmed, its quotes are doubled, and it is
                    ' matched anywhere in f_추진내용 through Like '%text%'.
                    rs = db.ExecuteReader("Select * from T_TodoTask where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" & strpastvalueyolim & "') and f_추진내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' " & stroption)
                Else
                    rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' " & stroption)
                End If
            End If
            Do While rs.Read
                divicolor = rs("f_카테고리")
                category = "일정"
                backcolor = " "
                fontcolor = " "
                beforecolor = " "
                ' The four variables are reset to defaults before each lookup so one task's
                ' category values cannot carry into the next. beforecolor later decides the
                ' category filter, and backcolor "-1" means no background.
                Call fun카테고리조회(divicolor, category, backcolor, fontcolor, beforecolor)
                If Trim(rs("f_우선순위")) = "9" Then
                    blnInvisible = True
                Else
                    blnInvisible = False
                End If

                plagColor = ""
                ' Status "100" marks completion. strGearyn "Yes" flags it for styling, and the
                ' completion font color is re-read from T_Option for each completed row.
                If Trim(rs("f_상태")) = "100" Then
                    ops = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If ops.Read Then
                        '환경설정의 완료시글자색을 읽는다.
                        plagColor = ops("f_완료시글자색")
                    End If
                    ops.Close()
                    strGearyn = "Yes"
                Else
                    ' Every status other than "100", including 998 and 999, ends with strGearyn
                    ' empty, so such rows are styled as not completed.
                    If Val(rs("f_상태")) >= 0 And Val(rs("f_상태")) < 100 Then
                        strGearyn = ""
                        strChaYe = rs("f_상태") & "%"
                    ElseIf Val(rs("f_상태")) = 999 Then
                        strGearyn = ""
                    ElseIf Val(rs("f_상태")) = 998 Then
                        strGearyn = ""
                    Else
                        strGearyn = ""
                    End If
                End If
                If stropt_oneline = "1" Then
                    Dim stringWithoutCR As String
                    ' In one-line mode CR and LF are each turned into a space, so a CRLF pair
                    ' becomes two spaces.
                    stringWithoutCR = Replace(rs("f_추진내용"), Chr(13), " ")
                    strnaeyong = Replace(stringWithoutCR, Chr(10), " ")
                Else
                    strnaeyong = rs("f_추진내용")
                End If
                stropt2 = ""
                ' Link presence goes into hidden column 2 as text.
                If Trim(rs("f_링크유무")) = "1" Then
                    stropt2 = "링크있음"
                End If
                ' With the filter on, only tasks whose category lookup set beforecolor to "1" are
                ' added. Other tasks are skipped entirely, not hidden.
                If stropt_gridfilter = "0" Or (stropt_gridfilter = "1" And beforecolor = "1") Then
                    GrdTodo.Rows.Add(rs("f_id"), strnaeyong, stropt2)

                    Dim rowstyle As New DataGridViewCellStyle
                    ' Style matrix: bold and completed gives bold strikeout, or bold in the
                    ' completion color when one is set. Bold alone gives bold. Completed alone
                    ' gives strikeout or the completion color. Neither keeps the default font.
                    If Trim(rs("f_글자굵게")) = "1" And strGearyn = "Yes" Then
                        If plagColor = "" Then
                            rowstyle.Font = New Drawing.Font(GrdTodo.Font, FontStyle.Bold Or FontStyle.Strikeout)
                        Else
                            rowstyle.ForeColor = Color.FromArgb(plagColor)
                            rowstyle.Font = New Drawing.Font(GrdTodo.Font, FontStyle.Bold) '설정된 색으로
                        End If
                    ElseIf Trim(rs("f_글자굵게")) = "1" And strGearyn = "" Then
                        rowstyle.Font = New Drawing.Font(GrdTodo.Font, FontStyle.Bold) '설정된 색으로
                    ElseIf Trim(rs("f_글자굵게")) = "0" And strGearyn = "Yes" Then
                        If plagColor = "" Then
                            rowstyle.Font = New Drawing.Font(GrdTodo.Font, FontStyle.Strikeout)
                        Else
                            rowstyle.ForeColor = Color.FromArgb(plagColor)
                        End If
                    ElseIf Trim(rs("f_글자굵게")) = "0" And strGearyn = "" Then
                    End If

                    ' A NULL f_글자색여부 is treated as "0", so the category font color is used.
                    If IsDBNull(rs("f_글자색여부")) Then
                        blnColortStr = "0"
                    Else
                        blnColortStr = Trim(rs("f_글자색여부"))
                    End If
                    ' When set, the task's own f_글자색 overrides the category font color. In both
                    ' branches a completed task with a completion color keeps that color instead.
                    If blnColortStr = "1" Then
                        If strGearyn = "Yes" And plagColor <> "" Then
                            '폰트색변경
                        Else
                            rowstyle.ForeColor = Color.FromArgb(rs("f_글자색"))
                        End If
                        If divicolor <> "i0" AndAlso backcolor <> "-1" Then
                            '카테고리에서 배경색이 program에서 배경색을 -1로 assign할때 빼두었고 divicolor = i0은 휴일단위인 경우이다.
                            rowstyle.BackColor = Color.FromArgb(backcolor)
                        End If
                    Else
                        ' Category colors apply here: fontcolor for text, and backcolor under the
                        ' same "i0" and "-1" exclusions as above.
                        If strGearyn = "Yes" And plagColor <> "" Then
                            '폰트색변경
                        Else
                            rowstyle.ForeColor = Color.FromArgb(fontcolor)
                        End If
                        If divicolor <> "i0" AndAlso backcolor <> "-1" Then
                            rowstyle.BackColor = Color.FromArgb(backcolor)
                        End If
                    End If
                    ' The style goes on the last row, which is the one just added because rows are
                    ' appended in query order.
                    Me.GrdTodo.Rows(Me.GrdTodo.Rows.Count - 1).DefaultCellStyle = rowstyle
                    rowstyle = Nothing
                End If
            Loop
            rs.Close()
            ' Leaves no row selected after a reload.
            GrdTodo.ClearSelection()
        Catch ex As Exception
            ' Closes the task reader if the failure left it open, so the next query can run on the
            ' connection.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then
                rs.Close()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid as three columns: hidden id, visible content, hidden link. Rows.Add in
    ''' GrdTodoQuery and the id reads in the edit and tooltip handlers depend on this order.
    ''' </summary>
    Private Sub GrdTodoSet()
        Try
            GrdTodo.Rows.Clear()
            GrdTodo.Columns.Clear()
            GrdTodo.ColumnCount = 3
            With GrdTodo
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "GrdTodo"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False
                .Columns(0).Name = "id"
                .Columns(1).Name = "추진내용"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                .Columns(2).Name = "링크"
                .Columns(0).Visible = False
                .Columns(1).Width = GrdTodo.Width
                .Columns(2).Visible = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill
                ' Setting the grid line color to the background makes cell borders invisible.
                .GridColor = .BackgroundColor
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub MnuDayMemoScrollBar_Click(sender As Object, e As EventArgs) Handles MnuDayMemoScrollBar.Click
        If MnuDayMemoScrollBar.Checked Then
            ' The scroll bar follows the menu item's Checked state when it is read in this
            ' handler.
            txtDayMemo.ScrollBars = ScrollBars.Vertical
        Else
            txtDayMemo.ScrollBars = ScrollBars.None
        End If
    End Sub

    Private Sub MnuMonthMemoScrollBar_Click(sender As Object, e As EventArgs) Handles MnuMonthMemoScrollBar.Click
        If MnuMonthMemoScrollBar.Checked Then
            txtMonthMemo.ScrollBars = ScrollBars.Vertical
        Else
            txtMonthMemo.ScrollBars = ScrollBars.None
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all six splitters. It acts only after frmload_plag is set and while
    ''' blnLeftView is True, so layout during load or with the left side hidden is not saved.
    ''' </summary>
    Private Sub SpcWeekly1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles spcWeekly1.SplitterMoved, spcWeekly6.SplitterMoved, spcWeekly5.SplitterMoved, spcWeekly4.SplitterMoved, spcWeekly3.SplitterMoved, spcWeekly2.SplitterMoved
        Dim pointX, pointY As Int32

        If frmload_plag = True Then
            If blnLeftView = False Then
                Exit Sub
            End If
            GrdTodo.Columns(1).Width = GrdTodo.Width
            GrdCategoryiLjung.Columns(3).Width = GrdCategoryiLjung.Width
            GrdCategoryHoliday.Columns(3).Width = GrdCategoryHoliday.Width
            ' Any splitter dragged below 5 pixels is pushed back to 20, so a panel cannot collapse
            ' out of reach.
            If spcWeekly1.SplitterDistance < 5 Then
                spcWeekly1.SplitterDistance = 20
            End If
            If spcWeekly2.SplitterDistance < 5 Then
                spcWeekly2.SplitterDistance = 20
            End If
            If spcWeekly3.SplitterDistance < 5 Then
                spcWeekly3.SplitterDistance = 20
            End If
            If spcWeekly4.SplitterDistance < 5 Then
                spcWeekly4.SplitterDistance = 20
            End If
            If spcWeekly5.SplitterDistance < 5 Then
                spcWeekly5.SplitterDistance = 20
            End If
            If spcWeekly6.SplitterDistance < 5 Then
                spcWeekly6.SplitterDistance = 20
            End If

            ' Splitters 1 and 2 are saved in pixels; 3 to 6 are saved as a percentage of their
            ' container height, rounded to two decimals. A distance of 150 in a 600-pixel
            ' container saves 25. Trim removes the leading space Str adds to positive numbers.
            WriteIni(IniFileName, "fsched", "spcWeekly1_Width", Trim(Str(spcWeekly1.SplitterDistance)))
            WriteIni(IniFileName, "fsched", "spcWeekly2_Height", Trim(Str(spcWeekly2.SplitterDistance)))
            WriteIni(IniFileName, "fsched", "spcWeekly3_Height", Trim(Str(Math.Round(spcWeekly3.SplitterDistance / spcWeekly3.Height * 100, 2))))

            WriteIni(IniFileName, "fsched", "spcWeekly4_Height", Trim(Str(Math.Round(spcWeekly4.SplitterDistance / spcWeekly4.Height * 100, 2))))
            WriteIni(IniFileName, "fsched", "spcWeekly5_Height", Trim(Str(Math.Round(spcWeekly5.SplitterDistance / spcWeekly5.Height * 100, 2))))
            WriteIni(IniFileName, "fsched", "spcWeekly6_Height", Trim(Str(Math.Round(spcWeekly6.SplitterDistance / spcWeekly6.Height * 100, 2))))

            ' Centers pnlSelect horizontally when it fits. A 300-wide panel with a 200-wide
            ' pnlSelect gives X = 50; otherwise pnlSelect sits at the left edge.
            If (spcWeekly1.Panel1.Width - pnlSelect.Width) > 0 Then
                pointX = ((spcWeekly1.Panel1.Width - pnlSelect.Width) / 2)
            Else
                pointX = 0
            End If
            pointY = (spcWeekly2.Panel1.Height - pnlSelect.Height)
            pnlSelect.Location = New Point(pointX, pointY) '무조견 바닥
            ' When the panel cannot hold one calendar plus pnlSelect, the splitter grows to fit
            ' both plus a third of pnlSelect's height. WCalen_H 160 and pnlSelect height 30 give
            ' 200.
            If (spcWeekly2.Panel1.Height - (WCalen_H + pnlSelect.Height) < 0) Then
                spcWeekly2.SplitterDistance = WCalen_H + pnlSelect.Height + (pnlSelect.Height / 3)
            End If

            If (spcWeekly1.Panel1.Width - WCalen_W < 0) Then
                spcWeekly1.SplitterDistance = WCalen_W + (pnlSelect.Width / 3)
            End If
            ' Runs after the size corrections so the calendar count uses the final panel sizes.
            Call CalenSize()
            'Monthcalen 읽을당시를 계산함,사이즈변경
            picLeftHide.Visible = True
            ' Places picLeftHide at the right edge of the left panel, level with pnlSelect, and in
            ' front of other controls.
            pointX = spcWeekly1.Panel1.Width - picLeftHide.Width
            picLeftHide.Location = New Point(pointX, pnlSelect.Location.Y)
            picLeftHide.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Fits as many month calendars as the left panel allows, with at least one in each direction.
    ''' A 500-wide panel with WCalen_W 220 gives two columns. The height left after pnlSelect sets
    ''' the rows, and the block is then centered in that area.
    ''' </summary>
    Sub CalenSize()
        Dim tmpint1, tmpint2 As Int16
        tmpint1 = 1
        tmpint2 = 1
        tmpint1 = Math.Floor(spcWeekly1.Panel1.Width / WCalen_W)
        If tmpint1 < 1 Then
            tmpint1 = 1
        End If
        tmpint2 = Math.Floor((spcWeekly2.Panel1.Height - pnlSelect.Height) / WCalen_H)
        If tmpint2 < 1 Then
            tmpint2 = 1
        End If
        WeekCalen.CalendarDimensions = New Drawing.Size(tmpint1, tmpint2)
        WeekCalen.Left = (spcWeekly1.Panel1.Width - WeekCalen.Width) / 2
        WeekCalen.Top = (spcWeekly2.Panel1.Height - WeekCalen.Height - pnlSelect.Height) / 2
    End Sub

    Private Sub GrdTodo_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdTodo.CellMouseDown
        ' A right-click replaces the selection with the clicked row only when at most one row is
        ' selected, so a multi-row selection survives a right-click.
        If GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected) <= 1 Then
            If e.Button = MouseButtons.Right Then
                If e.RowIndex >= 0 Then
                    GrdTodo.ClearSelection()
                    GrdTodo.Rows(e.RowIndex).Selected = True
                    GrdTodo.Select()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the tooltip from the database rather than the cell text. The header row and null
    ''' cells clear it; otherwise the hidden id in column 0 looks up the task's full f_추진내용.
    ''' </summary>
    Private Sub GrdTodo_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTodo.CellMouseEnter
        Dim colIndex, RowIndex As Integer
        Dim tmpRs As OleDbDataReader
        Dim minitodoid As String

        colIndex = e.ColumnIndex
        RowIndex = e.RowIndex
        If RowIndex = -1 Then
            ToolTipCell.SetToolTip(GrdTodo, "")
            Exit Sub
        End If
        If IsDBNull(GrdTodo(colIndex, RowIndex).Value) Then
            ToolTipCell.SetToolTip(GrdTodo, "")
            Exit Sub
        End If
        ToolTipCell.Active = True
        minitodoid = Trim(GrdTodo(0, RowIndex).Value)
        'DB가 open 되어 있지 않으면 자동 open
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        ' Both sides of the comparison go through a number-to-text conversion, so the id is
        ' matched as text.
        tmpRs = db.ExecuteReader("Select f_추진내용 from T_TodoTask where str(f_id) = '" & Str(minitodoid) & "'")
        If tmpRs.Read Then
            ' The content is passed through SetWidth with the grid font before it becomes the
            ' tooltip.
            ToolTipCell.SetToolTip(GrdTodo, SetWidth(tmpRs("f_추진내용"), GrdTodo.Font, 630, "주별화면"))
        End If
        tmpRs.Close()
    End Sub

    Private Sub GrdTodo_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTodo.CellMouseLeave
        ToolTipCell.SetToolTip(GrdTodo, "")
    End Sub

    Private Sub GrdTodo_DoubleClick(sender As Object, e As EventArgs) Handles GrdTodo.DoubleClick
        ' Double-clicking with nothing selected adds a new task; otherwise the first selected task
        ' is opened for editing.
        If GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected) < 1 Then
            AddTodo()
        Else
            EditTodo()
        End If
    End Sub

    Private Sub GrdTodo_LostFocus(sender As Object, e As EventArgs) Handles GrdTodo.LostFocus
        ' While bln삭제중 is True the selection is kept on focus loss, so code running in that state
        ' still finds the selected rows.
        If bln삭제중 = False Then
            GrdTodo.ClearSelection()
        End If
    End Sub

    Private Sub Mnu추진추가_Click(sender As Object, e As EventArgs) Handles Mnu추진추가.Click
        AddTodo()
    End Sub
    Public Sub AddTodo()
        ' False with an empty id asks frmTodoadd for a new task; EditTodo passes True and the
        ' selected id.
        Call frmTodoadd.ShowDialog(Me, False, "")
    End Sub
    Private Sub Mnu추진수정_Click(sender As Object, e As EventArgs) Handles Mnu추진수정.Click
        EditTodo()
    End Sub
    Public Sub EditTodo()
        Dim todoid As String
        ' Exits when the grid has no rows; the count's text is compared with 0 through implicit
        ' conversion.
        If GrdTodo.Rows.Count.ToString = 0 Then
            Exit Sub
        End If
        If GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
            Exit Sub
        End If
        ' The id comes from hidden column 0 of the first selected row, trimmed before being passed
        ' to the dialog.
        todoid = Trim(GrdTodo(0, GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
        Call frmTodoadd.ShowDialog(Me, True, todoid)
    End Sub

    Private Sub GrdTodo_MouseDown(sender As Object, e As MouseEventArgs) Handles GrdTodo.MouseDown
    End Sub
End Class
