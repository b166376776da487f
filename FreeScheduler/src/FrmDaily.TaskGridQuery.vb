' Fills the daily task grid with the tasks stored for the date selected in the month calendar. It
' resets and lays out the grid through three helper calls, then reads display options from
' T_Option: filter flags, one-line content, sort mode and alternating row colour. From these, the
' selected date and the main form's toolbar filter text it builds one T_Task query. Each returned
' row gets its start and end times formatted as AM/PM text, its first link, completion colour,
' category lookup and last-in-series check, and is then added to the grid with a matching cell
' style. Errors are shown in a message box, and the Finally block closes open readers and resumes
' layout.
Option Explicit On

Imports Microsoft.Office.Interop

Partial Friend Class FrmDaily
    Inherits System.Windows.Forms.Form

    Public Sub Grd할일조회()
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim DrrOpt As OleDb.OleDbDataReader = Nothing
        Dim str하루시간 As String = ""
        Dim str하루종료시간 As String = ""
        Dim str알람설정 As String
        Dim str완료 As String
        Dim str예고일링크유무 As String
        Dim str카테고리명 As String
        Dim str배경색 As String
        Dim str글자색 As String
        Dim str카테고리 As String
        Dim str글자색여부 As String
        Dim str오늘날짜 As String
        Dim str완료필터 As String
        Dim str미완료필터 As String = ""
        Dim str번호 As String
        Dim str링크 As String
        Dim str마지막일정색여부 As String
        Dim str마지막일정여부 As String
        Dim str완료시색상 As String
        Dim str일정내용 As String
        Dim str업무정렬순서 As String = ""
        Dim stro할일한줄 As String = ""
        Try
            ' Layout is suspended here and resumed in the Finally block, so the grid repaints once
            ' after all rows are added, even when an exception interrupts the load.
            Grd할일.SuspendLayout()
            Call Grd할일초기화()
            Call Grd할일칼럼순서조정()
            Call Grd할일칼럼넓이와보이기()

            Dim str색여부 As String
            '조회할 년월일 설정
            Dim str조회년월일 As String = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")

            ' The connection is opened only when the flag shows it is not open yet, so repeated
            ' refreshes reuse it.
            If Db_Open_Plag = False Then Call DbOpen()

            'Grid에 일정출력
            DrrOpt = db.ExecuteReader2("Select f_필터유무,f_일정내용한줄,f_일정정렬,f_홀수줄배경색,f_홀수줄배경색여부 from T_Option")
            ' f_필터유무 is read as positional flag characters: the first sets str오늘날짜, the second
            ' str완료필터 and the third str미완료필터. For example, "101" gives "1", "0", "1".
            If DrrOpt.Read Then
                If Mid(Trim(DrrOpt("f_필터유무")), 1, 1) = "1" Then str오늘날짜 = "1" Else str오늘날짜 = "0"
                If Mid(Trim(DrrOpt("f_필터유무")), 2, 1) = "1" Then str완료필터 = "1" Else str완료필터 = "0"
                If Mid(Trim(DrrOpt("f_필터유무")), 3, 1) = "1" Then str미완료필터 = "1" Else str미완료필터 = "0"

                stro할일한줄 = Trim(DrrOpt("f_일정내용한줄"))
                str업무정렬순서 = Trim(DrrOpt("f_일정정렬"))
                If Trim(DrrOpt("f_홀수줄배경색여부")) = "1" Then
                    ' The stored option is an ARGB integer. When the option is off, alternating
                    ' rows take the grid background colour, which removes the stripe.
                    Grd할일.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(DrrOpt("f_홀수줄배경색"))
                Else
                    Grd할일.AlternatingRowsDefaultCellStyle.BackColor = Grd할일.BackgroundColor
                End If
            Else
                ' With no options row, stro할일한줄 and str업무정렬순서 stay empty. Content then keeps its
                ' line breaks and the sort falls through to the default branch.
                str오늘날짜 = "0"
                str완료필터 = "0"
            End If
            DrrOpt.Close()

            Dim str연결문자 As String
            Dim shtLoopCount As Int16
            Dim str연결문자순서 As String
            ' Every sort mode starts with f_완료, so tasks are grouped by completion first. Any
            ' value other than "2", "3" or "4" uses the same order as mode "1".
            If str업무정렬순서 = "1" Then
                '완료/미완료, 시분초, 우선순위 순서로 정렬
                str연결문자순서 = " order by f_완료, f_시분초, f_우선순위"
            ElseIf str업무정렬순서 = "2" Then
                '완료/미완료, 우선순위, 시분초 순서로 정렬
                str연결문자순서 = " order by f_완료, f_우선순위, f_시분초"
            ElseIf str업무정렬순서 = "3" Then
                '완료/미완료, 시분초, 일정내용 순서로 정렬
                str연결문자순서 = " order by f_완료, f_시분초, f_일정내용"
            ElseIf str업무정렬순서 = "4" Then
                '완료/미완료, 일정내용 순서로 정렬
                str연결문자순서 = " order by f_완료, f_일정내용"
            Else
                '완료/미완료, 시분초, 우선순위 순서로 정렬
                str연결문자순서 = " order by f_완료, f_시분초, f_우선순위"
            End If

            ' Every branch restricts rows to the selected date and to f_삭제여부 = '0'. The completion
            ' condition applies only when exactly one of str완료필터 and str미완료필터 is "1"; both or
            ' neither return complete and incomplete rows alike.
            If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                '필터사용여부 꺼져있음
                If str오늘날짜 = "1" Then
                    '오늘 날짜 필터 사용중
                    If str완료필터 = "1" And str미완료필터 = "0" Then
                        dr = db.ExecuteReader("Select * from T_Task where f_년월일 = '" & str조회년월일 & "' and f_완료 <> '0' and f_삭제여부 = '0'" & str연결문자순서)
                    ElseIf str완료필터 = "0" And str미완료필터 = "1" Then
                        dr = db.ExecuteReader("Select * from T_Task where f_년월일 = '" & str조회년월일 & "' and f_완료 = '0' and f_삭제여부 = '0'" & str연결문자순서)
                    Else
                        dr = db.ExecuteReader("Select * from T_Task where f_년월일 = '" & str조회년월일 & "' and f_삭제여부 = '0'" & str연결문자순서)
                    End If
                Else
                    '전체 날자 필터 사용중
                    dr = db.ExecuteReader("Select * from T_Task where f_년월일 = '" & str조회년월일 & "' and f_삭제여부 = '0'" & str연결문자순서)
                End If
            Else
                '필터사용
                If str오늘날짜 = "1" Then
                    If str완료필터 = "1" And str미완료필터 = "0" Then
                        ' The filter text is trimmed and its single quotes are doubled so it stays
                        ' inside the Like literal. The surrounding % wildcards match the text
                        ' anywhere in the content.
                        dr = db.ExecuteReader("Select * from T_Task where f_년월일 = '" & str조회년월일 & "' and f_완료 <> '0' and f_일정내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0'" & str연결문자순서)
                    ElseIf str완료필터 = "0" And str미완료필터 = "1" Then
                        dr = db.ExecuteReader("Select * from T_Task where f_년월일 = '" & str조회년월일 & "' and f_완료 = '0' and f_일정내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0'" & str연결문자순서)
                    Else
                        dr = db.ExecuteReader("Select * from T_Task where f_년월일 = '" & str조회년월일 & "' and f_일정내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0'" & str연결문자순서)
                    End If
                Else
                    '전체 날자 필터 사용중
                    dr = db.ExecuteReader("Select * from T_Task where f_년월일 = '" & str조회년월일 & "' and f_일정내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0'" & str연결문자순서)
                End If
            End If

            Do While dr.Read

                ' All-day rows show blank start and end times.
                If Trim(dr("f_하루종일")) = "1" Then
                    str하루시간 = ""
                    str하루종료시간 = ""
                Else
                    ' f_시분초 holds the hour in characters 1–2 and the minutes in 3–4. For example,
                    ' "1430" gives hour 14, which falls in 13 To 21 and yields "오후 2:30".
                    ' Single-digit display hours get a padding space that two-digit ones lack, and
                    ' hours 0 and 12 both display as 12.
                    Select Case Val(Mid(dr("f_시분초"), 1, 2))
                        Case 1 To 9
                            str하루시간 = "오전 " & Val(Mid(dr("f_시분초"), 1, 2)) & ":" & Mid(dr("f_시분초"), 3, 2)
                        Case 10 To 11
                            str하루시간 = "오전" & Val(Mid(dr("f_시분초"), 1, 2)) & ":" & Mid(dr("f_시분초"), 3, 2)
                        Case 12
                            str하루시간 = "오후12:" & Mid(dr("f_시분초"), 3, 2)
                        Case 13 To 21
                            str하루시간 = "오후 " & Val(Mid(dr("f_시분초"), 1, 2)) - 12 & ":" & Mid(dr("f_시분초"), 3, 2)
                        Case 22 To 23
                            str하루시간 = "오후" & Val(Mid(dr("f_시분초"), 1, 2)) - 12 & ":" & Mid(dr("f_시분초"), 3, 2)
                        Case 0
                            str하루시간 = "오전12:" & Mid(dr("f_시분초"), 3, 2)
                    End Select

                    ' f_종료시간 is converted with the same hour ranges as the start time.
                    Select Case Val(Mid(dr("f_종료시간"), 1, 2))
                        Case 1 To 9
                            str하루종료시간 = "오전 " & Val(Mid(dr("f_종료시간"), 1, 2)) & ":" & Mid(dr("f_종료시간"), 3, 2)
                        Case 10 To 11
                            str하루종료시간 = "오전" & Val(Mid(dr("f_종료시간"), 1, 2)) & ":" & Mid(dr("f_종료시간"), 3, 2)
                        Case 12
                            str하루종료시간 = "오후12:" & Mid(dr("f_종료시간"), 3, 2)
                        Case 13 To 21
                            str하루종료시간 = "오후 " & Val(Mid(dr("f_종료시간"), 1, 2)) - 12 & ":" & Mid(dr("f_종료시간"), 3, 2)
                        Case 22 To 23
                            str하루종료시간 = "오후" & Val(Mid(dr("f_종료시간"), 1, 2)) - 12 & ":" & Mid(dr("f_종료시간"), 3, 2)
                        Case 0
                            str하루종료시간 = "오전12:" & Mid(dr("f_종료시간"), 3, 2)
                    End Select
                End If

                ' CR and LF are replaced separately, so a CRLF pair becomes two spaces in one-line
                ' mode.
                If stro할일한줄 = "1" Then
                    '줄바꿈문자를 빈칸으로 변환(한줄표시)
                    str일정내용 = Replace(dr("f_일정내용"), vbCr, " ")
                    str일정내용 = Replace(str일정내용, vbLf, " ")
                Else
                    str일정내용 = dr("f_일정내용")
                End If

                ' A priority of "9" leaves the number column blank; every other value is shown
                ' trimmed.
                If Trim(dr("f_우선순위")) = "9" Then
                    str번호 = ""
                Else
                    str번호 = Trim(dr("f_우선순위"))
                End If

                If Trim(dr("f_이전예고일")) <> "0" Then
                    str예고일링크유무 = "Yes"
                Else
                    str예고일링크유무 = ""
                End If

                str링크 = ""
                ' Links are looked up by the task id among rows whose f_구분 is '일정', ordered by
                ' f_순서. Every case exits the loop on the first row, so only the first link is
                ' kept, and a null link becomes an empty string.
                If Trim(dr("f_링크유무")) = "1" Then
                    shtLoopCount = 0
                    str연결문자 = dr("f_id")
                    DrrOpt = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(str연결문자) & "' and  f_구분 = '일정' order by f_순서")
                    Do While DrrOpt.Read
                        shtLoopCount = shtLoopCount + 1
                        Select Case shtLoopCount
                            Case 1
                                str링크 = IIf(IsDBNull(DrrOpt("f_링크")), "", Trim(DrrOpt("f_링크")))
                                Exit Do
                            Case 2
                                str링크 = IIf(IsDBNull(DrrOpt("f_링크")), "", Trim(DrrOpt("f_링크")))
                                Exit Do
                            Case 3
                                str링크 = IIf(IsDBNull(DrrOpt("f_링크")), "", Trim(DrrOpt("f_링크")))
                                Exit Do
                            Case 4
                                str링크 = IIf(IsDBNull(DrrOpt("f_링크")), "", Trim(DrrOpt("f_링크")))
                                Exit Do
                            Case 5
                                str링크 = IIf(IsDBNull(DrrOpt("f_링크")), "", Trim(DrrOpt("f_링크")))
                                Exit Do
                        End Select
                    Loop
                    ' The reader is closed here because DrrOpt is reused for the completion colour
                    ' and series queries later in the same iteration.
                    DrrOpt.Close()
                End If

                If Trim(dr("f_알람유무")) = "1" Then
                    str알람설정 = "Yes"
                Else
                    str알람설정 = ""
                End If

                str완료시색상 = ""
                If Trim(dr("f_완료")) = "0" Then
                    str완료 = ""
                Else
                    ' The completion value is shown as characters 3–4, 5–6 and 7–8 joined by dots,
                    ' giving xx.xx.xx. The completion text colour is then re-read from T_Option
                    ' for each completed row, and it stays empty when no options row exists.
                    str완료 = Mid(dr("f_완료"), 3, 2) & "." & Mid(dr("f_완료"), 5, 2) & "." & Mid(dr("f_완료"), 7, 2)
                    'Grid색상칠하기
                    DrrOpt = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If DrrOpt.Read Then
                        str완료시색상 = DrrOpt("f_완료시글자색")
                    End If
                    DrrOpt.Close()

                End If
                str카테고리 = dr("f_카테고리")
                str카테고리명 = "일정"
                str배경색 = " "
                str글자색 = " "
                str글자색여부 = " "
                ' The defaults are set before the call. Later code reads str카테고리명, str배경색, str글자색
                ' and str글자색여부 for the column text, the visibility test and the colours.
                fun카테고리조회(str카테고리, str카테고리명, str배경색, str글자색, str글자색여부)

                str마지막일정색여부 = ""
                str마지막일정여부 = ""

                ' Characters 23–28 of f_연결문자 are formatted as xx.xx.xx for display. The row is
                ' marked "Y" when no undeleted task with the same f_연결문자 exists on a later f_년월일,
                ' meaning it is the last one of that series.
                If Trim(dr("f_연결문자")) <> "" Then
                    str마지막일정색여부 = Mid(dr("f_연결문자"), 23, 2) & "." & Mid(dr("f_연결문자"), 25, 2) & "." & Mid(dr("f_연결문자"), 27, 2)
                    DrrOpt = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + dr("f_년월일") + "' and f_연결문자 = '" + dr("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                    If DrrOpt.Read Then
                        str마지막일정여부 = ""
                    Else
                        str마지막일정여부 = "Y"
                    End If
                    DrrOpt.Close()
                End If
                ' With the date flag off every queried row is shown. With it on, only rows whose
                ' category lookup set str글자색여부 to "1" are added; the others are read but skipped.
                If str오늘날짜 = "0" Or (str오늘날짜 = "1" And str글자색여부 = "1") Then     '전체 날짜 또는 해당일이면서 카테고리배경색이면
                    Grd할일.Rows.Add(dr("f_id"), str하루시간, str하루종료시간, str번호, str카테고리명, str일정내용, str알람설정, str예고일링크유무, str완료, str링크, str마지막일정색여부, str마지막일정여부)
                    Dim Style As DataGridViewCellStyle = New DataGridViewCellStyle()
                    '굵은 글자인경우(완료된 경우는 삭제선 긋기)
                    If Trim(dr("f_글자굵게")) = "1" And str완료 <> "" Then      '굵은글자이면서 완료
                        If str완료시색상 = "" Then
                            Style.Font = New Font(Grd할일.DefaultCellStyle.Font, FontStyle.Bold Or FontStyle.Strikeout)
                        Else
                            Style.ForeColor = Color.FromArgb(str완료시색상)
                            Style.Font = New Font(Grd할일.DefaultCellStyle.Font, FontStyle.Bold)
                        End If
                    ElseIf Trim(dr("f_글자굵게")) = "1" And str완료 = "" Then   '굵은글자이면서 미완료
                        Style.Font = New Font(Grd할일.DefaultCellStyle.Font, FontStyle.Bold)
                    ElseIf Trim(dr("f_글자굵게")) = "0" And str완료 <> "" Then  '굵은글자없이 완료
                        If str완료시색상 = "" Then
                            Style.Font = New Font(Grd할일.DefaultCellStyle.Font, FontStyle.Strikeout)
                        Else
                            Style.ForeColor = Color.FromArgb(str완료시색상)
                        End If
                    ElseIf Trim(dr("f_글자굵게")) = "0" And str완료 = "" Then  '굵은글자없이 미완료(기본)
                    End If
                    'GRID 글자색과 배경색 지정하기
                    If IsDBNull(dr("f_글자색여부")) = True Then
                        ' A null f_글자색여부 is treated as "0", so the row uses category colours.
                        str색여부 = "0"
                    Else
                        str색여부 = Trim(dr("f_글자색여부"))  '0. 카테고리, 1. 일정내용
                    End If
                    ' "1" takes the text colour from the task's own f_글자색, and any other value
                    ' takes it from the category. In both branches a completed row with a
                    ' completion colour keeps that colour. The background is str마지막일정배경색 for the
                    ' last task of a series, and otherwise the category background, unless the
                    ' category is "i0" or the background is "-1".
                    If str색여부 = "1" Then
                        If str완료 <> "" And str완료시색상 <> "" Then
                            '완료(완료글자색이 있으면 글자색 스타일 적용하지않음)
                        Else
                            Style.ForeColor = Color.FromArgb(dr("f_글자색"))    '일정내용 글자색
                        End If
                        '일정내용 색이 있는것들중에서 마지막 일정색깔로 칠하기
                        If str마지막일정여부 = "Y" Then
                            Style.BackColor = Color.FromArgb(str마지막일정배경색)  '가장 최근일정배경색
                        ElseIf str카테고리 <> "i0" AndAlso str배경색 <> "-1" Then
                            Style.BackColor = Color.FromArgb(str배경색)         '카테고리배경색
                        End If
                    Else
                        If str완료 <> "" And str완료시색상 <> "" Then
                            '완료(완료글자색이 있으면 글자색 스타일 적용하지않음)
                        Else
                            Style.ForeColor = Color.FromArgb(str글자색)         '카테고리글자색
                        End If
                        '일정내용 색이 있는것들중에서 마지막 일정색깔로 칠하기
                        If str마지막일정여부 = "Y" Then
                            Style.BackColor = Color.FromArgb(str마지막일정배경색)  '가장 최근일정배경색
                        ElseIf str카테고리 <> "i0" AndAlso str배경색 <> "-1" Then
                            Style.BackColor = Color.FromArgb(str배경색)         '카테고리배경색
                        End If
                    End If
                    ' The row just added is always the last one, so the style is attached to index
                    ' Count - 1.
                    Grd할일.Rows(Grd할일.Rows.Count - 1).DefaultCellStyle = Style
                    Style = Nothing
                End If
            Loop

            dr.Close()

            ' Selection is cleared so no row looks selected after the reload.
            Grd할일.ClearSelection()

            ' Column 5 holds the content, matching its position in the Rows.Add call. One-line
            ' mode turns wrapping off, while the other mode wraps the text and auto-sizes rows to
            ' fit it. AutoSizeRowsMode is not reset in the one-line branch.
            If stro할일한줄 = "1" Then
                '내용한줄
                Grd할일.Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                Grd할일.Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                Grd할일.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If

        Catch EX As Exception
            ' Errors are reported to the user and not rethrown, so callers continue with whatever
            ' rows were added before the failure.
            MsgBox(EX.Message, vbExclamation, Me.Text)
        Finally
            ' Either reader may still be open if an exception was raised mid-loop. Each one is
            ' closed only when it exists and is still open.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            If DrrOpt IsNot Nothing AndAlso Not DrrOpt.IsClosed Then DrrOpt.Close()
            Grd할일.ResumeLayout()
        End Try
    End Sub

End Class
