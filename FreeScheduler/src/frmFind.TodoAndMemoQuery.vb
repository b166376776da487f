' Runs the find form's content searches against the to-do, day-memo and month-memo tables, and
' keeps the form's search controls and saved settings in step. Each of the three search methods
' builds a SELECT the same way. It combines one to three LIKE terms from strFind1 to strFind3, a
' date range from dtpFindFirst and dtpFindLast unless chk전체검색 is checked, and the filter f_삭제여부 =
' '0'. It then appends one GrdFind row per record, carrying a type label and a tag string. Every
' search term and category text passes through SqlText before it goes inside a quoted SQL literal.
' The event handlers switch controls between content search and the 이전까지 mode, and save checkbox
' and menu states under the "fsched" section of IniFileName.
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal; for example it's
    ''' becomes it''s. Convert.ToString turns Nothing or DBNull into an empty string, so the result
    ''' is never Nothing.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return Replace(Convert.ToString(value), "'", "''")
    End Function

    ''' <summary>
    ''' Searches T_TodoTask and appends a row to GrdFind for each match, ordered by f_시작일시 and then
    ''' f_추진내용. Rows are only appended: this method does not clear GrdFind, so any rows already in
    ''' it stay.
    ''' </summary>
    Private Sub Grid추진조회()
        Try
            Dim StartDate, LastDate As String
            Dim Rs As OleDb.OleDbDataReader

            ' Opens the shared db connection only when Db_Open_Plag says it is closed; the same
            ' guard starts every search method.
            If Db_Open_Plag = False Then DbOpen()
            ' Index 0 of cmb일정카테고리 means no category filter; any other entry adds an f_카테고리
            ' condition on the looked-up code.
            If cmb일정카테고리.SelectedIndex = 0 Then
                If chk전체검색.Checked = True Then '전체 검색이면
                    ' The term count is chosen from the highest non-empty term. If strFind3 is
                    ' "b", strFind2 is empty and strFind1 is "a", the three-term query still runs
                    ' and strFind2 becomes LIKE '%%', which matches any non-null content.
                    If strFind3 <> "" Then
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_추진내용 like '%" + SqlText(strFind2) + "%' and f_추진내용 like '%" + SqlText(strFind3) + "%' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    ElseIf strFind2 <> "" Then
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_추진내용 like '%" + SqlText(strFind2) + "%' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    Else
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    End If
                Else
                    ' Builds an eight-character yyyymmdd key so string comparison follows date
                    ' order; 5 March 2024 gives "20240305". Both ends are inclusive.
                    StartDate = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                    LastDate = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                    If strFind3 <> "" Then
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_추진내용 like '%" + SqlText(strFind2) + "%' and f_추진내용 like '%" + SqlText(strFind3) + "%' and f_시작일시 >= '" & StartDate & "' and f_시작일시 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    ElseIf strFind2 <> "" Then
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_추진내용 like '%" + SqlText(strFind2) + "%' and f_시작일시 >= '" & StartDate & "' and f_시작일시 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    Else
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_시작일시 >= '" & StartDate & "' and f_시작일시 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    End If
                End If
            Else '일정 카테고리별 조회
                Dim strCateCode As String
                If Db_Open_Plag = False Then DbOpen()
                ' Resolves the chosen category name to its f_코드, looking only among rows whose
                ' f_소속 is '일정'.
                Rs = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & SqlText(Trim(cmb일정카테고리.Text)) & "'")
                If Rs.Read Then
                    strCateCode = Rs("f_코드")
                Else
                    ' When no category has that name, the fixed code "i0" is used for the filter
                    ' instead.
                    strCateCode = "i0"
                End If
                ' Rs must be closed here because the same variable is reassigned to the main
                ' search reader just below.
                Rs.Close()
                If chk전체검색.Checked = True Then '전체 검색이면
                    If strFind3 <> "" Then
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_추진내용 like '%" + SqlText(strFind2) + "%' and f_추진내용 like '%" + SqlText(strFind3) + "%' and f_카테고리 = '" & SqlText(strCateCode) & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    ElseIf strFind2 <> "" Then
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_추진내용 like '%" + SqlText(strFind2) + "%' and f_카테고리 = '" & SqlText(strCateCode) & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    Else
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_카테고리 = '" & SqlText(strCateCode) & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    End If
                Else

                    StartDate = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                    LastDate = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                    If strFind3 <> "" Then
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_추진내용 like '%" + SqlText(strFind2) + "%' and f_추진내용 like '%" + SqlText(strFind3) + "%' and f_시작일시 >= '" & StartDate & "' and f_시작일시 <= '" & LastDate & "' and f_카테고리 = '" & SqlText(strCateCode) & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    ElseIf strFind2 <> "" Then
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_추진내용 like '%" + SqlText(strFind2) + "%' and f_시작일시 >= '" & StartDate & "' and f_시작일시 <= '" & LastDate & "' and f_카테고리 = '" & SqlText(strCateCode) & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    Else
                        Rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" + SqlText(strFind1) + "%' and f_시작일시 >= '" & StartDate & "' and f_시작일시 <= '" & LastDate & "' and f_카테고리 = '" & SqlText(strCateCode) & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    End If
                End If
            End If

            Dim strFromDayKor, str완료여부칼럼값, str완료시칼럼값, str반복여부칼럼값, str반복기준, strRule, str추진내용, str완료안된칼럼값, str완료된칼럼값, str카테고리, str완료시글자색 As String
            Dim RsMain As OleDb.OleDbDataReader
            str카테고리 = ""


            ' For each match, the method reformats the date, optionally flattens the text, maps
            ' the status to a percentage column and looks up the category name, then adds the row.
            While Rs.Read
                ' A blank start date gives blank date text. Otherwise "20240305" becomes
                ' "2024.03.05", and Yoil's result for that year, month and day is appended in
                ' parentheses.
                If Trim(Rs("f_시작일시")) = "" Then
                    strFromDayKor = ""
                Else
                    '날짜변환(입)
                    strFromDayKor = Mid(Rs("f_시작일시"), 1, 4) & "." & Mid(Rs("f_시작일시"), 5, 2) & "." & Mid(Rs("f_시작일시"), 7, 2)
                    '요일
                    strFromDayKor = strFromDayKor & "(" & Yoil(Val(Mid(strFromDayKor, 1, 4)), Val(Mid(strFromDayKor, 6, 2)), Val(Mid(strFromDayKor, 9, 2))) & ")"
                End If
                str완료여부칼럼값 = ""
                ' The setting is read again for every record. When it reads "True", CR and LF are
                ' each replaced by a space, so "a" CR LF "b" shows as "a  b" with two spaces.
                If Trim(ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True")) = "True" Then '한줄로 검색...
                    str추진내용 = Replace(Rs("f_추진내용"), vbCr, " ")
                    str추진내용 = Replace(str추진내용, vbLf, " ")
                Else
                    str추진내용 = Rs("f_추진내용")
                End If
                str완료안된칼럼값 = ""
                str완료된칼럼값 = ""
                ' Only the trimmed status "100" counts as complete. It shows "100%" and later
                ' triggers the row background colour.
                If Trim(Rs("f_상태")) = "100" Then '완료
                    str완료시칼럼값 = "100%"
                    RsMain = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If RsMain.Read Then
                        str완료시글자색 = RsMain("f_완료시글자색")
                    End If
                    RsMain.Close()
                ElseIf Val(Rs("f_상태")) >= 0 And Val(Rs("f_상태")) < 100 Then
                    str완료시칼럼값 = Rs("f_상태") & "%"
                ElseIf Val(Rs("f_상태")) = 999 Then
                    str완료시칼럼값 = ""
                ElseIf Val(Rs("f_상태")) = 998 Then
                    str완료시칼럼값 = ""
                Else
                    str완료시칼럼값 = ""
                End If

                ' Looks up the record's category name with ExecuteReader2 while the outer reader
                ' Rs is still open. If no category matches, the name stays empty.
                RsMain = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" + SqlText(Rs("f_카테고리")) + "'")
                str카테고리 = ""
                If RsMain.Read Then
                    str카테고리 = RsMain("f_이름")
                    strRule = Trim(RsMain("f_필터"))
                End If
                RsMain.Close()
                str반복여부칼럼값 = ""
                str반복기준 = ""
                ' Thirteen values fill the columns in order: id, the label "추진", the date text,
                ' the category name, the content, the status text and the tag "2_". The day-memo
                ' and month-memo searches use the tags "3_" and "4_", so each row's source table
                ' can be told apart.
                GrdFind.Rows.Add(Rs("f_id"), "추진", strFromDayKor, str완료여부칼럼값, str카테고리, str추진내용,
                                 str완료안된칼럼값, str완료된칼럼값, str완료시칼럼값, str반복여부칼럼값, "", "2_", str반복기준)
                If str완료시칼럼값 = "100%" Then
                    ' The row just added is the last one, so Count - 1 addresses it; completed
                    ' rows get a fixed background colour.
                    GrdFind.Rows(GrdFind.Rows.Count - 1).DefaultCellStyle.BackColor = Color.FromArgb(CInt("-2039584"))
                End If

            End While
            Rs.Close()

        Catch ex As Exception
            ' Any exception shows its message with the form caption and ends the search; rows
            ' added before the failure stay in the grid.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Searches T_Daymemo with the same term and date-range rules as the to-do search, keyed on the
    ''' eight-character f_년월일, and appends one "일메모" row per match tagged "3_".
    ''' </summary>
    Private Sub Grid일메모조회()
        Try
            If Db_Open_Plag = False Then DbOpen()
            Dim strDate, StartDate, LastDate, strContent, sYoil As String
            Dim Rs As OleDb.OleDbDataReader

            If chk전체검색.Checked = True Then '전체 검색이면
                If strFind3 <> "" Then
                    Rs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" + SqlText(strFind1) + "%' and f_일메모 like '%" + SqlText(strFind2) + "%' and f_일메모 like '%" + SqlText(strFind3) + "%' and f_삭제여부 = '0' order by f_년월일")
                ElseIf strFind2 <> "" Then
                    Rs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" + SqlText(strFind1) + "%' and f_일메모 like '%" + SqlText(strFind2) + "%' and f_삭제여부 = '0' order by f_년월일")
                Else
                    Rs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" + SqlText(strFind1) + "%' and f_삭제여부 = '0' order by f_년월일")
                End If
            Else
                StartDate = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                LastDate = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                If strFind3 <> "" Then
                    Rs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" + SqlText(strFind1) + "%' and f_일메모 like '%" + SqlText(strFind2) + "%' and f_일메모 like '%" + SqlText(strFind3) + "%' and f_년월일 >= '" & StartDate & "' and f_년월일 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_년월일")
                ElseIf strFind2 <> "" Then
                    Rs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" + SqlText(strFind1) + "%' and f_일메모 like '%" + SqlText(strFind2) + "%' and f_년월일 >= '" & StartDate & "' and f_년월일 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_년월일")
                Else
                    Rs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" + SqlText(strFind1) + "%' and f_년월일 >= '" & StartDate & "' and f_년월일 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_년월일")
                End If
            End If
            While Rs.Read
                ' f_년월일 "20240305" becomes "2024.03.05(…)", with Yoil's result in the parentheses;
                ' unlike the to-do search, there is no check for a blank date here.
                strDate = Mid(Rs("f_년월일"), 1, 4) & "." & Mid(Rs("f_년월일"), 5, 2) & "." & Mid(Rs("f_년월일"), 7, 2)
                sYoil = Yoil(Val(Mid(strDate, 1, 4)), Val(Mid(strDate, 6, 2)), Val(Mid(strDate, 9, 2)))
                strDate = strDate & "(" & sYoil & ")"
                If Trim(ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True")) = "True" Then '한줄로 검색...
                    strContent = Replace(Rs("f_일메모"), vbCr, " ")
                    strContent = Replace(strContent, vbLf, " ")
                Else
                    strContent = Rs("f_일메모")
                End If
                ' Only id, label, date, content and tag are filled; the status and category
                ' columns stay empty for memos.
                GrdFind.Rows.Add(Rs("f_id"), "일메모", strDate, "", "", strContent, "", "", "", "", "", "3_", "")
            End While
            Rs.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Searches T_Monthmemo the same way, but it compares and orders by the six-character f_년월 and
    ''' appends "월메모" rows tagged "4_".
    ''' </summary>
    Private Sub Grid월메모조회()
        Try
            If Db_Open_Plag = False Then DbOpen()
            Dim strMonth, StartDate, LastDate, strContent As String
            Dim Rs As OleDb.OleDbDataReader

            If chk전체검색.Checked = True Then '전체 검색이면
                If strFind3 <> "" Then
                    Rs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" + SqlText(strFind1) + "%' and f_월메모 like '%" + SqlText(strFind2) + "%' and f_월메모 like '%" + SqlText(strFind3) + "%' and f_삭제여부 = '0' order by f_년월")
                ElseIf strFind2 <> "" Then
                    Rs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" + SqlText(strFind1) + "%' and f_월메모 like '%" + SqlText(strFind2) + "%' and f_삭제여부 = '0' order by f_년월")
                Else
                    Rs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" + SqlText(strFind1) + "%' and f_삭제여부 = '0' order by f_년월")
                End If
            Else
                ' Only year and month are used, so March 2024 gives "202403" and the day part of
                ' both pickers is ignored.
                StartDate = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00")
                LastDate = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00")
                If strFind3 <> "" Then
                    Rs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" + SqlText(strFind1) + "%' and f_월메모 like '%" + SqlText(strFind2) + "%' and f_월메모 like '%" + SqlText(strFind3) + "%' and f_년월 >= '" & StartDate & "' and f_년월 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_년월")
                ElseIf strFind2 <> "" Then
                    Rs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" + SqlText(strFind1) + "%' and f_월메모 like '%" + SqlText(strFind2) + "%' and f_년월 >= '" & StartDate & "' and f_년월 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_년월")
                Else
                    Rs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" + SqlText(strFind1) + "%' and f_년월 >= '" & StartDate & "' and f_년월 <= '" & LastDate & "' and f_삭제여부 = '0' order by f_년월")
                End If
            End If
            While Rs.Read
                ' "202403" is shown as "2024.03"; no weekday is added for month memos.
                strMonth = Mid(Rs("f_년월"), 1, 4) & "." & Mid(Rs("f_년월"), 5, 2)
                If Trim(ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True")) = "True" Then '한줄로 검색...
                    strContent = Replace(Rs("f_월메모"), vbCr, " ")
                    strContent = Replace(strContent, vbLf, " ")
                Else
                    strContent = Rs("f_월메모")
                End If
                GrdFind.Rows.Add(Rs("f_id"), "월메모", strMonth, "", "", strContent, "", "", "", "", "", "4_", "")
            End While
            Rs.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The date pickers are usable only when the search is limited to a date range, that is, when
    ''' 전체 검색 is unchecked.
    ''' </summary>
    Private Sub chk전체검색_CheckedChanged(sender As Object, e As EventArgs) Handles chk전체검색.CheckedChanged
        If chk전체검색.Checked = True Then
            dtpFindFirst.Enabled = False
            dtpFindLast.Enabled = False
        Else
            dtpFindFirst.Enabled = True
            dtpFindLast.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' In 이전까지 mode, only dtp이전까지 is active and the two range pickers are disabled.
    ''' </summary>
    Private Sub chk이전까지_CheckedChanged(sender As Object, e As EventArgs) Handles chk이전까지.CheckedChanged
        If chk이전까지.Checked = True Then
            dtpFindFirst.Enabled = False
            dtpFindLast.Enabled = False
            dtp이전까지.Enabled = True
        Else
            dtpFindFirst.Enabled = True
            dtpFindLast.Enabled = True
            dtp이전까지.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Handles both the completed and the not-completed radio buttons. It switches the form to 이전까지
    ''' mode and hides the three text boxes and the content-search options.
    ''' </summary>
    Private Sub rbtn완료검색_Click(sender As Object, e As EventArgs) Handles rbtn미완료검색.Click, rbtn완료검색.Click
        Pnl이전까지.Visible = True
        ' Setting Checked raises chk이전까지_CheckedChanged only when the value actually changes. The
        ' pickers are therefore disabled explicitly below as well, for the case where the box was
        ' already checked.
        chk이전까지.Checked = True
        dtpFindFirst.Enabled = False
        dtpFindLast.Enabled = False
        txtFind.Visible = False
        txtFind2.Visible = False
        txtFind3.Visible = False

        chk일정.Enabled = False
        chk추진.Enabled = False
        chk일메모.Enabled = False
        chk월메모.Enabled = False
        btn기호.Enabled = False
        chk전체검색.Visible = False
    End Sub

    ''' <summary>
    ''' Restores content-search mode: the text boxes and type checkboxes come back, and searching
    ''' falls back to all dates.
    ''' </summary>
    Private Sub rbtn내용검색_Click(sender As Object, e As EventArgs) Handles rbtn내용검색.Click
        Pnl이전까지.Visible = False
        txtFind.Visible = True
        txtFind2.Visible = True
        txtFind3.Visible = True
        chk일정.Enabled = True
        chk추진.Enabled = True
        chk일메모.Enabled = True
        chk월메모.Enabled = True
        btn기호.Enabled = True
        chk전체검색.Visible = True
        ' As above, checking this box raises its handler only on a change, so both pickers are
        ' also disabled directly.
        chk전체검색.Checked = True
        dtpFindFirst.Enabled = False
        dtpFindLast.Enabled = False
        txtFind.Focus()
    End Sub

    ''' <summary>
    ''' Each type checkbox saves its state at once under its own key, so the selection is kept
    ''' between sessions.
    ''' </summary>
    Private Sub chk일정_CheckedChanged(sender As Object, e As EventArgs) Handles chk일정.CheckedChanged
        Call WriteIni(IniFileName, "fsched", "blnTotFindTask", chk일정.Checked)
    End Sub

    Private Sub chk추진_CheckedChanged(sender As Object, e As EventArgs) Handles chk추진.CheckedChanged
        Call WriteIni(IniFileName, "fsched", "blnTotFindTodo", chk추진.Checked)
    End Sub

    Private Sub chk일메모_CheckedChanged(sender As Object, e As EventArgs) Handles chk일메모.CheckedChanged
        Call WriteIni(IniFileName, "fsched", "blnTotFindDayMemo", chk일메모.Checked)
    End Sub

    Private Sub chk월메모_CheckedChanged(sender As Object, e As EventArgs) Handles chk월메모.CheckedChanged
        Call WriteIni(IniFileName, "fsched", "blnTotFindMonthMemo", chk월메모.Checked)
    End Sub

    ''' <summary>
    ''' Handles both GotFocus and MouseDown, so clicking into the box selects its whole text and
    ''' typing replaces the previous term.
    ''' </summary>
    Private Sub txtFind_GotFocus(sender As Object, e As EventArgs) Handles txtFind.GotFocus, txtFind.MouseDown
        txtFind.SelectAll()
    End Sub

    Private Sub txtFind2_GotFocus(sender As Object, e As EventArgs) Handles txtFind2.GotFocus, txtFind2.MouseDown
        txtFind2.SelectAll()
    End Sub

    Private Sub txtFind3_GotFocus(sender As Object, e As EventArgs) Handles txtFind3.GotFocus, txtFind3.MouseDown
        txtFind3.SelectAll()
    End Sub

    ''' <summary>
    ''' Clicking this item flips between the two views, and the two menu items are always left with
    ''' opposite check marks. Columns can be resized only in the 일정형 view.
    ''' </summary>
    Private Sub Mnu일정형보기_Click(sender As Object, e As EventArgs) Handles Mnu일정형보기.Click
        If Mnu일정형보기.Checked = True Then
            Mnu일정형보기.Checked = False
            Mnu메모형보기.Checked = True
            GrdFind.AllowUserToResizeColumns = False
        Else
            Mnu일정형보기.Checked = True
            Mnu메모형보기.Checked = False
            GrdFind.AllowUserToResizeColumns = True
        End If
        ' Saves only Mnu일정형보기's state, since the 메모형 state is always its opposite, and then calls
        ' GrdFind칼럼넓이와보이기 once the new state is set.
        Call WriteIni(IniFileName, "fsched", "blnTotFindTaskShape", Mnu일정형보기.Checked)
        GrdFind칼럼넓이와보이기()
    End Sub

    ''' <summary>
    ''' Mirrors Mnu일정형보기_Click from the other side: clicking a checked 메모형 item switches back to the
    ''' 일정형 view, and clicking an unchecked one switches to 메모형.
    ''' </summary>
    Private Sub Mnu메모형보기_Click(sender As Object, e As EventArgs) Handles Mnu메모형보기.Click
        If Mnu메모형보기.Checked = True Then
            Mnu일정형보기.Checked = True
            Mnu메모형보기.Checked = False
            GrdFind.AllowUserToResizeColumns = True
        Else
            Mnu일정형보기.Checked = False
            Mnu메모형보기.Checked = True
            GrdFind.AllowUserToResizeColumns = False
        End If
        Call WriteIni(IniFileName, "fsched", "blnTotFindTaskShape", Mnu일정형보기.Checked)
        GrdFind칼럼넓이와보이기()
    End Sub

    ''' <summary>
    ''' Saves the item's current check state under blnTotFindRepeatOneItem; this handler does not
    ''' change the check state itself.
    ''' </summary>
    Private Sub Mnu반복일정한건_Click(sender As Object, e As EventArgs) Handles Mnu반복일정한건.Click
        Call WriteIni(IniFileName, "fsched", "blnTotFindRepeatOneItem", Mnu반복일정한건.Checked)
    End Sub

End Class
