' Loads the day memo for the date picked in DtpMdate, moves day and month memos to the trash, and
' fills the GrdTodo grid from T_TodoTask using display options read from T_Option. Day memos are
' keyed by a zero-padded yyyyMMdd string and month memos by yyyyMM, both built from DtpMdate. A
' row counts as live only while f_삭제여부 is '0'; trashing stamps that field with the current time
' and then reruns the matching query to refresh the form. GrdTodoSet lays out the three columns
' that GrdTodoQuery fills by position. The splitter handler saves the layout to the ini file and
' recentres the left-side panels.
Imports System.Drawing.Text

Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    Public Sub DayMemoQuery()
        Dim rd As OleDb.OleDbDataReader = Nothing
        Try

            Dim strDday As String

            ' Zero padding keeps the key exactly 8 characters, so the Mid calls below can take the
            ' month at positions 5-6 and the day at 7-8 (month 3, day 5 give "03" and "05").
            strDday = Format(DtpMdate.Value.Year, "0000") & Format(DtpMdate.Value.Month, "00") & Format(DtpMdate.Value.Day, "00")

            If Db_Open_Plag = False Then DbOpen()

            ' The label uses the user-defined name from T_Option2 when a row exists, otherwise the
            ' default "일메모", and always appends the month and day.
            rd = db.ExecuteReader("Select f_일메모이름 from T_Option2")
            If rd.Read Then
                lblDayMe.Text = Trim(rd("f_일메모이름")) + " (" + Mid(strDday, 5, 2) + "월 " + Mid(strDday, 7, 2) + "일)"
            Else
                lblDayMe.Text = "일메모" + " (" + Mid(strDday, 5, 2) + "월 " + Mid(strDday, 7, 2) + "일)"
            End If
            rd.Close()

            ' The key contains only digits, so the literal stays well formed; trashed rows carry a
            ' timestamp instead of '0' and are skipped.
            rd = db.ExecuteReader2("Select f_일메모 from T_Daymemo where f_년월일 = '" + strDday + "'" + " and f_삭제여부 = '0'")

            If rd.Read Then

                ' Each bare LF becomes CRLF, because a multi-line TextBox breaks lines only on
                ' CRLF.
                Dim strDayMemo = Replace(rd("f_일메모"), vbLf, vbCrLf)

                txtDayMemo.Text = strDayMemo

            Else
                txtDayMemo.Text = ""
            End If

            ' Set after the text is assigned, so the tooltip reflects the memo just loaded,
            ' including an empty one when no live row exists.
            ToolTipGita.SetToolTip(txtDayMemo, SetWidth(txtDayMemo.Text, txtDayMemo.Font, 630, "월별화면"))


            rd.Close()

            ' Puts the caret at the start with nothing selected, so the top of the memo shows.
            txtDayMemo.SelectionStart = 0
            txtDayMemo.SelectionLength = 0

        Catch ex As Exception
            ' The reader may still be open if the failure happened between a read and its Close.
            If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub


    ''' <summary>
    ''' frmDayMemo is one shared form that serves both day and month memos, told apart by its Text.
    ''' If it is already open as a month memo it is brought forward; if it is open in the other mode
    ''' the user is warned and it is still activated instead of being reopened.
    ''' </summary>
    Private Sub Mnu월메모추가_Click(sender As Object, e As EventArgs) Handles Mnu월메모추가.Click
        With My.Forms.frmDayMemo

            If .Visible = True Then
                If .Text = "월메모" Then
                    .Activate()

                    Exit Sub
                End If
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                .Activate()
                Exit Sub
            End If
            .Show(Me, "월메모", DtpMdate.Value.Date)
        End With
    End Sub

    Private Sub Mnu월메모삭제_Click(sender As Object, e As EventArgs) Handles Mnu월메모삭제.Click
        Try
            Dim strSql As String
            Dim msg$
            Dim str날짜, str현재 As String

            ' Month key only, e.g. month 3 gives a key ending in "03"; it matches f_년월 in
            ' T_Monthmemo.
            str날짜 = Format(DtpMdate.Value.Year, "0000") + Format(DtpMdate.Value.Month, "00")

            msg = "월메모를 휴지통에 버리겠습니까?"
            If MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.Yes Then

                If Db_Open_Plag = False Then DbOpen()

                ' yyyyMMdd plus HHmmss gives a 14-digit stamp; any value other than '0' hides the
                ' row, and the stamp keeps the trash time.
                str현재 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                ' Every live row with this yyyyMM key is stamped, not only one.
                strSql = "Update T_Monthmemo set f_삭제여부 = '" + str현재 + "'" + "where f_년월 = '" + str날짜 + "'" + " and f_삭제여부 = '0'"
                db.ExecuteNonQuery(strSql)
                Save_DateHourUpdate()

                ' Reloads the month memo after the update, so the text box no longer shows the
                ' trashed memo.
                MonthMemo조회()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared print form modally in month-memo mode for the picked date.
    ''' </summary>
    Private Sub Mnu월메모인쇄_Click(sender As Object, e As EventArgs) Handles Mnu월메모인쇄.Click
        With My.Forms.frmPrint
            .ShowDialog(Me, "월메모", DtpMdate.Value.Date)
        End With
    End Sub


    ''' <summary>
    ''' Same trash-by-stamp sequence as the month memo, but keyed by the full yyyyMMdd day.
    ''' </summary>
    Private Sub Mnu일메모삭제_Click(sender As Object, e As EventArgs) Handles Mnu일메모삭제.Click
        Try

            Dim strSql As String
            Dim msg$

            Dim str날짜, str현재 As String

            str날짜 = Format(DtpMdate.Value.Year, "0000") + Format(DtpMdate.Value.Month, "00") + Format(DtpMdate.Value.Day, "00")

            msg = "일메모를 휴지통에 버리겠습니까?"
            If MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.Yes Then

                If Db_Open_Plag = False Then DbOpen()

                str현재 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                ' Every live row for that day is stamped, not only one.
                strSql = "Update T_Daymemo set f_삭제여부 = '" + str현재 + "'" + "where f_년월일 = '" + str날짜 + "'" + " and f_삭제여부 = '0'"
                db.ExecuteNonQuery(strSql)
                Save_DateHourUpdate()

                ' Reruns DayMemoQuery so the label, text and tooltip show the now-empty day.
                DayMemoQuery()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Mnu일메모인쇄_Click(sender As Object, e As EventArgs) Handles Mnu일메모인쇄.Click
        With My.Forms.frmPrint
            .ShowDialog(Me, "일메모", DtpMdate.Value.Date)
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds GrdTodo in full. It reads the options, builds an ORDER BY clause, and picks one of
    ''' four queries depending on the filter text in FrmMain and the hide-completed option. For each
    ''' task it resolves category colours through fun카테고리조회, adds a row and gives that row its own
    ''' cell style.
    ''' </summary>
    Public Sub GrdTodoQuery()

        Dim r1 As OleDb.OleDbDataReader = Nothing
        Dim r1_1 As OleDb.OleDbDataReader = Nothing

        Dim strYn As String
        Dim strX, strY, strZ As String
        Dim str나열 As String = ""
        Dim str출력 As String = ""
        Dim row As Short
        Dim str필터유무 As String = ""
        Dim str링크유무 As String = ""
        Dim str글자색 As String = ""
        Dim str추진내용 As String = ""
        Dim str추진내용추가 As String
        Dim str추진정렬 As String = ""
        Dim blnFinish As Boolean = False
        Dim str완료기간 As String = ""
        Dim str전체완료내용 As String = ""
        Dim str글자색여부 As String = ""
        Dim str중요도 As String
        Dim strU As String


        ' Removing from the last index down keeps the remaining indexes valid while rows
        ' disappear.
        For row = GrdTodo.RowCount - 1 To 0 Step -1
            GrdTodo.Rows.RemoveAt(row)
        Next row

        ' Column 1 is the only visible column, so it spans the whole grid.
        GrdTodo.Columns(1).Width = GrdTodo.Width

        Try
            Dim strDday As String
            strDday = Format(DtpMdate.Value.Year, "0000") _
                      + Format(DtpMdate.Value.Month, "00") _
                      + Format(DtpMdate.Value.Day, "00")

            If Db_Open_Plag = False Then DbOpen()

            r1_1 = db.ExecuteReader2("Select f_필터유무,f_추진내용한줄,f_추진정렬,f_완료추진숨김,f_완료추진숨김일,f_홀수줄배경색여부, f_홀수줄배경색 from T_Option")

            If r1_1.Read Then

                ' Only the first character of f_필터유무 decides the category filter.
                If Mid(Trim(r1_1("f_필터유무")), 1, 1) = "1" Then
                    str필터유무 = "1"
                Else
                    str필터유무 = "0"
                End If

                str추진내용 = Trim(r1_1("f_추진내용한줄"))

                str추진정렬 = Trim(r1_1("f_추진정렬"))

                blnFinish = IIf(Trim(r1_1("f_완료추진숨김")) = "1", True, False)

                ' Cutoff for hiding completed tasks: with f_완료추진숨김일 = 7, DateAdd gets "-7" and
                ' yields today minus 7 days as yyyyMMdd. Tasks completed after that day stay
                ' visible.
                str완료기간 = Format(DateAdd("d", ("-" & r1_1("f_완료추진숨김일")), Now.Date), "yyyyMMdd")

                '배경색에 관한 설정
                If Trim(r1_1("f_홀수줄배경색여부")) = "1" Then
                    ' The stored colour is an integer ARGB value.
                    GrdTodo.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(r1_1("f_홀수줄배경색"))
                Else
                    GrdTodo.AlternatingRowsDefaultCellStyle.BackColor = GrdTodo.BackgroundColor
                End If

            Else
                ' With no option row, the filter is off, the empty strings select wrapped text and
                ' the default order, and blnFinish stays False.
                str필터유무 = "0"
            End If
            r1_1.Close()

            '추진내용을 한줄로 출력하는지, 여러줄로 출력하는지에 대한 설정
            If str추진내용 = "1" Then
                ' In one-line mode AutoSizeRowsMode is left as it was, DisplayedCellsExceptHeaders
                ' after GrdTodoSet.
                GrdTodo.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                GrdTodo.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                GrdTodo.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If

            'select 문의 order by 부분의 설정: 완료된 추진내용을 아래쪽에 밀려나게 함.
            If str추진정렬 = "1" Then                      '우선순위뒤 추진내용순
                ' Every ordering starts with f_완료, so finished tasks sink below unfinished ones.
                ' Any unknown value falls back to the same order as "1".
                str전체완료내용 = "order by f_완료,f_우선순위,f_추진내용"
            ElseIf str추진정렬 = "2" Then                  '입력일시뒤 추진내용순
                str전체완료내용 = "order by f_완료,f_입력일시,f_추진내용"
            ElseIf str추진정렬 = "3" Then                  '시작일뒤 추진내용순
                str전체완료내용 = "order by f_완료,f_시작일시,f_추진내용"
            ElseIf str추진정렬 = "4" Then                  '예정시간뒤 추진내용순
                str전체완료내용 = "order by f_완료,f_예정일시,f_추진내용"
            ElseIf str추진정렬 = "5" Then                  '추진내용순
                str전체완료내용 = "order by f_완료,f_추진내용"
            Else
                str전체완료내용 = "order by f_완료,f_우선순위,f_추진내용"
            End If

            'FrmMain.TsTxtFilter.Text에 아무것도 입력되지 않은 경우
            If Trim(FrmMain.TsTxtFilter.Text) = "" Then

                '완료된 일정 숨기기 조건 반영
                If blnFinish = True Then
                    ' A row is kept when f_완료 compares <= '0' as text, or when the first 8
                    ' characters of its completion timestamp are later than the cutoff day.
                    r1 = db.ExecuteReader("Select * from T_TodoTask where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" + str완료기간 + "')" + " and f_삭제여부 = '0' " + str전체완료내용)
                Else
                    r1 = db.ExecuteReader("Select * from T_TodoTask where f_삭제여부 = '0' " + str전체완료내용)
                End If
            Else

                '완료된 일정 숨기기 조건 반영
                If blnFinish = True Then
                    ' The filter text is trimmed and single quotes are doubled, so it stays inside
                    ' the literal; the Like with % on both sides matches it anywhere in the text.
                    r1 = db.ExecuteReader("Select * from T_TodoTask where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" + str완료기간 + "')" + " and f_추진내용 Like '%" + Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") + "%' and f_삭제여부 = '0' " + str전체완료내용)
                Else
                    r1 = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 Like '%" + Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") + "%' and f_삭제여부 = '0' " + str전체완료내용)
                End If
            End If

            Do While r1.Read

                ' The placeholders are handed to fun카테고리조회. The code below reads strY as a back
                ' colour or "-1", strZ as a fore colour, and str출력 = "1" as shown under the
                ' category filter.
                strX = r1("f_카테고리")

                str나열 = "일정"
                strY = " "
                strZ = " "
                str출력 = " "

                fun카테고리조회(strX, str나열, strY, strZ, str출력)

                If Trim(r1("f_우선순위")) = "9" Then
                Else
                    str중요도 = Trim(r1("f_우선순위"))
                End If

                str글자색 = ""

                '완료Y 설정에 따른 추진내용과 중요도 글자색을 지정
                If Trim(r1("f_상태")) = "100" Then
                    r1_1 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")

                    If r1_1.Read() Then

                        str글자색 = r1_1("f_완료시글자색")

                    End If

                    r1_1.Close()

                    strYn = "Yes"

                ElseIf Val(r1("f_상태")) >= 0 And Val(r1("f_상태")) < 100 Then
                    strYn = ""
                    strU = r1("f_상태") & "%"

                ElseIf Val(r1("f_상태")) = 999 Then
                    strYn = ""

                ElseIf Val(r1("f_상태")) = 998 Then
                    strYn = ""
                Else
                    strYn = ""
                End If

                '추진내용을 출력할 때 한줄로 출력 -> r변환/ 여러줄로 출력 -> pass
                If str추진내용 = "1" Then
                    ' In one-line mode CR and LF are each replaced, so "a" CRLF "b" becomes "a  b"
                    ' with two spaces.
                    str추진내용추가 = Replace(r1("f_추진내용"), vbCr, " ")
                    str추진내용추가 = Replace(str추진내용추가, vbLf, " ")

                Else
                    str추진내용추가 = r1("f_추진내용")
                End If

                If Trim(r1("f_링크유무")) = "1" Then
                    str링크유무 = "링크있음"
                Else
                    str링크유무 = ""
                End If

                ' A row is added when the filter is off, or when it is on and the category allows
                ' it. The argument order (id, text, link flag) matches the three columns made by
                ' GrdTodoSet.
                If str필터유무 = "0" Or (str필터유무 = "1" And str출력 = "1") Then
                    GrdTodo.Rows.Add(r1("f_id"), str추진내용추가, str링크유무)

                    Dim style1 As New DataGridViewCellStyle
                    ' Finished tasks get strikeout when no completion colour is set, or that
                    ' colour when one is set; bold is added when f_글자굵게 is "1". Unfinished tasks
                    ' are only bold or plain.
                    If Trim(r1("f_글자굵게")) = "1" And strYn = "Yes" Then

                        If str글자색 = "" Then
                            style1.Font = New Font(GrdTodo.Font, FontStyle.Bold Or FontStyle.Strikeout)
                        Else
                            style1.ForeColor = Color.FromArgb(str글자색)
                            style1.Font = New Font(GrdTodo.Font, FontStyle.Bold)
                        End If
                    ElseIf Trim(r1("f_글자굵게")) = "1" And strYn = "" Then
                        style1.Font = New Font(GrdTodo.Font, FontStyle.Bold)

                    ElseIf Trim(r1("f_글자굵게")) = "0" And strYn = "Yes" Then

                        If str글자색 = "" Then
                            style1.Font = New Font(GrdTodo.Font, FontStyle.Strikeout)

                        Else
                            style1.ForeColor = Color.FromArgb(str글자색)
                        End If

                    ElseIf Trim(r1("f_글자굵게")) = "0" And strYn = "" Then

                    End If

                    ' A DBNull flag is treated as "0", so the category's colours apply.
                    If IsDBNull(r1("f_글자색여부")) Then
                        str글자색여부 = "0"
                    Else
                        str글자색여부 = Trim(r1("f_글자색여부"))
                    End If


                    ' A finished task's completion colour wins over the task's own f_글자색. The
                    ' category back colour applies unless the category is "i0" or its colour is
                    ' "-1".
                    If str글자색여부 = "1" Then

                        If strYn = "Yes" And str글자색 <> "" Then
                        Else
                            style1.ForeColor = Color.FromArgb(r1("f_글자색"))
                        End If

                        If strX <> "i0" AndAlso strY <> "-1" Then
                            style1.BackColor = Color.FromArgb(strY)
                        End If
                    Else

                        ' Without a per-task colour the category fore colour strZ is used, again
                        ' yielding to the completion colour.
                        If strYn = "Yes" And str글자색 <> "" Then
                        Else
                            style1.ForeColor = Color.FromArgb(strZ)
                        End If

                        If strX <> "i0" AndAlso strY <> "-1" Then
                            style1.BackColor = Color.FromArgb(strY)
                        End If

                    End If

                    ' The last row is the one just added, so the style lands on that task's row.
                    GrdTodo.Rows(GrdTodo.Rows.Count - 1).DefaultCellStyle = style1
                    style1 = Nothing

                End If

            Loop

            r1.Close()

            ' Leaves no row highlighted after the reload.
            GrdTodo.ClearSelection()

        Catch ex As Exception
            ' Either reader may be open at the failure point: r1 during the loop, r1_1 during the
            ' options or completion-colour read.
            If r1_1 IsNot Nothing AndAlso Not r1_1.IsClosed Then r1_1.Close()
            If r1 IsNot Nothing AndAlso Not r1.IsClosed Then r1.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 holds the hidden task id and column 2 the hidden link flag, so only the task text
    ''' in column 1 shows. Headers are off, whole rows are selected and several rows can be selected
    ''' at once.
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
                ' Grid lines drawn in the background colour become invisible.
                .GridColor = .BackgroundColor

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' The Checked state read at click time decides whether the day memo gets a vertical scroll
    ''' bar.
    ''' </summary>
    Private Sub MnuDayMemoScrollBar_Click(sender As Object, e As EventArgs) Handles MnuDayMemoScrollBar.Click
        If MnuDayMemoScrollBar.Checked = True Then
            txtDayMemo.ScrollBars = ScrollBars.Vertical
        Else
            txtDayMemo.ScrollBars = ScrollBars.None
        End If
    End Sub

    Private Sub MnuMonthMemoScrollBar_Click(sender As Object, e As EventArgs) Handles MnuMonthMemoScrollBar.Click
        If MnuMonthMemoScrollBar.Checked = True Then
            txtMonthMemo.ScrollBars = ScrollBars.Vertical
        Else
            txtMonthMemo.ScrollBars = ScrollBars.None
        End If
    End Sub

    ''' <summary>
    ''' Shared by six splitters. It returns during form load (frmload_plag False) or while the left
    ''' pane is hidden, and it suspends layout while sizes change. Distances under 5 are reset to 20
    ''' so a pane cannot collapse.
    ''' </summary>
    Private Sub SpcMonth1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles spcMonth1.SplitterMoved, spcMonth2.SplitterMoved, spcMonth3.SplitterMoved, spcMonth4.SplitterMoved, spcMonth5.SplitterMoved, spcMonth6.SplitterMoved

        If frmload_plag = False Then
            Exit Sub
        End If

        If blnLeftView = False Then Exit Sub

        MytableLayoutPanel.SuspendLayout()

        GrdTodo.Columns(1).Width = GrdTodo.Width
        GrdCategoryiLjung.Columns(3).Width = GrdCategoryiLjung.Width
        GrdCategoryHoliday.Columns(3).Width = GrdCategoryHoliday.Width

        If spcMonth1.SplitterDistance < 5 Then spcMonth1.SplitterDistance = 20
        If spcMonth2.SplitterDistance < 5 Then spcMonth2.SplitterDistance = 20
        If spcMonth3.SplitterDistance < 5 Then spcMonth3.SplitterDistance = 20
        If spcMonth4.SplitterDistance < 5 Then spcMonth4.SplitterDistance = 20
        If spcMonth5.SplitterDistance < 5 Then spcMonth5.SplitterDistance = 20
        If spcMonth6.SplitterDistance < 5 Then spcMonth6.SplitterDistance = 20

        ' spcMonth1 and 2 are saved in pixels, spcMonth3-6 as a percentage of their height: 150 of
        ' 600 saves "25". Trim removes the leading space that Str puts before positive numbers.
        WriteIni(IniFileName, "fsched", "spcMonth1_Width", Trim(Str(spcMonth1.SplitterDistance)))
        WriteIni(IniFileName, "fsched", "spcMonth2_Height", Trim(Str(spcMonth2.SplitterDistance)))
        WriteIni(IniFileName, "fsched", "spcMonth3_Height", Trim(Str(Math.Round(spcMonth3.SplitterDistance / spcMonth3.Height * 100, 2)))) 'Height대비를 %로 환산한 비중을 저장, 이후 크기변환시 비례해서 변경되도록 처리
        WriteIni(IniFileName, "fsched", "spcMonth4_Height", Trim(Str(Math.Round(spcMonth4.SplitterDistance / spcMonth4.Height * 100, 2))))
        WriteIni(IniFileName, "fsched", "spcMonth5_Height", Trim(Str(Math.Round(spcMonth5.SplitterDistance / spcMonth5.Height * 100, 2))))
        WriteIni(IniFileName, "fsched", "spcMonth6_Height", Trim(Str(Math.Round(spcMonth6.SplitterDistance / spcMonth6.Height * 100, 2))))

        Dim myX As Integer
        Dim myY As Integer

        If spcMonth1.Panel1.Width - pnlDtpMonth.Width > 0 Then
            ' Centres pnlDtpMonth horizontally. The Integer assignment rounds to even, so a slack
            ' of 101 gives 50.5 and stores 50.
            myX = (spcMonth1.Panel1.Width - pnlDtpMonth.Width) / 2
        Else
            myX = 0
        End If

        ' Centres it vertically in the space left above pnlSelect.
        If spcMonth2.Panel1.Height - pnlSelect.Height - pnlDtpMonth.Height > 0 Then
            myY = (spcMonth2.Panel1.Height - pnlSelect.Height - pnlDtpMonth.Height) / 2
        Else
            myY = 0
        End If

        pnlDtpMonth.Location = New Point(myX, myY)

        If spcMonth1.Panel1.Width - pnlSelect.Width > 0 Then
            myX = (spcMonth1.Panel1.Width - pnlSelect.Width) / 2
        Else
            myX = 0
        End If
        ' pnlSelect sits at the bottom of the top panel.
        myY = spcMonth2.Panel1.Height - pnlSelect.Height

        pnlSelect.Location = New Point(myX, myY)

        ' When both panels do not fit, the splitter is widened to their combined height plus half
        ' of pnlSelect.
        If spcMonth2.Panel1.Height - (pnlDtpMonth.Height + pnlSelect.Height) < 0 Then
            spcMonth2.SplitterDistance = pnlDtpMonth.Height + pnlSelect.Height + (pnlSelect.Height / 2)
        End If

        ' Same guard for width: pnlDtpMonth width plus one fifth.
        If spcMonth1.Panel1.Width - pnlDtpMonth.Width < 0 Then
            spcMonth1.SplitterDistance = pnlDtpMonth.Width + (pnlDtpMonth.Width / 5)
        End If


        ' Pins picLeftHide to the top-right corner of the left panel.
        myX = spcMonth1.Panel1.Width - picLeftHide.Width

        picLeftHide.Location = New Point(myX, 0)

        MytableLayoutPanel.ResumeLayout()

    End Sub

    ''' <summary>
    ''' With at most one row selected, a right-click on a data row moves the selection to that row
    ''' before any context menu opens; with several rows selected, the selection is kept.
    ''' </summary>
    Private Sub GrdTodo_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdTodo.CellMouseDown

        If GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected) <= 1 Then '선택된 행의 수가 0이면 전체를 클리어함.

            If e.Button = MouseButtons.Right Then
                If e.RowIndex >= 0 Then
                    GrdTodo.ClearSelection()
                    GrdTodo.Rows(e.RowIndex).Selected = True
                    GrdTodo.Select()
                End If
            End If
        End If
    End Sub

End Class
