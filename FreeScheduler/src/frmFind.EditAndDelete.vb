' Edit and delete handlers for the search-result grid GrdFind, which lists schedules, to-do items,
' day memos and month memos together. Column 1 holds the item's kind, column 0 its id, column 2
' its date text, column 5 its title and column 12 a "Y" flag for the last occurrence of a
' repeating schedule. Editing reads the selected row and opens the matching editor form. Deleting
' never removes records: it writes a yyyyMMddHHmmss timestamp into f_삭제여부, where '0' marks a live
' record, then reruns the search and reselects a nearby row.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System

Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the editor that matches the kind in column 1 of the first selected row; only that one
    ''' row is used even when several are selected.
    ''' </summary>
    Private Sub Mnu검색수정_Click(sender As Object, e As EventArgs) Handles Mnu검색수정.Click


        Try


            '일정 수정
            If Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then


                If GrdFind.Rows.Count.ToString = 0 Then
                    Exit Sub
                End If


                Dim i As Integer
                Dim rs As OleDbDataReader


                ' GetFirstRow returns -1 when no row is selected, so nothing is opened.
                i = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                If i = -1 Then
                    Exit Sub
                End If

                Dim str_id As String
                Dim str_연결문자 As String
                Dim 검색날짜 As DateTime
                ' "0" stands for a schedule that is not linked to a repeat series.
                str_연결문자 = "0"



                If Not Db_Open_Plag Then
                    DbOpen()
                End If

                str_id = Trim(GrdFind.Item(0, i).Value)
                ' Both sides of the id comparison go through Str, so the numeric id and the grid
                ' text are compared in the same text form.
                rs = db.ExecuteReader("Select f_연결문자 from T_Task where str(f_id) = '" & Str(str_id) & "'")

                ' A blank link is normalised to "0" so the series test below treats it as a
                ' standalone schedule; an id that is no longer in T_Task ends the edit silently.
                If rs.Read Then
                    If Trim(rs("f_연결문자")) = "" Then
                        str_연결문자 = "0"
                    Else
                        str_연결문자 = rs("f_연결문자")
                    End If
                    rs.Close()
                Else
                    rs.Close()
                    Exit Sub
                End If


                Dim str_년월일 As String

                ' The date text is read by position: year from characters 1 to 4, month from 6 and
                ' 7, day from 9 and 10, so a separator is expected at positions 5 and 8; text in
                ' any other shape makes CDate throw, and the Catch reports it.
                str_년월일 = Trim(GrdFind.Item(2, i).Value)
                검색날짜 = CDate(Mid(str_년월일, 1, 4) & "-" & Mid(str_년월일, 6, 2) & "-" & Mid(str_년월일, 9, 2))

                ' This is a string comparison, so "0" fails and any longer or higher link such as
                ' "9..." passes and leads to the series prompt.
                If str_연결문자 > "0" Then

                    Dim 답변 As String
                    답변 = CStr(MsgBox("반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf & "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf & "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", vbYesNoCancel))
                    ' No passes mode "1" to edit only this occurrence, Yes passes mode "2" to edit
                    ' it together with the later repeats, and Cancel opens nothing.
                    If 답변 = vbNo Then

                        frmTaskadd.ShowDialog(Me, str_연결문자, "1", str_id, 검색날짜)

                    ElseIf 답변 = vbYes Then

                        frmTaskadd.ShowDialog(Me, str_연결문자, "2", str_id, 검색날짜)

                    Else

                        Exit Sub

                    End If

                Else

                    ' Mode "0" is the plain single-schedule edit used for unlinked rows.
                    frmTaskadd.ShowDialog(Me, str_연결문자, "0", str_id, 검색날짜)

                End If

                '추진사항 수정
            ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then

                If GrdFind.Rows.Count.ToString = 0 Then
                    Exit Sub

                End If


                If GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                    Exit Sub
                End If


                Dim str_id As String

                ' The to-do editor receives True and the id from column 0 of the selected row.
                str_id = Trim(GrdFind.Item(0, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                frmTodoadd.ShowDialog(Me, True, str_id)


            ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일메모" Then

                Dim i As Integer = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Dim str_년월일 As String

                str_년월일 = Trim(GrdFind.Item(2, i).Value)

                Dim 입력날짜 As DateTime = CDate(Mid(str_년월일, 1, 4) & "-" & Mid(str_년월일, 6, 2) & "-" & Mid(str_년월일, 9, 2))
                ' A single frmDayMemo instance serves both day and month memos, and its title
                ' tells which one is open; if either is already showing, that window is brought
                ' forward instead of opening a second one.
                If frmDayMemo.Visible = True Then
                    If frmDayMemo.Text = "일메모" Then
                        frmDayMemo.Activate()
                    Else
                        MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                        frmDayMemo.Activate()
                    End If
                Else
                    frmDayMemo.Show(Me, "일메모", 입력날짜)
                End If


            ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "월메모" Then
                Dim i As Integer = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Dim str_년월일 As String

                str_년월일 = Trim(GrdFind.Item(2, i).Value)

                ' Month memos are keyed to the first day of the month, so only the year and month
                ' are taken from the grid text.
                Dim 입력날짜 As DateTime = CDate(Mid(str_년월일, 1, 4) & "-" & Mid(str_년월일, 6, 2) & "-1")

                If frmDayMemo.Visible = True Then
                    If frmDayMemo.Text = "월메모" Then
                        frmDayMemo.Activate()
                    Else
                        MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                        frmDayMemo.Activate()
                    End If
                Else
                    frmDayMemo.Show(Me, "월메모", 입력날짜)
                End If
            End If
        Catch ex As Exception
            ' Any failure, including a bad date string or no selected row, ends up as a warning
            ' box titled with this form's caption.
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the selected grid rows to the trash by timestamping f_삭제여부 in the table for their
    ''' kind. One selected row goes through a per-kind path, and several rows are first classified
    ''' and then processed together. Afterwards the grid is refreshed and the main form's alarm list
    ''' is reloaded.
    ''' </summary>
    Private Sub Mnu검색삭제_Click(sender As Object, e As EventArgs) Handles Mnu검색삭제.Click

        Try

            Dim rs As OleDbDataReader
            Dim str_id As String
            Dim str_연결문자 As String
            Dim i, j As Integer
            Dim i2 As Integer

            Dim k As Integer = GrdFind.Rows.Count

            ' An empty grid stops here before any selection is read.
            If k.ToString = 0 Then
                MsgBox("삭제할 선택된 일정이 없습니다.")
                Exit Sub
            End If


            ' The number of selected rows decides between the single-row path and the multi-row
            ' path; zero selected rows matches neither, and only the refresh at the end runs.
            j = GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)   'Grid에서 선택된 행 수 확인할 때

            If j = 1 Then

                '하이라이트된 첫번째 row의 문자는 n Type으로 처리
                str_id = Trim(GrdFind.Item(0, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Dim n As Short = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                i2 = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                If Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then

                    ' Column 12 set to "Y" marks the last occurrence of a repeating schedule,
                    ' which needs an extra confirmation before it is trashed.
                    If Trim(GrdFind.Item(12, n).Value) = "Y" Then ' 한건 삭제시 마지막반복일정인 경우 휴지통에 버리기 전에 재확인 요청

                        Dim 답변 As String
                        답변 = CStr(MsgBox(Microsoft.VisualBasic.Left(GrdFind.Item(5, n).Value, 20) & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & "위의 일정을 휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제"))

                        If 답변 = vbNo Then
                            Exit Sub
                        End If

                    End If

                    If Not Db_Open_Plag Then DbOpen()

                    ' Only live rows, where f_삭제여부 is '0', are considered, so an item already in
                    ' the trash ends the handler without a prompt.
                    rs = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(str_id) & "' and f_삭제여부 = '0'")

                    If rs.Read Then
                        '1. 선택된 행의 문자값 str_id, 연결문자 str_연결문자에 할당
                        If Trim(rs("f_연결문자")) <> "" Then
                            str_연결문자 = Trim(rs("f_연결문자"))
                            rs.Close()

                            Dim 검색제목 As String
                            Dim 검색날짜 As String
                            Dim 검색날짜ss As DateTime

                            검색제목 = Microsoft.VisualBasic.Left(GrdFind.Item(5, n).Value, 20)
                            검색날짜 = Trim(GrdFind.Item(2, n).Value)
                            검색날짜ss = CDate(Mid(검색날짜, 1, 4) & "-" & Mid(검색날짜, 6, 2) & "-" & Mid(검색날짜, 9, 2))
                            ' A linked schedule is passed to frmdeletemove along with its link,
                            ' the first 20 characters of its title and its date, and that dialog
                            ' handles the rest of the removal.
                            frmdeletemove.ShowDialog(Me, str_연결문자, "일정삭제", 검색제목, str_id, 검색날짜ss)
                        Else
                            rs.Close()
                            Dim 답변 As String
                            답변 = CStr(MsgBox("선택한 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제"))

                            If 답변 = vbYes Then

                                Dim db_수정년월일시분초 As String
                                Dim sql_Str As String

                                Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                                Dim ch As String = Format(Now.Hour, "00")
                                Dim cm As String = Format(Now.Minute, "00")

                                ' The stamp is yyyyMMdd followed by zero-padded hour, minute and
                                ' second; a delete at 14:05:09 ends in "140509". Any value other
                                ' than '0' takes the record out of the live queries.
                                db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                                sql_Str = "Update T_Task set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"


                                db.ExecuteNonQuery(sql_Str)

                            Else

                                Exit Sub

                            End If

                        End If

                    Else

                        rs.Close()
                        Exit Sub
                    End If


                ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then

                    '2. db Task 테이블 Delete 
                    Dim 답변 As String
                    답변 = CStr(MsgBox("선택하신 " & j & "개의 추진사항을 휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제"))

                    If 답변 = vbYes Then

                        If Not Db_Open_Plag Then
                            DbOpen()
                        End If

                        Dim db_수정년월일시분초 As String
                        Dim sql_Str As String


                        Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                        Dim ch As String = Format(Now.Hour, "00")
                        Dim cm As String = Format(Now.Minute, "00")

                        db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                        sql_Str = "Update T_Todotask set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"


                        db.ExecuteNonQuery(sql_Str)
                    Else

                        Exit Sub

                    End If


                ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일메모" Then

                    '2. db Daymemo 테이블 Delete 
                    Dim 답변 As String
                    답변 = CStr(MsgBox("선택하신 " & j & "개의 일메모를 휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제"))

                    If 답변 = vbYes Then

                        If Not Db_Open_Plag Then
                            DbOpen()
                        End If

                        Dim db_수정년월일시분초 As String
                        Dim sql_Str As String


                        Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                        Dim ch As String = Format(Now.Hour, "00")
                        Dim cm As String = Format(Now.Minute, "00")

                        db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                        sql_Str = "Update T_Daymemo set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"


                        db.ExecuteNonQuery(sql_Str)
                    Else

                        Exit Sub

                    End If

                ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "월메모" Then

                    '2. db Monthmemo 테이블 Delete 
                    Dim 답변 As String
                    답변 = CStr(MsgBox("선택하신 " & j & "개의 월메모를 휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제"))

                    If 답변 = vbYes Then

                        If Not Db_Open_Plag Then
                            DbOpen()
                        End If

                        Dim db_수정년월일시분초 As String
                        Dim sql_Str As String


                        Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                        Dim ch As String = Format(Now.Hour, "00")
                        Dim cm As String = Format(Now.Minute, "00")

                        db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                        sql_Str = "Update T_Monthmemo set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"


                        db.ExecuteNonQuery(sql_Str)
                    Else

                        Exit Sub

                    End If


                End If

            ElseIf j > 1 Then

                ' i2 remembers the first selected row so that a nearby row can be reselected after
                ' the grid is refreshed.
                i2 = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)   '선택범위의 첫째 row번호
                GrdFind.Rows.GetLastRow(DataGridViewElementStates.Selected)

                Dim iAll(1, 1) As Integer
                ' Row 0 of iAll holds each selected grid row index and row 1 its kind code.
                ' Because the codes are recorded before anything is deleted, later prompts and
                ' updates do not depend on the grid changing.
                iAll = New Integer(1, j - 1) {}

                Dim n As Short = 0
                Dim m As Short = -1

                For i = i2 To i2 + j - 1

                    If n = -1 Then
                        Exit For
                    End If

                    ' Starting from -1, GetNextRow walks the selected rows in order, and the loop
                    ' runs exactly j times, once per selected row.
                    m = GrdFind.Rows.GetNextRow(m, DataGridViewElementStates.Selected)

                    iAll(0, n) = m
                    'No type 집어 넣기
                    If Trim(GrdFind.Item(1, m).Value) = "일정" Then

                        If Trim(GrdFind.Item(12, m).Value) = "Y" Then
                            iAll(1, n) = 11
                        Else
                            iAll(1, n) = 10

                        End If

                    ElseIf Trim(GrdFind.Item(1, m).Value) = "추진" Then

                        iAll(1, n) = 2

                    ElseIf Trim(GrdFind.Item(1, m).Value) = "일메모" Then

                        iAll(1, n) = 3

                    ElseIf Trim(GrdFind.Item(1, m).Value) = "월메모" Then

                        iAll(1, n) = 4

                    End If

                    n = n + 1

                Next

                '2. 선택된 다중행 db Task 테이블 Delete 
                Dim 답변 As String
                답변 = CStr(MsgBox("다중삭제를 선택하셨습니다." & vbCrLf & "다중삭제시 반복일정의 경우 마지막반복일정이면 삭제여부 재 확인 후 휴지통에 버립니다." & vbCrLf & vbCrLf & "선택하신  " & j & "개의 항목을 휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제"))

                ' One confirmation covers the whole batch, but each code-11 row still gets its own
                ' prompt inside the loop.
                If 답변 = vbNo Then
                    Exit Sub
                End If


                If Not Db_Open_Plag Then
                    DbOpen()
                End If

                For i = 0 To j - 1

                    Dim db_수정년월일시분초 As String
                    Dim sql_Str As String
                    Dim 연결문자_변경된값 As String


                    ' The id is read again from the recorded grid row, because the grid itself is
                    ' not refreshed until the loop finishes.
                    str_id = Trim(GrdFind.Item(0, iAll(0, i)).Value)

                    If iAll(1, i) = 11 Then '반복일정 마지막

                        ' Declining stops the batch partway. Rows already processed stay in the
                        ' trash, so the search time and the alarm list are refreshed before
                        ' leaving.
                        If CStr(MsgBox(Microsoft.VisualBasic.Left(GrdFind.Item(5, iAll(0, i)).Value, 20) & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & "선택한 마지막 반복일정을 휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제")) = vbNo Then
                            MsgBox("삭제도중에 중지했으므로 재 검색하십시오.")
                            Save_DateHourUpdate() '검색마지막 일시 저장
                            FrmMain.Grd오늘알람조회()
                            Exit Sub
                        End If


                        연결문자_변경된값 = "90129334562456743322123"
                        ' If the schedule is no longer live, the preset value assigned just above
                        ' stays as the link, and the rename step below then matches nothing under
                        ' the old link.
                        rs = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(str_id) & "' and f_삭제여부 = '0'")

                        If rs.Read Then
                            연결문자_변경된값 = Trim(rs("f_연결문자"))

                        End If

                        rs.Close()

                        Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                        Dim ch As String = Format(Now.Hour, "00")
                        Dim cm As String = Format(Now.Minute, "00")

                        db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                        sql_Str = "Update T_Task set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"

                        ' The row is trashed before the remaining members of its series are
                        ' counted, so it is not counted as one of them.
                        db.ExecuteNonQuery(sql_Str)

                        ' The link is quoted with doubled apostrophes so it can sit inside the SQL
                        ' string literal.
                        rs = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & Replace(연결문자_변경된값, "'", "''") & "' and f_삭제여부 = '0'")

                        If rs.Read Then ' 하나 이상의 일정이 남아 있는 경우 연결문자 변경된 값으로 업데이트

                            ' The latest f_년월일 among the live members of the series becomes the
                            ' new end of the series.
                            Dim 연결한건이상의날짜 As String = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & Replace(연결문자_변경된값, "'", "''") & "' and f_삭제여부 = '0'")
                            ' The first 20 characters of the link are kept and the rest is
                            ' replaced with eight digits read as year, month and day from the
                            ' latest date. This assumes f_년월일 is stored as compact yyyyMMdd text,
                            ' so a prefix plus "…0315" means the series now ends on the 15th of
                            ' March of that year.
                            Dim 연결문자_변경된값_최종 As String = Mid(연결문자_변경된값, 1, 20) & Mid(연결한건이상의날짜, 1, 4) & Mid(연결한건이상의날짜, 5, 2) & Mid(연결한건이상의날짜, 7, 2)

                            ' Every row carrying the old link is renamed, including the row just
                            ' trashed, so the whole series keeps one shared link.
                            sql_Str = "Update T_Task set f_연결문자 = '" & Replace(연결문자_변경된값_최종, "'", "''") & "'where f_연결문자 = '" & Replace(연결문자_변경된값, "'", "''") & "'"

                            db.ExecuteNonQuery(sql_Str)
                        End If

                        rs.Close()

                    ElseIf iAll(1, i) = 10 Then '반복일정 마지막 아님

                        Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                        Dim ch As String = Format(Now.Hour, "00")
                        Dim cm As String = Format(Now.Minute, "00")

                        db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                        sql_Str = "Update T_Task set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"


                        db.ExecuteNonQuery(sql_Str)

                    ElseIf iAll(1, i) = 2 Then '추진사항일 경우
                        Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                        Dim ch As String = Format(Now.Hour, "00")
                        Dim cm As String = Format(Now.Minute, "00")

                        db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                        sql_Str = "Update T_Todotask set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"


                        db.ExecuteNonQuery(sql_Str)

                    ElseIf iAll(1, i) = 3 Then

                        Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                        Dim ch As String = Format(Now.Hour, "00")
                        Dim cm As String = Format(Now.Minute, "00")

                        db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                        sql_Str = "Update T_Daymemo set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"


                        db.ExecuteNonQuery(sql_Str)

                    ElseIf iAll(1, i) = 4 Then

                        Dim cdt As String = Format(Now.Date, "yyyyMMdd")
                        Dim ch As String = Format(Now.Hour, "00")
                        Dim cm As String = Format(Now.Minute, "00")

                        db_수정년월일시분초 = cdt & ch & cm & Format(Now.Second, "00")

                        sql_Str = "Update T_Monthmemo set f_삭제여부 = '" & db_수정년월일시분초 & "'where str(f_id) = '" & Str(str_id) & "'"


                        db.ExecuteNonQuery(sql_Str)

                    End If

                Next

            End If

            ' The search is rerun so that the grid no longer lists the trashed items.
            Grd통합검색()

            If GrdFind.Rows.Count.ToString > 0 Then
                GrdFind.ClearSelection()
                ' The row just above the first deleted one is selected; if deletion started at row
                ' 0, row 0 is selected instead. For example, deleting from row 5 selects row 4.
                If i2 = 0 Then
                    i2 = i2 + 1
                    GrdFind.Rows(i2 - 1).Selected = True
                Else
                    GrdFind.Rows(i2 - 1).Selected = True
                End If

                ' The reselected row is scrolled into view when it sits outside the visible part
                ' of the grid.
                If GrdFind.Rows(i2 - 1).Displayed = False Then
                    GrdFind.FirstDisplayedScrollingRowIndex = i2 - 1
                End If
            End If
            ' The last-search time is saved and the main form's list of today's alarms is reloaded
            ' so it no longer shows the trashed items.
            Save_DateHourUpdate() '검색마지막 일시 저장
            FrmMain.Grd오늘알람조회()
        Catch ex As Exception
            ' Errors from the database or from grid access are shown in a warning box titled with
            ' this form's caption.
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try

    End Sub

End Class
