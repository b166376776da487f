' Fills the GrdRecycle grid with records that were soft-deleted from five tables: schedules, to-do
' items, daily memos, monthly memos and special dates. Each routine opens the database if
' Db_Open_Plag says it is closed, then picks one of two queries from rbtn전체조회. One takes every row
' whose f_삭제여부 is not '0'; the other takes only rows whose first eight characters of f_삭제여부, read
' as yyyyMMdd, fall in the last 30 days. Rows are read with db.ExecuteReader, while lookups inside
' the loop go through db.ExecuteReader2. Each grid row starts with f_id and a kind label, and any
' error ends that routine with a message box.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class FrmRecycle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one "일정" grid row per deleted T_Task record, with its deletion date, category name,
    ''' weekday-tagged date, trimmed title, alarm flag and done flag.
    ''' </summary>
    Private Sub Grid일정조회()
        Dim str제목, str카테고리 As String
        Dim str기간 As String
        Dim str년월 As String
        Dim str요일 As String
        Dim str내용 As String
        Dim str알람 As String
        Dim str완료 As String
        Dim str시작 As String
        Dim str종료 As String
        Dim str날짜 As String
        Dim str상태 As String
        Dim str시스템요일 As String
        Dim Dbcmd추가 As OleDbDataReader
        Dim str완료시글자색 As String
        Dim DbCmd As OleDbDataReader

        Try
            str카테고리 = ""
            ' Each routine checks Db_Open_Plag before its first query, so they can be called in
            ' any order.
            If Not Db_Open_Plag Then Call DbOpen()

            If rbtn전체조회.Checked = True Then
                DbCmd = db.ExecuteReader("Select * from T_Task where f_삭제여부 <> '0' order by f_삭제여부, f_년월일, f_시분초")
            Else
                Dim str조회시작날짜, str조회종료날짜 As String
                ' The window runs from 30 days before today through today, 31 days in all. The
                ' query compares fixed-width yyyyMMdd strings as text, which orders them the same
                ' way as dates.
                str조회시작날짜 = Format(DateAdd("d", -30, Now.Date), "yyyyMMdd")
                str조회종료날짜 = Format(Now.Date, "yyyyMMdd")

                DbCmd = db.ExecuteReader("Select * from T_Task where Mid(f_삭제여부,1,8) >= '" & str조회시작날짜 & "' and Mid(f_삭제여부,1,8) <= '" & str조회종료날짜 & "' order by f_삭제여부, f_년월일, f_시분초")
            End If

            Do While DbCmd.Read = True
                ' Times are skipped for all-day records, where f_하루종일 is "1".
                If Trim(DbCmd.Item("f_하루종일")) <> "1" Then
                    ' The first two digits of the HHmm text choose the morning or afternoon label.
                    ' For example, "1430" gives 14, which falls in 13 To 23 and becomes "오후2:30".
                    ' "0005" gives 0 and becomes "오전12:05", and "1200" becomes "오후12:00".
                    Select Case Val(Mid(DbCmd.Item("f_시분초"), 1, 2))
                        Case 1 To 11
                            str시작 = "오전" & CStr(Val(Mid(DbCmd.Item("f_시분초"), 1, 2))) & ":" & Mid(DbCmd.Item("f_시분초"), 3, 2)
                        Case 12
                            str시작 = "오후12:" & Mid(DbCmd.Item("f_시분초"), 3, 2)
                        Case 13 To 23
                            str시작 = "오후" & CStr(Val(Mid(DbCmd.Item("f_시분초"), 1, 2)) - 12) & ":" & Mid(DbCmd.Item("f_시분초"), 3, 2)
                        Case 0
                            str시작 = "오전12:" & Mid(DbCmd.Item("f_시분초"), 3, 2)
                    End Select

                    Select Case Val(Mid(DbCmd.Item("f_종료시간"), 1, 2))
                        Case 1 To 11
                            str종료 = "오전" & CStr(Val(Mid(DbCmd.Item("f_종료시간"), 1, 2))) & ":" & Mid(DbCmd.Item("f_종료시간"), 3, 2)
                        Case 12
                            str종료 = "오후12:" & Mid(DbCmd.Item("f_종료시간"), 3, 2)
                        Case 13 To 23
                            str종료 = "오후" & CStr(Val(Mid(DbCmd.Item("f_종료시간"), 1, 2)) - 12) & ":" & Mid(DbCmd.Item("f_종료시간"), 3, 2)
                        Case 0
                            str종료 = "오전12:" & Mid(DbCmd.Item("f_종료시간"), 3, 2)
                    End Select
                End If

                ' The first eight characters of f_삭제여부 are the deletion day, shown as yyyy.MM.dd
                ' in the grid.
                str날짜 = Mid(DbCmd.Item("f_삭제여부"), 1, 4) & "." & Mid(DbCmd.Item("f_삭제여부"), 5, 2) & "." & Mid(DbCmd.Item("f_삭제여부"), 7, 2)

                str년월 = Mid(DbCmd.Item("f_년월일"), 1, 4) & "." & Mid(DbCmd.Item("f_년월일"), 5, 2) & "." & Mid(DbCmd.Item("f_년월일"), 7, 2)
                ' Offsets 1, 6 and 9 pick the year, month and day out of the dotted "yyyy.MM.dd"
                ' string built above. Yoil's result is then appended in parentheses.
                str요일 = Yoil(Val(Mid(str년월, 1, 4)), Val(Mid(str년월, 6, 2)), Val(Mid(str년월, 9, 2)))
                str년월 = str년월 & "(" & str요일 & ")"

                ' The title is cut to 30 characters, and line breaks become spaces so it fits on
                ' one grid line.
                str제목 = Mid(DbCmd.Item("f_일정내용"), 1, 30)
                str제목 = Replace(str제목, vbCr, " ")
                str제목 = Replace(str제목, vbLf, " ")

                If Trim(DbCmd.Item("f_알람유무")) = "1" Then
                    str알람 = "Yes"
                Else
                    str알람 = ""
                End If

                ' Any f_완료 value other than "0" counts as done.
                If Trim(DbCmd.Item("f_완료")) <> "0" Then
                    str완료 = "Yes"
                    ' This lookup runs through ExecuteReader2 while DbCmd is still open on the
                    ' main query. The lookup reader is closed at once so the next record can reuse
                    ' the variable.
                    Dbcmd추가 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If Dbcmd추가.Read = True Then str완료시글자색 = Dbcmd추가.Item("f_완료시글자색")
                    Dbcmd추가.Close()
                Else
                    str완료 = ""
                End If

                ' Single quotes in the category code are doubled so the code stays a valid SQL
                ' string literal.
                Dbcmd추가 = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" & Replace(DbCmd.Item("f_카테고리").ToString(), "'", "''") & "'")
                ' When no category matches, str카테고리 stays empty for this record.
                str카테고리 = ""
                If Dbcmd추가.Read = True Then
                    str카테고리 = Dbcmd추가.Item("f_이름")
                    str상태 = Trim(Dbcmd추가.Item("f_필터"))
                End If
                Dbcmd추가.Close()

                ' Values go in grid column order: id, a blank, the kind label, deletion date,
                ' category, item date, title, alarm and done.
                GrdRecycle.Rows.Add(DbCmd.Item("f_id"), "", "일정", str날짜, str카테고리, str년월, str제목, str알람, str완료)
                If str완료 = "Yes" Then
                    ' Completed rows get a fixed shaded background. The string argument is
                    ' converted to an Integer only because Option Strict is Off.
                    GrdRecycle.Rows(GrdRecycle.Rows.Count - 1).DefaultCellStyle.BackColor = Color.FromArgb("-2039584")
                End If
            Loop

            DbCmd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one "추진" grid row per deleted T_TodoTask record. The category lookup uses the same '일정'
    ''' group as schedules.
    ''' </summary>
    Private Sub Grid추진조회()
        Dim str제목, str카테고리 As String
        Dim str기간 As String
        Dim str년월 As String
        Dim str요일 As String
        Dim str날짜 As String
        Dim str상태 As String
        Dim Dbcmd추가 As OleDbDataReader
        Dim str완료시글자색 As String
        Dim DbCmd As OleDbDataReader

        Try
            str카테고리 = ""
            If Not Db_Open_Plag Then Call DbOpen()

            If rbtn전체조회.Checked = True Then
                DbCmd = db.ExecuteReader("Select * from T_TodoTask where f_삭제여부 <> '0' order by f_삭제여부, f_시작일시, f_추진내용")
            Else
                Dim str조회시작날짜, str조회종료날짜 As String
                str조회시작날짜 = Format(DateAdd("d", -30, Now.Date), "yyyyMMdd")
                str조회종료날짜 = Format(Now.Date, "yyyyMMdd")

                DbCmd = db.ExecuteReader("Select * from T_TodoTask where Mid(f_삭제여부,1,8) >= '" & str조회시작날짜 & "' and Mid(f_삭제여부,1,8) <= '" & str조회종료날짜 & "' order by f_삭제여부, f_시작일시, f_추진내용")
            End If

            Do While DbCmd.Read = True
                str날짜 = Mid(DbCmd.Item("f_삭제여부"), 1, 4) & "." & Mid(DbCmd.Item("f_삭제여부"), 5, 2) & "." & Mid(DbCmd.Item("f_삭제여부"), 7, 2)

                ' A to-do item may have no start date. A blank f_시작일시 leaves the date column empty
                ' and skips the weekday lookup.
                If Trim(DbCmd.Item("f_시작일시")) = "" Then
                    str년월 = ""
                Else
                    str년월 = Mid(DbCmd.Item("f_시작일시"), 1, 4) & "." & Mid(DbCmd.Item("f_시작일시"), 5, 2) & "." & Mid(DbCmd.Item("f_시작일시"), 7, 2)
                    str요일 = Yoil(Val(Mid(str년월, 1, 4)), Val(Mid(str년월, 6, 2)), Val(Mid(str년월, 9, 2)))
                    str년월 = str년월 & "(" & str요일 & ")"
                End If

                str제목 = Mid(DbCmd.Item("f_추진내용"), 1, 30)
                str제목 = Replace(str제목, vbCr, " ")
                str제목 = Replace(str제목, vbLf, " ")

                ' A status of "100" reads the completion colour option. Values from 0 to 99 become
                ' a percentage, such as "40%". Any other value except 999 is kept as its number.
                If Trim(DbCmd.Item("f_상태")) = "100" Then
                    Dbcmd추가 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If Dbcmd추가.Read = True Then str완료시글자색 = Dbcmd추가.Item("f_완료시글자색")
                    Dbcmd추가.Close()
                Else
                    If Val(DbCmd.Item("f_상태")) >= 0 And Val(DbCmd.Item("f_상태")) < 100 Then
                        str상태 = DbCmd.Item("f_상태") & "%"
                    ElseIf Val(DbCmd.Item("f_상태")) <> 999 Then
                        str상태 = Val(DbCmd.Item("f_상태"))
                    End If
                End If

                Dbcmd추가 = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" & Replace(DbCmd.Item("f_카테고리").ToString(), "'", "''") & "'")
                str카테고리 = ""
                If Dbcmd추가.Read = True Then
                    str카테고리 = Dbcmd추가.Item("f_이름")
                    str상태 = Trim(Dbcmd추가.Item("f_필터"))
                End If
                Dbcmd추가.Close()

                GrdRecycle.Rows.Add(DbCmd.Item("f_id"), " ", "추진", str날짜, str카테고리, str년월, str제목, "", "", "")
            Loop

            DbCmd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one "일메모" grid row per deleted T_Daymemo record. The category column is a single space.
    ''' </summary>
    Private Sub Grid일메모조회()
        Dim DbCmd As OleDbDataReader
        Dim str날짜, str년월, str메모, str요일 As String

        Try
            If Not Db_Open_Plag Then Call DbOpen()

            If rbtn전체조회.Checked = True Then
                DbCmd = db.ExecuteReader("Select * from T_Daymemo where f_삭제여부 <> '0' order by f_삭제여부, f_년월일")
            Else
                Dim str조회시작날짜, str조회종료날짜 As String
                str조회시작날짜 = Format(DateAdd("d", -30, Now.Date), "yyyyMMdd")
                str조회종료날짜 = Format(Now.Date, "yyyyMMdd")

                DbCmd = db.ExecuteReader("Select * from T_Daymemo where Mid(f_삭제여부,1,8) >= '" & str조회시작날짜 & "' and Mid(f_삭제여부,1,8) <= '" & str조회종료날짜 & "' order by f_삭제여부, f_년월일")
            End If

            Do While DbCmd.Read = True
                str날짜 = Mid(DbCmd.Item("f_삭제여부"), 1, 4) & "." & Mid(DbCmd.Item("f_삭제여부"), 5, 2) & "." & Mid(DbCmd.Item("f_삭제여부"), 7, 2)

                ' f_년월일 is read as yyyyMMdd and shown as "yyyy.MM.dd(weekday)", the same way as
                ' schedules.
                str년월 = Mid(DbCmd.Item("f_년월일"), 1, 4) & "." & Mid(DbCmd.Item("f_년월일"), 5, 2) & "." & Mid(DbCmd.Item("f_년월일"), 7, 2)
                str요일 = Yoil(Val(Mid(str년월, 1, 4)), Val(Mid(str년월, 6, 2)), Val(Mid(str년월, 9, 2)))
                str년월 = str년월 & "(" & str요일 & ")"

                str메모 = Mid(DbCmd.Item("f_일메모"), 1, 30)
                str메모 = Replace(str메모, vbCr, " ")
                str메모 = Replace(str메모, vbLf, " ")

                GrdRecycle.Rows.Add(DbCmd.Item("f_id"), " ", "일메모", str날짜, " ", str년월, str메모, "", "", "", "")
            Loop
            DbCmd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one "월메모" grid row per deleted T_Monthmemo record. Monthly memos have a month but no
    ''' day.
    ''' </summary>
    Private Sub Grid월메모조회()
        Dim DbCmd As OleDbDataReader
        Dim str날짜, str년월, str메모 As String

        Try
            If Not Db_Open_Plag Then Call DbOpen()

            If rbtn전체조회.Checked = True Then
                DbCmd = db.ExecuteReader("Select * from T_Monthmemo where f_삭제여부 <> '0' order by f_삭제여부, f_년월")
            Else
                Dim str조회시작날짜, str조회종료날짜 As String
                str조회시작날짜 = Format(DateAdd("d", -30, Now.Date), "yyyyMMdd")
                str조회종료날짜 = Format(Now.Date, "yyyyMMdd")

                DbCmd = db.ExecuteReader("Select * from T_Monthmemo where Mid(f_삭제여부,1,8) >= '" & str조회시작날짜 & "' and Mid(f_삭제여부,1,8) <= '" & str조회종료날짜 & "' order by f_삭제여부, f_년월")
            End If

            Do While DbCmd.Read = True
                str날짜 = Mid(DbCmd.Item("f_삭제여부"), 1, 4) & "." & Mid(DbCmd.Item("f_삭제여부"), 5, 2) & "." & Mid(DbCmd.Item("f_삭제여부"), 7, 2)

                ' f_년월 holds only year and month, so it becomes "yyyy.MM" with no weekday.
                str년월 = Mid(DbCmd.Item("f_년월"), 1, 4) & "." & Mid(DbCmd.Item("f_년월"), 5, 2)

                str메모 = Mid(DbCmd.Item("f_월메모"), 1, 30)
                str메모 = Replace(str메모, vbCr, " ")
                str메모 = Replace(str메모, vbLf, " ")

                GrdRecycle.Rows.Add(DbCmd.Item("f_id"), " ", "월메모", str날짜, " ", str년월, str메모, "", "", "", "")
            Loop
            DbCmd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one "특기" grid row per deleted T_Holiday record. Its date column describes a fixed or
    ''' recurring day, with a one-year, yearly or lunar tag.
    ''' </summary>
    Sub Grd특기사항조회()
        Dim DbCmd, Dbcmd추가 As OleDbDataReader
        Dim str기간, str년월, str요일, str내용 As String
        Dim i As Integer
        Dim str특기항목(1, 0) As String
        Dim str카테고리 As String = ""
        Dim strDate, strPeriod, strFilter As String
        Dim str카테고리소속 As String = ""

        Try
            '특기사항 항목 및 코드 추출(함수변환,카테고리조회시에 활용)
            i = 0
            ' Loads every '특기' category code and name into a 2-by-n array before the main query.
            ' ReDim Preserve can only grow the last dimension, so row 0 holds codes, row 1 holds
            ' names, and each category is one column.
            Dbcmd추가 = db.ExecuteReader2("Select f_코드, f_이름 from T_Categori where f_소속 = '특기'")
            Do While Dbcmd추가.Read = True
                ReDim Preserve str특기항목(1, i)
                str특기항목(0, i) = Dbcmd추가.Item("f_코드")
                str특기항목(1, i) = Dbcmd추가.Item("f_이름")
                i = i + 1
            Loop
            Dbcmd추가.Close()

            If rbtn전체조회.Checked = True Then
                DbCmd = db.ExecuteReader("select * from T_Holiday where f_삭제여부 <> '0' order by f_삭제여부,f_특기내용")
            Else
                Dim str조회시작날짜, str조회종료날짜 As String
                str조회시작날짜 = Format(DateAdd("d", -30, Now.Date), "yyyyMMdd")
                str조회종료날짜 = Format(Now.Date, "yyyyMMdd")
                DbCmd = db.ExecuteReader("select * from T_Holiday where Mid(f_삭제여부,1,8) >= '" & str조회시작날짜 & "' and Mid(f_삭제여부,1,8) <= '" & str조회종료날짜 & "' order by f_삭제여부,f_특기내용")
            End If

            Do While DbCmd.Read = True

                ' A linear search matches the record's trimmed category code against the cached
                ' codes. On a match, the name goes into str카테고리.
                For i = 0 To UBound(str특기항목, 2)
                    If str특기항목(0, i) = Trim(DbCmd.Item("f_카테고리")) Then
                        str카테고리 = str특기항목(1, i)
                        Exit For
                    End If
                Next

                ' f_반복 "0" means a one-year entry; anything else repeats every year. "(음)" is
                ' added when the date is lunar.
                str기간 = IIf(Trim(DbCmd.Item("f_반복")) = "0", "한해", "매년")

                If Trim(DbCmd.Item("f_음력")) = "1" Then
                    str기간 = str기간 & "(음)"
                End If

                ' An f_요일 of "9" means a fixed calendar date. Otherwise the day is a weekday
                ' within a week of the month. For example, month digits 05 with f_주순서 2 and f_요일 1
                ' give "05월 둘째주 일요일". Choose returns Nothing for an index outside its list, which
                ' adds no text.
                If Trim(DbCmd.Item("f_요일")) <> "9" Then
                    str년월 = Mid(DbCmd.Item("f_년월일"), 5, 2) & "월 " &
                        Choose(Val(DbCmd.Item("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") &
                        Choose(Val(DbCmd.Item("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")
                    str년월 = (Mid(DbCmd.Item("f_년월일"), 5, 2) & "월 ") &
                        Choose(Val(DbCmd.Item("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") &
                        Choose(Val(DbCmd.Item("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")
                Else
                    str년월 = Mid(DbCmd.Item("f_년월일"), 1, 4) & "." & Mid(DbCmd.Item("f_년월일"), 5, 2) & "." & Mid(DbCmd.Item("f_년월일"), 7, 2)
                    str내용 = Mid(DbCmd.Item("f_년월일"), 5, 2) & "월 " & Mid(DbCmd.Item("f_년월일"), 7, 2) & "일"
                End If
                str년월 = str년월 & " " & str기간

                ' strDate carries the category code into fun카테고리조회. str카테고리 is first set to "특기",
                ' the same f_소속 value used when loading the array above.
                strDate = DbCmd.Item("f_카테고리") : str카테고리 = "특기" : strPeriod = " " : strFilter = " " : str카테고리소속 = " "
                Call fun카테고리조회(strDate, str카테고리, strPeriod, strFilter, str카테고리소속)

                ' strDate is reused here for the deletion date shown in the grid.
                strDate = Mid(DbCmd.Item("f_삭제여부"), 1, 4) & "." & Mid(DbCmd.Item("f_삭제여부"), 5, 2) & "." & Mid(DbCmd.Item("f_삭제여부"), 7, 2)
                GrdRecycle.Rows.Add(DbCmd.Item("f_id"), " ", "특기", strDate, str카테고리, str년월, DbCmd.Item("f_특기내용"), "", "", "")
            Loop

            DbCmd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

End Class
