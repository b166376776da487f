' Restores items listed in the recycle grid by setting f_삭제여부 back to '0' in the table chosen by
' each row's kind column ("일정", "추진", "일메모", "월메모", "주소록", "특기" or "메모관리"), with column 0 giving
' the row id. The one routine collects the selected grid row indexes, asks for confirmation and
' then dispatches each row by kind. With one row selected, a day or month memo conflict is
' reported at once and the routine stops; with several, conflict messages are gathered into one
' string and shown after the loop. Schedule rows may first rename the link string shared by their
' group, and a memo whose folder is gone is moved into a folder titled '휴지통복원메모', created on
' demand. Afterwards it calls GrdRecycle조회, selects the row just above the first previously
' selected one, runs the update and alarm routines and refreshes the total label, while bln삭제중 and
' GrdSelectChangeStop are raised during the work and reset in Finally.
Partial Public Class FrmRecycle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; ids passed through Str() below do not go through it.
    ''' </summary>
    Private Shared Function Sql문자(ByVal 값 As String) As String
        Return Replace(값, "'", "''")
    End Function

#Region "복원:Sub 복원()"
    ''' <summary>
    ''' Takes no arguments: the rows to restore are the current selection of GrdRecycle, and every
    ''' restore is an UPDATE or INSERT sent straight through db with no transaction around them.
    ''' </summary>
    Sub sub복원()

        ' b임시선택 receives the grid indexes of the selected rows in ascending order; Pos1 is the
        ' next slot to fill and Pos2 the last selected row found.
        Dim i As Int32, Pos1 As Int16, b임시선택(1) As Int32
        Dim 선택행수 As Integer, Str복원ID As String, Str연결문자 As String, Str년월일 As String
        Dim r임시 As OleDb.OleDbDataReader, r결과 As OleDb.OleDbDataReader
        Dim 첫행 As Integer, 끝행 As Integer
        Dim cnt As Int32, Sel_cnt As Integer, Pos2 As Int16
        Dim Sql문장 As String
        Dim 메모철코드 As String = ""
        Dim 메모철번호 As String = ""
        Dim 결과문자열 As String = ""
        Dim Str날짜 As String
        Dim 전체건수 As Integer

        Try

            ' An empty grid ends the routine here; because the Exit Sub is inside Try, Finally
            ' still resets both flags.
            cnt = GrdRecycle.Rows.Count
            If cnt.ToString = 0 Then
                Exit Sub
            End If

            ' Stays true for the whole restore and is set back to False in Finally, including on
            ' every early Exit Sub below.
            GrdSelectChangeStop = True

            결과문자열 = ""

            bln삭제중 = True  '선택한 생성성향 삭제관련하여 사용

            선택행수 = GrdRecycle.Rows.GetRowCount(DataGridViewElementStates.Selected)

            첫행 = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)

            끝행 = GrdRecycle.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' With nothing selected the count is 0, GetFirstRow gives -1, the array becomes empty
            ' and the loop below runs zero times, so the routine later leaves through the last
            ' Else.
            ReDim b임시선택(선택행수 - 1)
            Pos1 = 0
            Pos2 = -1
            ' i only counts the iterations: GetNextRow from -1 finds the first selected row and
            ' each later call the next one after Pos2, e.g. rows 2, 5 and 7 selected fill slots 0,
            ' 1 and 2 with 2, 5 and 7 even though they are not contiguous.
            For i = 첫행 To 첫행 + 선택행수 - 1
                If Pos1 = -1 Then
                    Exit For
                End If
                ' The Int16 conversion raises an overflow for a row index above 32767, which ends
                ' up in the Catch message box.
                Pos2 = CType(GrdRecycle.Rows.GetNextRow(Pos2, DataGridViewElementStates.Selected), Int16)
                b임시선택(Pos1) = Pos2
                Pos1 = CType(Pos1 + 1, Int16)
            Next

            ' The single-row path reads the row through 첫행 and GetFirstRow rather than the
            ' collected array; both give the same index here.
            If 선택행수 = 1 Then

                If MsgBox("선택한 항목을 복원합니다." & vbCrLf & vbCrLf & _
                          "복원하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "복원") = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' Column 0 holds the item id that each UPDATE matches against str(f_id).
                Str복원ID = Trim(GrdRecycle.Item(0, 첫행).Value)

                ' The kind text in column sht항목종류칼럼위치 picks the table; a kind matching none of the
                ' branches restores nothing and still continues to the refresh steps.
                If Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then

                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    ' VB's Str adds a leading space for a non-negative number, so an id "15"
                    ' becomes " 15", the padded form the query compares with str(f_id).
                    r임시 = db.ExecuteReader("Select f_id, f_년월일, f_연결문자 from T_Task where str(f_id) = '" & Str(Str복원ID) & "'")
                    If r임시.Read Then
                        ' A blank link string means the schedule belongs to no group, so only its
                        ' own flag is cleared.
                        If Trim(r임시("f_연결문자")) <> "" Then
                            Str연결문자 = Trim(r임시("f_연결문자"))
                            Str년월일 = Trim(r임시("f_년월일"))
                            r임시.Close()

                            ' Looks for any still-live schedule carrying the same link string;
                            ' only then can the group's link string need renaming.
                            r임시 = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & Sql문자(Str연결문자) & "' and f_삭제여부 = '0'")

                            If r임시.Read Then

                                ' Latest f_년월일 among the live members of the group, compared
                                ' numerically next.
                                Str날짜 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & Sql문자(Str연결문자) & "' and f_삭제여부 = '0'")

                                ' Val turns both yyyymmdd strings into numbers, so the rename
                                ' happens only when the restored row is dated strictly later than
                                ' every live member; an equal or earlier date just clears the
                                ' flag.
                                If Val(Str년월일) > Val(Str날짜) Then

                                    ' Keeps the first 20 characters of the old link string and
                                    ' appends the restored row's 8-character date, e.g.
                                    ' "ABCDEFGHIJKLMNOPQRST0000" with "11110203" gives
                                    ' "ABCDEFGHIJKLMNOPQRST11110203".
                                    Dim Str연결 = Mid(Str연결문자, 1, 20) & Mid(Str년월일, 1, 4) & Mid(Str년월일, 5, 2) & Mid(Str년월일, 7, 2)

                                    ' Renames every row with the old link string, deleted or live,
                                    ' so the restored row and the rest of its group keep sharing
                                    ' one value.
                                    Sql문장 = "Update T_Task set f_연결문자 = '" & Sql문자(Str연결) & "'" & "where f_연결문자 = '" & Sql문자(Str연결문자) & "'"
                                    db.ExecuteNonQuery(Sql문장)

                                    Sql문장 = "Update T_Task set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                    db.ExecuteNonQuery(Sql문장)

                                Else

                                    Sql문장 = "Update T_Task set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                    db.ExecuteNonQuery(Sql문장)

                                End If

                            Else

                                ' No live member is left in the group, so the link string stays as
                                ' it was.
                                Sql문장 = "Update T_Task set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                db.ExecuteNonQuery(Sql문장)

                            End If

                            r임시.Close()
                        Else

                            Sql문장 = "Update T_Task set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                            db.ExecuteNonQuery(Sql문장)

                        End If

                    End If
                    r임시.Close()

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then

                    ' To-do rows are restored with no conflict check.
                    Sql문장 = "Update T_Todotask set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                    db.ExecuteNonQuery(Sql문장)

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일메모" Then

                    ' Characters 1-4, 6-7 and 9-10 of the grid date are joined, so any text laid
                    ' out like "1111-02-03" becomes "11110203", the form stored in f_년월일.
                    Str날짜 = Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 1, 4)) & _
                              Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 6, 2)) & _
                              Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 9, 2))

                    ' At most one live day memo per date is allowed, so a live memo on that date
                    ' blocks the restore.
                    r임시 = db.ExecuteReader("Select f_id from T_Daymemo where f_년월일 = '" & Sql문자(Str날짜) & "' and f_삭제여부 = '0'")

                    If r임시.Read Then     '동일한 일자에 이미 일 메모가 저장되었을 경우

                        r임시.Close()

                        ' The single-row path stops here, skipping the grid refresh and later
                        ' steps; Finally still resets the flags.
                        MsgBox("동일한 일자에 이미 일 메모가 저장되어 있어 복원할 수 없습니다.")

                        Exit Sub

                    Else

                        r임시.Close()

                        Sql문장 = "Update T_Daymemo set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                        db.ExecuteNonQuery(Sql문장)

                    End If

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "월메모" Then

                    ' Only the year and month (characters 1-4 and 6-7) are kept, giving the yyyymm
                    ' key stored in f_년월.
                    Str날짜 = Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 1, 4)) & _
                              Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 6, 2))
                    ' Same rule as day memos: a live month memo for that month blocks the restore.
                    r임시 = db.ExecuteReader("Select f_id from T_Monthmemo where f_년월 = '" & Sql문자(Str날짜) & "' and f_삭제여부 = '0'")
                    If r임시.Read Then     '동일한 월에 새로저장된 메모가  있을 경우
                        r임시.Close()
                        MsgBox("동일한 월에 새로저장된 메모가 있어 복원할 수 없습니다.")
                        Exit Sub
                    Else

                        r임시.Close()

                        Sql문장 = "Update T_Monthmemo set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                        db.ExecuteNonQuery(Sql문장)

                    End If

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "주소록" Then

                    ' Address book rows, and holiday rows in the next branch, are restored with no
                    ' conflict check.
                    Sql문장 = "Update T_Juso set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                    db.ExecuteNonQuery(Sql문장)

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "특기" Then

                    Sql문장 = "Update T_Holiday set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                    db.ExecuteNonQuery(Sql문장)

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "메모관리" Then

                    ' Reads the memo's folder code so the folder's existence can be checked before
                    ' the restore.
                    r임시 = db.ExecuteReader("Select f_id,f_메모철코드 from T_Memo where str(f_id) = '" & Str(Str복원ID) & "'")

                    If r임시.Read Then

                        ' Checks whether a T_MemoChul row with that code still exists; the query
                        ' does not filter on f_삭제여부, so a folder that is itself deleted still
                        ' counts as present.
                        r결과 = db.ExecuteReader("Select f_id from T_MemoChul where f_메모철코드 = '" & Sql문자(Convert.ToString(r임시("f_메모철코드"))) & "'")

                        If r결과.Read Then      '현재 복원하려는 메모철이 원래의  메모철에 있는 경우

                            Sql문장 = "Update T_Memo set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                            db.ExecuteNonQuery(Sql문장)

                            r결과.Close()

                        Else    '현재 복원하려는 메모철이 원래의  메모철에 없는 경우

                            r결과.Close()

                            ' The fallback folder is found by its title alone, and the first row
                            ' returned is used.
                            r결과 = db.ExecuteReader("Select f_id, f_메모철코드 from T_MemoChul where f_메모철제목 = '휴지통복원메모'")  '휴지통복원메모가 있는지 확인

                            If r결과.Read = False Then  '휴지통에서 자동생성되는 복원메모철이 없으면 생성

                                r결과.Close()

                                ' The new folder code is the stored counter plus one with an "M"
                                ' prefix, e.g. counter "41" gives Str(42) = " 42", trimmed to
                                ' "42", so code "M42"; with no T_JusoOption row the code and
                                ' number keep their earlier values.
                                r결과 = db.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")

                                If r결과.Read Then
                                    메모철번호 = Trim(Str(Val(r결과("f_메모코드증가번호")) + 1))
                                    메모철코드 = "M" & 메모철번호
                                End If
                                r결과.Close()

                                ' The new folder is created at the top level (parent '0') with
                                ' empty content and not deleted.
                                Sql문장 = "insert into T_MemoChul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용,f_삭제여부)" & _
                                        "values ('" & Sql문자(메모철코드) & "','휴지통복원메모','0','" & "','0')"

                                db.ExecuteNonQuery(Sql문장)

                                ' Writes the incremented counter back so the next generated code
                                ' does not reuse it; the UPDATE has no WHERE, so every
                                ' T_JusoOption row gets the value.
                                Sql문장 = "Update T_JusoOption set f_메모코드증가번호 = '" & 메모철번호 & "'"

                                db.ExecuteNonQuery(Sql문장)

                            Else

                                메모철코드 = Trim(r결과("f_메모철코드"))

                                r결과.Close()

                            End If
                            ' Restores the memo and moves it into the fallback folder in one
                            ' statement.
                            Sql문장 = "Update T_Memo set f_삭제여부 = '0',f_메모철코드 = '" & Sql문자(메모철코드) & "'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                            db.ExecuteNonQuery(Sql문장)
                        End If

                        r결과.Close()

                    End If
                    r임시.Close()

                End If

            Else

                ' Several rows: each is handled by kind in turn, and conflicts are collected
                ' rather than ending the routine.
                If 선택행수 > 1 Then

                    첫행 = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    끝행 = GrdRecycle.Rows.GetLastRow(DataGridViewElementStates.Selected)

                    ReDim b임시선택(선택행수 - 1)
                    Pos1 = 0
                    Pos2 = -1
                    For i = 첫행 To 첫행 + 선택행수 - 1
                        If Pos1 = -1 Then
                            Exit For
                        End If
                        Pos2 = CType(GrdRecycle.Rows.GetNextRow(Pos2, DataGridViewElementStates.Selected), Int16)
                        b임시선택(Pos1) = Pos2
                        Pos1 = CType(Pos1 + 1, Int16)
                    Next

                    ' One confirmation covers all selected rows; declining leaves everything
                    ' unchanged.
                    If MsgBox("선택하신  " & 선택행수 & "개의 항목을 복원합니다." & vbCrLf & vbCrLf &
                                   "복원하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "복원") = MsgBoxResult.Yes Then

                        If Db_Open_Plag = False Then
                            DbOpen()
                        End If

                        ' Rows are processed in ascending grid order, and each restore is
                        ' committed before the next row is read.
                        For Sel_cnt = 0 To 선택행수 - 1

                            Str복원ID = Trim(GrdRecycle.Item(0, b임시선택(Sel_cnt)).Value)

                            If Trim(GrdRecycle.Item(sht항목종류칼럼위치, b임시선택(Sel_cnt)).Value) = "일정" Then

                                r임시 = db.ExecuteReader("Select f_id, f_년월일, f_연결문자 from T_Task where str(f_id) = '" & Str(Str복원ID) & "'")
                                If r임시.Read Then
                                    If Trim(r임시("f_연결문자")) <> "" Then
                                        Str연결문자 = Trim(r임시("f_연결문자"))
                                        Str년월일 = Trim(r임시("f_년월일"))
                                        r임시.Close()

                                        r임시 = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & Sql문자(Str연결문자) & "' and f_삭제여부 = '0'")

                                        If r임시.Read Then

                                            ' Rows restored earlier in this loop already count as
                                            ' live, so two members of one group restored together
                                            ' are compared with each other, and after a rename the
                                            ' next member's fresh read already sees the new link
                                            ' string.
                                            Str날짜 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & Sql문자(Str연결문자) & "' and f_삭제여부 = '0'")

                                            If Val(Str년월일) > Val(Str날짜) Then

                                                Dim Str연결 = Mid(Str연결문자, 1, 20) & Mid(Str년월일, 1, 4) & Mid(Str년월일, 5, 2) & Mid(Str년월일, 7, 2)

                                                Sql문장 = "Update T_Task set f_연결문자 = '" & Sql문자(Str연결) & "'" & "where f_연결문자 = '" & Sql문자(Str연결문자) & "'"
                                                db.ExecuteNonQuery(Sql문장)

                                                Sql문장 = "Update T_Task set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                                db.ExecuteNonQuery(Sql문장)

                                            Else

                                                Sql문장 = "Update T_Task set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                                db.ExecuteNonQuery(Sql문장)

                                            End If

                                        Else
                                            Sql문장 = "Update T_Task set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                            db.ExecuteNonQuery(Sql문장)
                                        End If

                                        r임시.Close()
                                    Else
                                        Sql문장 = "Update T_Task set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                        db.ExecuteNonQuery(Sql문장)
                                    End If

                                End If
                                r임시.Close()

                            ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, b임시선택(Sel_cnt)).Value) = "추진" Then

                                Sql문장 = "Update T_Todotask set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                db.ExecuteNonQuery(Sql문장)

                            ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, b임시선택(Sel_cnt)).Value) = "일메모" Then

                                Str날짜 = Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, b임시선택(Sel_cnt)).Value, 1, 4)) & _
                                    Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, b임시선택(Sel_cnt)).Value, 6, 2)) & _
                                    Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, b임시선택(Sel_cnt)).Value, 9, 2))

                                r임시 = db.ExecuteReader("Select f_id from T_Daymemo where f_년월일 = '" & Sql문자(Str날짜) & "' and f_삭제여부 = '0'")

                                ' If two deleted day memos for one date are both selected, the
                                ' first is restored and the second is then refused here, because
                                ' the first is already live.
                                If r임시.Read Then     '동일한 일자에 이미 일 메모가 저장되었을 경우

                                    r임시.Close()

                                    결과문자열 = 결과문자열 & Mid(Str날짜, 1, 4) & "년 " & Mid(Str날짜, 5, 2) & "월 " & Mid(Str날짜, 7, 2) & "일에 일메모가 이미 새롭게 저장되어 있어 복원할 수 없습니다." & vbCrLf

                                Else

                                    r임시.Close()

                                    Sql문장 = "Update T_Daymemo set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                    db.ExecuteNonQuery(Sql문장)

                                End If
                            ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, b임시선택(Sel_cnt)).Value) = "월메모" Then

                                Str날짜 = Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, b임시선택(Sel_cnt)).Value, 1, 4)) & _
                                    Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, b임시선택(Sel_cnt)).Value, 6, 2))
                                r임시 = db.ExecuteReader("Select f_id from T_Monthmemo where f_년월 = '" & Sql문자(Str날짜) & "' and f_삭제여부 = '0'")
                                If r임시.Read Then     '동일한 월에 새로저장된 메모가  있을 경우
                                    ' Adds a line such as "1111년 02월에 ..." and moves on to the
                                    ' next selected row.
                                    r임시.Close()
                                    결과문자열 = 결과문자열 & Mid(Str날짜, 1, 4) & "년 " & Mid(Str날짜, 5, 2) & "월에 월메모가 이미 새롭게 저장되어 있어 복원할 수 없습니다." & vbCrLf
                                Else

                                    r임시.Close()

                                    Sql문장 = "Update T_Monthmemo set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                    db.ExecuteNonQuery(Sql문장)

                                End If

                            ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, b임시선택(Sel_cnt)).Value) = "주소록" Then

                                Sql문장 = "Update T_Juso set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                db.ExecuteNonQuery(Sql문장)

                            ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, b임시선택(Sel_cnt)).Value) = "특기" Then

                                Sql문장 = "Update T_Holiday set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                db.ExecuteNonQuery(Sql문장)

                            ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, b임시선택(Sel_cnt)).Value) = "메모관리" Then

                                r임시 = db.ExecuteReader("Select f_id,f_메모철코드 from T_Memo where str(f_id) = '" & Str(Str복원ID) & "'")

                                If r임시.Read Then

                                    r결과 = db.ExecuteReader("Select f_id from T_MemoChul where f_메모철코드 = '" & Sql문자(Convert.ToString(r임시("f_메모철코드"))) & "'")

                                    If r결과.Read() Then
                                        Sql문장 = "Update T_Memo set f_삭제여부 = '0'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                        db.ExecuteNonQuery(Sql문장)
                                    Else    '현재 복원하려는 메모철이 원래의  메모철에 없는 경우

                                        r결과.Close()

                                        r결과 = db.ExecuteReader("Select f_id, f_메모철코드 from T_MemoChul where f_메모철제목 = '휴지통복원메모'")  '휴지통복원메모가 있는지 확인

                                        ' Once the fallback folder exists, later memo rows in the
                                        ' same loop find it by title, so at most one is created
                                        ' per restore.
                                        If r결과.Read = False Then  '휴지통에서 자동생성되는 복원메모철이 없으면 생성

                                            r결과.Close()

                                            r결과 = db.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")

                                            If r결과.Read Then
                                                메모철번호 = Trim(Str(Val(r결과("f_메모코드증가번호")) + 1))
                                                메모철코드 = "M" & 메모철번호
                                            End If

                                            r결과.Close()

                                            Sql문장 = "insert into T_MemoChul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용,f_삭제여부)" & _
                                                    "values ('" & Sql문자(메모철코드) & "','휴지통복원메모','0','" & "','0')"

                                            db.ExecuteNonQuery(Sql문장)

                                            Sql문장 = "Update T_JusoOption set f_메모코드증가번호 = '" & 메모철번호 & "'"

                                            db.ExecuteNonQuery(Sql문장)

                                        Else

                                            메모철코드 = Trim(r결과("f_메모철코드"))

                                            r결과.Close()

                                        End If

                                        Sql문장 = "Update T_Memo set f_삭제여부 = '0',f_메모철코드 = '" & Sql문자(메모철코드) & "'" & "where str(f_id) = '" & Str(Str복원ID) & "'"
                                        db.ExecuteNonQuery(Sql문장)

                                    End If
                                    r결과.Close()
                                End If
                                r임시.Close()

                            End If

                        Next

                    Else
                        ' Choosing No leaves the routine without touching the database.
                        Exit Sub
                    End If

                Else
                    ' Reached only with zero selected rows.
                    Exit Sub
                End If

            End If

            ' Only the multi-row path adds text here, so a single-row restore never shows this
            ' box.
            If 결과문자열 <> "" Then
                MsgBox(결과문자열)
            End If

            ' Row indexes used after this call refer to the grid as GrdRecycle조회 leaves it, not to
            ' the rows that were just restored.
            GrdRecycle조회()

            If GrdRecycle.Rows.Count.ToString > 0 Then
                ' The flag is true only while the selection is cleared and is already false when
                ' the new row is selected.
                GrdSelectChangeStop = True
                GrdRecycle.ClearSelection()
                GrdSelectChangeStop = False

                ' Selects the row just above the first restored index, e.g. rows 5 to 7 restored
                ' leads to row 4; a first index of 0 selects row 0.
                If 첫행 = 0 Then
                    첫행 = 첫행 + 1
                End If

                GrdRecycle.Rows(첫행 - 1).Selected = True   '행선택

                ' Scrolls the grid only when the newly selected row is off screen.
                If GrdRecycle.Rows(첫행 - 1).Displayed = False Then
                    GrdRecycle.FirstDisplayedScrollingRowIndex = 첫행 - 1
                End If

            End If

            ' Runs after every confirmed restore, even when some day or month memos were refused.
            Save_DateHourUpdate()       '최신업데이트시간 저장용

            FrmMain.Grd오늘알람조회()

            전체건수 = TotGunsu조회()

            ' The label shows the count returned by TotGunsu조회, not the grid's row count.
            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & 전체건수

        Catch ex As Exception
            ' Any error is only reported; statements already executed before it stay applied
            ' because no transaction wraps them.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally

            ' Both flags are reset here on every exit path, early Exit Sub and exceptions
            ' included.
            bln삭제중 = False
            GrdSelectChangeStop = False

        End Try

    End Sub
#End Region

End Class
