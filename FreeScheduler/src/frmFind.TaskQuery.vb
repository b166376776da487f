Imports System.Data.OleDb

Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds to GrdFind the schedule entries that match the window's filters; the grid is not
    ''' cleared here. With Mnu반복일정한건 unchecked every matching row is listed; when it is checked,
    ''' each series appears once. Rows whose f_삭제여부 is not '0' never appear.
    ''' </summary>
    Private Sub Grid일정조회()

        ' The three readers are declared before Try so the Catch block can see them and close
        ' whichever is still open. ff carries the main query. ff2 serves first the category-name
        ' lookup and later each participant's address-book lookup. juso serves each per-row
        ' lookup. Every lookup reader is closed before its variable is used again, so at most one
        ' query per variable is open at a time.
        Dim ff, ff2, juso As OleDbDataReader
        ' Everything from opening the connection to adding the last grid row runs inside this Try.
        ' A failure at any step jumps straight to the single Catch at the end, and the remaining
        ' rows are not read.
        Try
            ' strFirst and strLast hold the date bounds as yyyymmdd text. Each branch that needs
            ' them fills them just before it builds its query, so no value is carried over from an
            ' earlier search.
            Dim strFirst, strLast As String
            ' The display strings are declared once for the whole call and reused for every row.
            ' Most of them are reassigned for each row before use, so one row's text does not
            ' carry into the next.
            Dim 하루종일여부 = ""
            Dim 알람 = ""
            Dim 사전예보 = ""
            Dim 인명1 = ""
            Dim 완료 = ""
            Dim cate = ""
            ' 연결문자저장 is read only by the one-per-series loop. It is set to the empty string below,
            ' before any query runs, so each call starts with no series remembered and the first
            ' keyed row always counts as a new series.
            Dim 보조주제, 연결문자저장 As String
            Dim fil, 완료일정 As String
            Dim 요일 As String
            Dim cateName = ""
            Dim fil2 = ""
            Dim 추가연결 As String
            Dim 종료시간표시 As String
            Dim 완료글자색 As String

            연결문자저장 = ""

            ' Single quotes are doubled because the words are pasted inside '...' literals in the
            ' SQL text, so "it's" becomes "it''s". An empty word gives like '%%', which matches
            ' any row whose content is not null.
            Dim 검색어1 As String = Replace(strFind1, "'", "''")
            Dim 검색어2 As String = Replace(strFind2, "'", "''")
            Dim 검색어3 As String = Replace(strFind3, "'", "''")

            ' Opens the shared connection only when Db_Open_Plag says it is closed.
            If Db_Open_Plag = False Then
                DbOpen()
            End If


            ' Both branches build the same twelve query variants. They differ only in sorting by
            ' f_연결문자 first and in the one-per-series check in the loop. Change a filter in one
            ' branch and the matching query in the other must change with it.
            If Mnu반복일정한건.Checked = False Then
                ' Index 0 of the category list adds no category condition. Any other index filters
                ' on the category code looked up by name.
                If cmb일정카테고리.SelectedIndex = 0 Then
                    ' Filter order: completed, then not completed, then keywords only, else
                    ' keywords within the date range. Only the last two use the keywords. f_완료 =
                    ' '0' marks an open entry, and any other value counts as completed.
                    If rbtn완료검색.Checked = True Then
                        ' chk이전까지 replaces the range with an upper bound only: everything up to
                        ' and including the date in dtp이전까지.
                        If chk이전까지.Checked = True Then
                            ' Dates become eight-character yyyymmdd text, e.g. 5 March 2024 gives
                            ' "20240305". The zero padding from Format keeps text order equal to
                            ' date order in the f_년월일 comparisons. Without it, 1 October
                            ' ("2024101") would sort before 5 March ("202435").
                            strLast = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ' The keyword boxes are ignored here. The query returns completed
                            ' entries dated on or before strLast, across all categories. Its sort
                            ' makes the grid fill in date order, then time order within a day.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & strLast & "' and f_완료 <> '0' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ' Both bounds are inclusive. If dtpFindFirst is set later than
                            ' dtpFindLast, no f_년월일 can meet both conditions, so the reader is
                            ' empty and no row is added.
                            strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            ' Only the scheduled date f_년월일 is bounded. A completed entry inside
                            ' the range is listed whatever date it was completed on.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_완료 <> '0' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    ElseIf rbtn미완료검색.Checked = True Then
                        If chk이전까지.Checked = True Then
                            strLast = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ' Lists open entries up to strLast. Rows whose f_완료 holds anything
                            ' other than '0', including a completion date, are left out.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & strLast & "' and f_완료 = '0' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            ' Lists open entries inside the inclusive range, again without any
                            ' keyword condition.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_완료 = '0' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    ElseIf chk전체검색.Checked = True Then
                        ' strFind3 is tested first, so a third word counts even when the second is
                        ' empty. The empty second word then adds a like '%%' condition. chk전체검색
                        ' drops the date condition entirely.
                        If strFind3 <> "" Then
                            ' Each word must occur somewhere in f_일정내용, in any order, and each
                            ' like test is separate, so the words may overlap. For example,
                            ' content "team meeting" matches both "meet" and "ting".
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_일정내용 like '%" & 검색어3 & "%' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        ElseIf strFind2 <> "" Then
                            ' strFind3 is empty here, so 검색어3 is never used, and both remaining
                            ' words must appear.
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    Else
                        ' The range is built once, before the choice by word count. The three
                        ' queries below all combine the same inclusive bounds with the keyword
                        ' conditions.
                        strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                        strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                        If strFind3 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_일정내용 like '%" & 검색어3 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        ElseIf strFind2 <> "" Then
                            ' With a second word but no third, both words must appear and the date
                            ' bounds still apply.
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    End If
                Else
                    ' The same connection check as at the top, made again before the category
                    ' lookup runs.
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    ' The combo shows names while T_Task stores codes, so the name is turned into
                    ' f_코드 first. Quotes in the name are doubled like the search words.
                    ff2 = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb일정카테고리.Text), "'", "''") & "'")
                    ' Only the first row returned is used. If two 일정 categories shared one name,
                    ' which code wins depends on the order in which the database returns them.
                    If ff2.Read Then
                        cateName = ff2.Item("f_코드")
                    Else
                        ' If no category has that name, the code "i0" is used, and the queries
                        ' return only rows carrying that code.
                        cateName = "i0"
                    End If
                    ' The lookup reader is closed before the main query is opened into ff.
                    ff2.Close()

                    ' The queries from here mirror the no-category ones above. Each adds f_카테고리 =
                    ' cateName, so the category narrows every other filter.
                    If rbtn완료검색.Checked = True Then
                        If chk이전까지.Checked = True Then
                            strLast = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & strLast & "' and f_완료 <> '0' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            ' Lists completed entries in the chosen category and the inclusive
                            ' date range.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_완료 <> '0' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    ElseIf rbtn미완료검색.Checked = True Then
                        If chk이전까지.Checked = True Then
                            strLast = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & strLast & "' and f_완료 = '0' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            ' Lists open entries in the chosen category and the inclusive date
                            ' range.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_완료 = '0' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    ElseIf chk전체검색.Checked = True Then
                        If strFind3 <> "" Then
                            ' Keywords and category both apply here, with no date condition at
                            ' all.
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_일정내용 like '%" & 검색어3 & "%' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        ElseIf strFind2 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ' One word plus the category, with no dates. With strFind1 empty, this
                            ' lists the undeleted entries of that category that have content.
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    Else
                        ' Same inclusive bounds as in the no-category branch, combined below with
                        ' the keywords and the category code.
                        strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                        strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                        If strFind3 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_일정내용 like '%" & 검색어3 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        ElseIf strFind2 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    End If
                End If

                ' In this mode every row returned becomes one grid row, in the query's
                ' date-then-time order. If no row matches, the loop body never runs and the grid
                ' is left exactly as it was before the call.
                Do While ff.Read
                    ' All-day entries ("1") show no time.
                    If Trim(ff.Item("f_하루종일")) = "1" Then
                        하루종일여부 = ""
                    Else
                        ' f_시분초 starts with a two-digit hour and two-digit minutes, shown on a
                        ' 12-hour clock. "1430" gives "오후2:30", "0005" gives "오전12:05", "1200"
                        ' gives "오후12:00", "0930" gives "오전9:30". Minutes keep their leading zero;
                        ' the hour loses it through Val.
                        Select Case Val(Mid(ff.Item("f_시분초"), 1, 2))
                            ' Hours 1 to 11 are morning. Val drops the leading zero, so "0930"
                            ' shows hour 9 while its minutes "30" are kept as text.
                            Case 1 To 11
                                하루종일여부 = "오전" & Val(Mid(ff.Item("f_시분초"), 1, 2)) & ":" & Mid(ff.Item("f_시분초"), 3, 2)
                            ' Hour 12 is noon and stays 12 with 오후, rather than being reduced by
                            ' twelve to 0.
                            Case 12
                                하루종일여부 = "오후12:" & Mid(ff.Item("f_시분초"), 3, 2)
                            ' Afternoon hours lose twelve: "2315" gives "오후11:15". An hour outside
                            ' 0 to 23 matches no case, and 하루종일여부 keeps the text it held for the
                            ' previous row. Text that does not begin with digits gives Val 0,
                            ' which the next case handles.
                            Case 13 To 23
                                하루종일여부 = "오후" & Val(Mid(ff.Item("f_시분초"), 1, 2)) - 12 & ":" & Mid(ff.Item("f_시분초"), 3, 2)
                            ' Hour 0 is written as 12 in the morning, so "0045" gives "오전12:45".
                            Case 0
                                하루종일여부 = "오전12:" & Mid(ff.Item("f_시분초"), 3, 2)
                        End Select
                        ' The end time in f_종료시간 goes through the same four cases into 종료시간표시. The
                        ' same rules and edge cases apply to it.
                        Select Case Val(Mid(ff.Item("f_종료시간"), 1, 2))
                            Case 1 To 11
                                종료시간표시 = "오전" & Val(Mid(ff.Item("f_종료시간"), 1, 2)) & ":" & Mid(ff.Item("f_종료시간"), 3, 2)
                            Case 12
                                종료시간표시 = "오후12:" & Mid(ff.Item("f_종료시간"), 3, 2)
                            Case 13 To 23
                                종료시간표시 = "오후" & Val(Mid(ff.Item("f_종료시간"), 1, 2)) - 12 & ":" & Mid(ff.Item("f_종료시간"), 3, 2)
                            Case 0
                                종료시간표시 = "오전12:" & Mid(ff.Item("f_종료시간"), 3, 2)
                        End Select
                    End If
                    완료일정 = Mid(ff.Item("f_년월일"), 1, 4) & "." & Mid(ff.Item("f_년월일"), 5, 2) & "." & Mid(ff.Item("f_년월일"), 7, 2)
                    요일 = Yoil(Val(Mid(완료일정, 1, 4)), Val(Mid(완료일정, 6, 2)), Val(Mid(완료일정, 9, 2)))
                    완료일정 = 완료일정 & "(" & 요일 & ")"
                    ' When blnTotFindDataOneLine is "True", CR and LF each become a space so
                    ' multi-line content fits one grid line; CR LF between two words leaves two
                    ' spaces. In this branch a missing key counts as off.
                    If Trim(ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "")) = "True" Then
                        보조주제 = Replace(ff.Item("f_일정내용"), vbCr, " ")
                        보조주제 = Replace(보조주제, vbLf, " ")
                    Else
                        보조주제 = ff.Item("f_일정내용")
                    End If
                    ' Any value other than "0" counts as advance notice.
                    If Trim(ff.Item("f_이전예고일")) <> "0" Then
                        사전예보 = "Yes"
                    Else
                        사전예보 = ""
                    End If
                    ' Only "1" counts as an alarm set.
                    If Trim(ff.Item("f_알람유무")) = "1" Then
                        알람 = "Yes"
                    Else
                        알람 = ""
                    End If
                    ' For a completion value like "20240305", characters 3 to 8 give "24.03.05".
                    If Trim(ff.Item("f_완료")) <> "0" Then
                        완료 = Mid(ff.Item("f_완료"), 3, 2) & "." & Mid(ff.Item("f_완료"), 5, 2) & "." & Mid(ff.Item("f_완료"), 7, 2)
                        ' T_Option is queried again for each completed row. Only its first
                        ' returned row is read.
                        juso = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                        If juso.Read Then
                            완료글자색 = juso.Item("f_완료시글자색")
                        End If
                        ' Closed before juso is reused for the category-name lookup just below.
                        juso.Close()
                    Else
                        완료 = ""
                    End If
                    ' Turns the category code back into its name for display.
                    juso = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" + ff.Item("f_카테고리") + "'")
                    ' f_카테고리 is placed in the SQL unchanged, so the lookup matches only the exact
                    ' code string stored on the task.
                    If juso.Read Then
                        ' The name shown is whatever T_Categori holds at search time, so renaming
                        ' a category changes how existing entries are listed.
                        cate = juso.Item("f_이름")
                        fil = Trim(juso.Item("f_필터"))
                    Else
                        ' An unknown or missing code leaves the category column blank and does not
                        ' stop the search.
                        cate = ""
                    End If
                    ' Closed before juso is reused for the series check.
                    juso.Close()
                    추가연결 = ""
                    ' Both series fields are reset for every row. A row without a series key
                    ' therefore never takes on another row's 추가연결 text or its "Y" flag.
                    fil2 = ""
                    ' A non-empty f_연결문자 marks a series row. Characters 23 to 28 of it are shown
                    ' as dotted pairs, e.g. "ABCDEF" at those positions gives "AB.CD.EF". A
                    ' shorter key gives shorter or empty parts.
                    If Trim(ff.Item("f_연결문자")) = "" Then

                    Else
                        추가연결 = Mid(ff.Item("f_연결문자"), 23, 2) & "." & Mid(ff.Item("f_연결문자"), 25, 2) & "." & Mid(ff.Item("f_연결문자"), 27, 2)
                        ' Looks for any later, undeleted row of the same series, whatever the
                        ' search filters. If there is none, fil2 becomes "Y" and the last column
                        ' flags the final remaining occurrence. Dates are compared as text, which
                        ' follows date order only because f_년월일 is fixed-width yyyymmdd.
                        juso = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + ff.Item("f_년월일") + "' and f_연결문자 = '" + ff.Item("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                        ' One matching row is enough. The reader is only tested for a first row
                        ' and is never walked further.
                        If juso.Read Then
                            fil2 = ""
                        Else
                            ' Take a series with undeleted rows dated 20240305 and 20240312. The
                            ' 0305 row finds 0312 later and gets "". The 0312 row finds nothing
                            ' later and gets "Y". The test is strictly greater, so another
                            ' occurrence on the same date does not count as later.
                            fil2 = "Y"
                        End If
                        ' Closed before juso is reused for the participant links below.
                        juso.Close()
                    End If
                    인명1 = ""
                    ' Only "1" in f_인명참여여부 starts the participant lookups. Any other value leaves
                    ' the column empty, because 인명1 has just been cleared.
                    If Trim(ff.Item("f_인명참여여부")) = "1" Then
                        ' Participants are linked through T_TaskJuso by task id. Both sides pass
                        ' through Str, so the id is compared as text in the same form.
                        juso = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(ff.Item("f_id")) & "' and f_구분 = '" & "일정" & "'")
                        ' Each link row adds one name, in the order the database returns the
                        ' links. A contact linked twice to the same task is listed twice.
                        Do While juso.Read
                            ' A participant who is still in the address book, undeleted and in a
                            ' group that exists as an address-book category, shows f_성명. Otherwise
                            ' the name stored on the link row is used, so removed contacts still
                            ' appear.
                            ff2 = db.ExecuteReader3("select a.f_id, a.f_성명, b.f_이름 from T_Juso a, T_Categori b where str(a.f_id) = '" & Str(juso.Item("f_주소록코드")) & "' and a.f_삭제여부 = '0'" & " and b.f_소속 = '" & "주소록" & "' and b.f_코드 =  a.f_그룹")
                            ' The join also needs the contact's f_그룹 to match a 주소록 category code.
                            ' A contact whose group has no such category falls back to the name
                            ' stored on the link, even though the contact itself still exists.
                            If ff2.Read Then
                                인명1 = 인명1 & ff2.Item("f_성명") & ", "
                            Else
                                인명1 = 인명1 & juso.Item("f_이름") & ", "
                            End If
                            ' ff2 is closed inside the loop so the next link row can open a fresh
                            ' lookup, while juso stays open for the whole loop.
                            ff2.Close()
                        Loop
                        ' The link reader is closed only after every participant has been read.
                        juso.Close()
                        ' Drops the trailing ", " left by the loop. "A, B, " (length 6) has its
                        ' comma at position 5 and becomes "A, B".
                        If 인명1 <> "" AndAlso Mid(인명1, 인명1.Length - 1, 1) = "," Then
                            인명1 = Mid(인명1, 1, 인명1.Length - 2)
                        End If
                    End If
                    ' Values are filled into the grid columns in array order. The key column is
                    ' "1_" plus yyyymmdd plus f_시분초, e.g. "1_202403051430", which orders as text
                    ' by date and time.
                    GrdFind.Rows.Add({ff.Item("f_id"), "일정", 완료일정, 하루종일여부, cate, 보조주제, 알람, 사전예보, 완료, 추가연결, 인명1, "1_" & ff.Item("f_년월일") & ff.Item("f_시분초"), fil2})
                    ' Only rows with a completion value are given the fixed background colour
                    ' built by FromArgb. Other rows keep the grid's default style.
                    If 완료 <> "" Then
                        GrdFind.Rows.Item(GrdFind.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CInt("-2039584"))
                    End If
                Loop
                ' The main reader is closed only after the loop. If a row throws first, the Catch
                ' closes it instead.
                ff.Close()
            Else
                ' With one row per series, every query sorts by f_연결문자 first, so all rows of a
                ' series arrive together, ordered by date then time. The series check in the loop
                ' depends on this order. If rows were sorted by date alone, different series would
                ' interleave and one series could appear more than once.
                If cmb일정카테고리.SelectedIndex = 0 Then
                    ' The filter tree below repeats the one in the other branch condition for
                    ' condition. Only the order by clause changes.
                    If rbtn완료검색.Checked = True Then
                        If chk이전까지.Checked = True Then
                            strLast = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ' Because f_연결문자 leads the sort, the grid no longer fills in plain
                            ' date order. Rows are grouped by key first, and entries without a key
                            ' are still listed one by one by the loop.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & strLast & "' and f_완료 <> '0' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            ' Completed entries in the inclusive range, grouped by series key,
                            ' then by date and time.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_완료 <> '0' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If
                    ElseIf rbtn미완료검색.Checked = True Then
                        If chk이전까지.Checked = True Then
                            strLast = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & strLast & "' and f_완료 = '0' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            ' Open entries in the inclusive range, grouped by series key.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_완료 = '0' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If
                    ElseIf chk전체검색.Checked = True Then
                        If strFind3 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_일정내용 like '%" & 검색어3 & "%' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        ElseIf strFind2 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            ' A single-word search across all dates, grouped by series key.
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If
                    Else
                        ' Same inclusive bounds as before, used with the keywords in the three
                        ' queries below.
                        strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                        strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                        If strFind3 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_일정내용 like '%" & 검색어3 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        ElseIf strFind2 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If
                    End If
                Else
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    ' The same name-to-code lookup as in the other branch, with the same quote
                    ' doubling and the same fallback code.
                    ff2 = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb일정카테고리.Text), "'", "''") & "'")
                    If ff2.Read Then
                        cateName = ff2.Item("f_코드")
                    Else
                        ' If no category has that name, only rows carrying the code "i0" can
                        ' match, as in the other branch.
                        cateName = "i0"
                    End If
                    ' Closed before the main query is opened into ff.
                    ff2.Close()

                    If rbtn완료검색.Checked = True Then
                        If chk이전까지.Checked = True Then
                            strLast = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ' Completed entries of the chosen category up to strLast, grouped by
                            ' series key.
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & strLast & "' and f_완료 <> '0' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_완료 <> '0' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If
                    ElseIf rbtn미완료검색.Checked = True Then
                        If chk이전까지.Checked = True Then
                            strLast = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & strLast & "' and f_완료 = '0' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            ff = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_완료 = '0' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If
                    ElseIf chk전체검색.Checked = True Then
                        If strFind3 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_일정내용 like '%" & 검색어3 & "%' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        ElseIf strFind2 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            ' One word plus the category, with no date condition, grouped by
                            ' series key.
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If
                    Else
                        strFirst = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                        strLast = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                        If strFind3 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_일정내용 like '%" & 검색어3 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        ElseIf strFind2 <> "" Then
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_일정내용 like '%" & 검색어2 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            ff = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & 검색어1 & "%' and f_년월일 >= '" & strFirst & "' and f_년월일 <= '" & strLast & "' and f_카테고리 = '" & cateName & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If
                    End If
                End If

                ' Rows without a series key are always listed. Rows with a key go through the
                ' one-per-series test in the Else part.
                Do While ff.Read
                    ' Because of Trim, a key made only of spaces counts as empty, and each such
                    ' row is listed like an ordinary entry.
                    If Trim(ff.Item("f_연결문자")) = "" Then
                        ' From here to the grid row, this block builds the row exactly as the
                        ' other branch does for each entry.
                        If Trim(ff.Item("f_하루종일")) = "1" Then
                            하루종일여부 = ""
                        Else
                            Select Case Val(Mid(ff.Item("f_시분초"), 1, 2))
                                Case 1 To 11
                                    하루종일여부 = "오전" & Val(Mid(ff.Item("f_시분초"), 1, 2)) & ":" & Mid(ff.Item("f_시분초"), 3, 2)
                                Case 12
                                    하루종일여부 = "오후12:" & Mid(ff.Item("f_시분초"), 3, 2)
                                Case 13 To 23
                                    하루종일여부 = "오후" & Val(Mid(ff.Item("f_시분초"), 1, 2)) - 12 & ":" & Mid(ff.Item("f_시분초"), 3, 2)
                                Case 0
                                    하루종일여부 = "오전12:" & Mid(ff.Item("f_시분초"), 3, 2)
                            End Select
                            Select Case Val(Mid(ff.Item("f_종료시간"), 1, 2))
                                Case 1 To 11
                                    종료시간표시 = "오전" & Val(Mid(ff.Item("f_종료시간"), 1, 2)) & ":" & Mid(ff.Item("f_종료시간"), 3, 2)
                                Case 12
                                    종료시간표시 = "오후12:" & Mid(ff.Item("f_종료시간"), 3, 2)
                                Case 13 To 23
                                    종료시간표시 = "오후" & Val(Mid(ff.Item("f_종료시간"), 1, 2)) - 12 & ":" & Mid(ff.Item("f_종료시간"), 3, 2)
                                Case 0
                                    종료시간표시 = "오전12:" & Mid(ff.Item("f_종료시간"), 3, 2)
                            End Select
                        End If
                        완료일정 = Mid(ff.Item("f_년월일"), 1, 4) & "." & Mid(ff.Item("f_년월일"), 5, 2) & "." & Mid(ff.Item("f_년월일"), 7, 2)
                        요일 = Yoil(Val(Mid(완료일정, 1, 4)), Val(Mid(완료일정, 6, 2)), Val(Mid(완료일정, 9, 2)))
                        완료일정 = 완료일정 & "(" & 요일 & ")"
                        ' Here the default is "True", so without the ini key the content is
                        ' flattened to one line in this mode.
                        If Trim(ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True")) = "True" Then
                            보조주제 = Replace(ff.Item("f_일정내용"), vbCr, " ")
                            보조주제 = Replace(보조주제, vbLf, " ")
                        Else
                            보조주제 = ff.Item("f_일정내용")
                        End If
                        ' The same flag rules as the other branch: any value other than "0" means
                        ' advance notice, and only "1" means an alarm.
                        If Trim(ff.Item("f_이전예고일")) <> "0" Then
                            사전예보 = "Yes"
                        Else
                            사전예보 = ""
                        End If
                        If Trim(ff.Item("f_알람유무")) = "1" Then
                            알람 = "Yes"
                        Else
                            알람 = ""
                        End If
                        ' The completion value is cut into yy.mm.dd in the same way, and T_Option
                        ' is again read for each completed row.
                        If Trim(ff.Item("f_완료")) <> "0" Then
                            완료 = Mid(ff.Item("f_완료"), 3, 2) & "." & Mid(ff.Item("f_완료"), 5, 2) & "." & Mid(ff.Item("f_완료"), 7, 2)
                            juso = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                            If juso.Read Then
                                완료글자색 = juso.Item("f_완료시글자색")
                            End If
                            juso.Close()
                        Else
                            완료 = ""
                        End If
                        ' The category code is turned back into its name with the same lookup and
                        ' the same blank fallback.
                        juso = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" + ff.Item("f_카테고리") + "'")
                        If juso.Read Then
                            cate = juso.Item("f_이름")
                            fil = Trim(juso.Item("f_필터"))
                        Else
                            cate = ""
                        End If
                        juso.Close()
                        추가연결 = ""
                        fil2 = ""
                        If Trim(ff.Item("f_연결문자")) = "" Then

                        Else
                            추가연결 = Mid(ff.Item("f_연결문자"), 23, 2) & "." & Mid(ff.Item("f_연결문자"), 25, 2) & "." & Mid(ff.Item("f_연결문자"), 27, 2)
                            juso = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + ff.Item("f_년월일") + "' and f_연결문자 = '" + ff.Item("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                            If juso.Read Then
                                fil2 = ""
                            Else
                                fil2 = "Y"
                            End If
                            juso.Close()
                        End If
                        인명1 = ""
                        If Trim(ff.Item("f_인명참여여부")) = "1" Then
                            ' Participant names are gathered exactly as in the other branch: one
                            ' name per link row, with the address-book name preferred.
                            juso = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(ff.Item("f_id")) & "' and f_구분 = '" & "일정" & "'")
                            Do While juso.Read
                                ff2 = db.ExecuteReader3("select a.f_id, a.f_성명, b.f_이름 from T_Juso a, T_Categori b where str(a.f_id) = '" & Str(juso.Item("f_주소록코드")) & "' and a.f_삭제여부 = '0'" & " and b.f_소속 = '" & "주소록" & "' and b.f_코드 =  a.f_그룹")
                                If ff2.Read Then
                                    인명1 = 인명1 & ff2.Item("f_성명") & ", "
                                Else
                                    인명1 = 인명1 & juso.Item("f_이름") & ", "
                                End If
                                ff2.Close()
                            Loop
                            juso.Close()
                            ' The same trailing ", " trim applies, so a single participant "A, "
                            ' becomes "A".
                            If 인명1 <> "" AndAlso Mid(인명1, 인명1.Length - 1, 1) = "," Then
                                인명1 = Mid(인명1, 1, 인명1.Length - 2)
                            End If
                        End If
                        ' The same thirteen values go in the same column order as in the other
                        ' branch, so the grid columns line up whichever mode filled them.
                        GrdFind.Rows.Add({ff.Item("f_id"), "일정", 완료일정, 하루종일여부, cate, 보조주제, 알람, 사전예보, 완료, 추가연결, 인명1, "1_" & ff.Item("f_년월일") & ff.Item("f_시분초"), fil2})
                        ' Completed entries get the same background colour as in the other branch.
                        If 완료 <> "" Then
                            GrdFind.Rows.Item(GrdFind.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CInt("-2039584"))
                        End If
                    Else
                        ' 연결문자저장 holds the key of the last series shown. Only the first row with a
                        ' new key adds a grid row, and that row is the earliest occurrence that
                        ' passed the filters. Later rows with the same key are skipped. The
                        ' variable starts empty, and rows with an empty key never reach this
                        ' branch.
                        If Trim(ff.Item("f_연결문자")) <> 연결문자저장 Then
                            연결문자저장 = Trim(ff.Item("f_연결문자"))
                            ' Only the first row of each series reaches this point. The rest of
                            ' the block builds its grid row from that occurrence alone.
                            If Trim(ff.Item("f_하루종일")) = "1" Then
                                하루종일여부 = ""
                            Else
                                Select Case Val(Mid(ff.Item("f_시분초"), 1, 2))
                                    Case 1 To 11
                                        하루종일여부 = "오전" & Val(Mid(ff.Item("f_시분초"), 1, 2)) & ":" & Mid(ff.Item("f_시분초"), 3, 2)
                                    Case 12
                                        하루종일여부 = "오후12:" & Mid(ff.Item("f_시분초"), 3, 2)
                                    Case 13 To 23
                                        하루종일여부 = "오후" & Val(Mid(ff.Item("f_시분초"), 1, 2)) - 12 & ":" & Mid(ff.Item("f_시분초"), 3, 2)
                                    Case 0
                                        하루종일여부 = "오전12:" & Mid(ff.Item("f_시분초"), 3, 2)
                                End Select
                                Select Case Val(Mid(ff.Item("f_종료시간"), 1, 2))
                                    Case 1 To 11
                                        종료시간표시 = "오전" & Val(Mid(ff.Item("f_종료시간"), 1, 2)) & ":" & Mid(ff.Item("f_종료시간"), 3, 2)
                                    Case 12
                                        종료시간표시 = "오후12:" & Mid(ff.Item("f_종료시간"), 3, 2)
                                    Case 13 To 23
                                        종료시간표시 = "오후" & Val(Mid(ff.Item("f_종료시간"), 1, 2)) - 12 & ":" & Mid(ff.Item("f_종료시간"), 3, 2)
                                    Case 0
                                        종료시간표시 = "오전12:" & Mid(ff.Item("f_종료시간"), 3, 2)
                                End Select
                            End If
                            완료일정 = Mid(ff.Item("f_년월일"), 1, 4) & "." & Mid(ff.Item("f_년월일"), 5, 2) & "." & Mid(ff.Item("f_년월일"), 7, 2)
                            요일 = Yoil(Val(Mid(완료일정, 1, 4)), Val(Mid(완료일정, 6, 2)), Val(Mid(완료일정, 9, 2)))
                            완료일정 = 완료일정 & "(" & 요일 & ")"
                            ' ReadIni is called again for every row listed, so the setting is
                            ' looked up once per row, not once per search.
                            If Trim(ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True")) = "True" Then
                                보조주제 = Replace(ff.Item("f_일정내용"), vbCr, " ")
                                보조주제 = Replace(보조주제, vbLf, " ")
                            Else
                                보조주제 = ff.Item("f_일정내용")
                            End If
                            If Trim(ff.Item("f_이전예고일")) <> "0" Then
                                사전예보 = "Yes"
                            Else
                                사전예보 = ""
                            End If
                            If Trim(ff.Item("f_알람유무")) = "1" Then
                                알람 = "Yes"
                            Else
                                알람 = ""
                            End If
                            ' The completion shown belongs to the first occurrence that passed the
                            ' filters, not to the series as a whole.
                            If Trim(ff.Item("f_완료")) <> "0" Then
                                완료 = Mid(ff.Item("f_완료"), 3, 2) & "." & Mid(ff.Item("f_완료"), 5, 2) & "." & Mid(ff.Item("f_완료"), 7, 2)
                                juso = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                                If juso.Read Then
                                    완료글자색 = juso.Item("f_완료시글자색")
                                End If
                                juso.Close()
                            Else
                                완료 = ""
                            End If
                            ' The category name comes from the first listed occurrence. Other
                            ' occurrences of the series are never looked up.
                            juso = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" + ff.Item("f_카테고리") + "'")
                            If juso.Read Then
                                cate = juso.Item("f_이름")
                                fil = Trim(juso.Item("f_필터"))
                            Else
                                cate = ""
                            End If
                            juso.Close()
                            추가연결 = ""
                            fil2 = ""
                            If Trim(ff.Item("f_연결문자")) = "" Then

                            Else
                                추가연결 = Mid(ff.Item("f_연결문자"), 23, 2) & "." & Mid(ff.Item("f_연결문자"), 25, 2) & "." & Mid(ff.Item("f_연결문자"), 27, 2)
                                ' Same later-occurrence check as in the other branch. The rows it
                                ' finds include occurrences hidden here by the one-per-series
                                ' rule.
                                juso = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + ff.Item("f_년월일") + "' and f_연결문자 = '" + ff.Item("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                                ' Suppose the filters let through only the 20240305 occurrence,
                                ' but an undeleted 20240312 occurrence exists. The row shown still
                                ' gets "", because the check ignores the search filters.
                                If juso.Read Then
                                    fil2 = ""
                                Else
                                    fil2 = "Y"
                                End If
                                juso.Close()
                            End If
                            인명1 = ""
                            ' Participants are those linked to the first listed occurrence's f_id.
                            ' Links on later occurrences of the same series are not read.
                            If Trim(ff.Item("f_인명참여여부")) = "1" Then
                                juso = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(ff.Item("f_id")) & "' and f_구분 = '" & "일정" & "'")
                                Do While juso.Read
                                    ff2 = db.ExecuteReader3("select a.f_id, a.f_성명, b.f_이름 from T_Juso a, T_Categori b where str(a.f_id) = '" & Str(juso.Item("f_주소록코드")) & "' and a.f_삭제여부 = '0'" & " and b.f_소속 = '" & "주소록" & "' and b.f_코드 =  a.f_그룹")
                                    If ff2.Read Then
                                        인명1 = 인명1 & ff2.Item("f_성명") & ", "
                                    Else
                                        인명1 = 인명1 & juso.Item("f_이름") & ", "
                                    End If
                                    ff2.Close()
                                Loop
                                juso.Close()
                                If 인명1 <> "" AndAlso Mid(인명1, 인명1.Length - 1, 1) = "," Then
                                    인명1 = Mid(인명1, 1, 인명1.Length - 2)
                                End If
                            End If
                            ' One grid row stands for the series. Its id, date, time and key
                            ' column come from the earliest occurrence that passed the filters, so
                            ' opening it by f_id reaches that occurrence.
                            GrdFind.Rows.Add({ff.Item("f_id"), "일정", 완료일정, 하루종일여부, cate, 보조주제, 알람, 사전예보, 완료, 추가연결, 인명1, "1_" & ff.Item("f_년월일") & ff.Item("f_시분초"), fil2})
                            ' The shading follows the occurrence shown. A series whose first
                            ' listed occurrence is completed is shaded even when later occurrences
                            ' are still open.
                            If 완료 <> "" Then
                                GrdFind.Rows.Item(GrdFind.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CInt("-2039584"))
                            End If
                        End If
                    End If
                Loop
                ' The main reader is closed after the last series has been handled. On a failure,
                ' the Catch closes it instead.
                ff.Close()
            End If

        Catch cn As Exception
            ' Any failure, from the database or from reading a row, ends the search with a message
            ' box titled with the form caption. Rows added before the failure stay in the grid.
            If ff2 IsNot Nothing AndAlso Not ff2.IsClosed Then ff2.Close()
            ' Each reader is closed only if it was opened and is still open, so the handler works
            ' wherever the failure happened.
            If juso IsNot Nothing AndAlso Not juso.IsClosed Then juso.Close()
            If ff IsNot Nothing AndAlso Not ff.IsClosed Then ff.Close()
            ' The exception message is shown as it is and nothing is rethrown, so control returns
            ' normally from this Sub after the box is dismissed.
            MsgBox(cn.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


End Class
