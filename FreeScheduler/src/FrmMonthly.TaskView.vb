' Fills the day grids of the monthly calendar with tasks read through OleDb, and handles
' mouse-down on those grids. View_일정 first builds one yyyyMMdd string per visible calendar cell.
' It then reads display options from T_Option and picks one T_Task query from those options and
' the main form's filter text. Every returned row is buffered into parallel arrays, and a styled
' row is added to MyGrdArray(i) for each task whose date equals cell i. The mouse-down handler
' stores the clicked grid in SelectedGrid, moves DtpMdate to that grid's date and can rebuild the
' calendar through Calender_build.
Imports System.Data.OleDb

Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders one month view. strsqlYmd1 must be the date of the first visible cell and strsqlYmd2
    ''' the last, both as yyyyMMdd, because they are used both as the SQL date bounds and as the
    ''' start of the cell date sequence. MyWeekDay is the 1-based slot of day 1 in the first week,
    ''' and last_day is the month length. Readers are closed in the Catch block if an exception
    ''' escapes.
    ''' </summary>
    Private Sub View_일정(ls_Year As String, ls_mon As String, last_day As Integer, MyWeekDay As Integer, strsqlYmd1 As String, strsqlYmd2 As String)
        Dim Rs As OleDbDataReader = Nothing
        Dim Rs_Sub As OleDbDataReader = Nothing
        Dim LsOptionFilter As String = ""
        Dim LsOptionFilter_Title As String = ""
        Dim LsOptionFilter_Complete As String = ""
        Dim LsOptionOneLine As String = ""
        Dim LsOptionOrderBy As String = ""
        Dim LsOptionCompleteWordColor As String = ""

        Dim MyGrid As DataGridView
        Dim i As Integer

        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim YesPlag As Boolean
        Dim StrDate1 As Date
        Dim StrDate2 As Date
        Dim PgmEndDay As Integer

        ' Each ArrFn_ array holds one field per fetched task, all indexed by the same k. They
        ' start with two empty slots, so with zero rows the date array still has length 2, which
        ' is why YesPlag is checked before comparing.
        Dim ArrFn_년월일(1) As String
        Dim ArrFn_시분초(1) As String
        Dim ArrFn_시분_화면Print(1) As String
        Dim ArrFn_시분_화면Print_Float(1) As String
        Dim ArrFn_시분_엑셀Print(1) As String
        Dim ArrFn_스케쥴내용(1) As String
        Dim ArrFn_완료여부(1) As String
        Dim ArrFn_카테고리번호(1) As String
        Dim ArrFn_카테고리색깔(1) As String
        Dim ArrFn_카테고리제목(1) As String
        Dim ArrFn_카테고리배경색(1) As String
        Dim ArrFn_연결문자(1) As String
        Dim ArrFn_우선순위(1) As String
        Dim ArrFn_글자굵게(1) As String
        Dim ArrFn_글자색(1) As String
        Dim ArrFn_하루종일(1) As String
        Dim ArrFn_마지막일정배경색(1) As String
        Dim ArrFn_글자색여부(1) As String
        Dim ArrFn_글자색적용(1) As String
        Dim ArrFn_id(1) As String

        Dim arrFn_카테고리번호_Temp As String
        Dim arrFn_카테고리색깔_Temp As String
        Dim arrFn_카테고리제목_Temp As String
        Dim arrFn_카테고리약어_Temp As String
        Dim arrFn_카테고리이미지파일_Temp As String

        ' k is still 0 here, so this starts as a one-element array. It is resized to the real cell
        ' count once PgmEndDay is known.
        Dim MyQuarterDate(k) As String

        Dim strOrderBy As String
        Dim StrSql As String

        Try

            ' k is the number of trailing cells needed to finish a 5-week grid (35 cells), falling
            ' back to 6 weeks (42) when the month does not fit. Example: MyWeekDay=4, last_day=30
            ' gives k=35-3-30=2. MyWeekDay=7, last_day=31 gives -2, so k=42-6-31=5.
            k = 35 - (MyWeekDay - 1) - last_day
            If k < 0 Then
                k = 42 - (MyWeekDay - 1) - last_day
            End If


            ' By construction PgmEndDay is always exactly 35 or 42, and it is the number of day
            ' grids filled below.
            PgmEndDay = (MyWeekDay - 1) + last_day + k
            ReDim Preserve MyQuarterDate(PgmEndDay - 1)

            ' Turns the yyyyMMdd start into a yyyy-MM-dd string that is implicitly converted to
            ' Date. Each cell k then gets start plus k days. For example, "20240128" yields
            ' "20240128", "20240129", and so on across month ends.
            StrDate1 = Mid(strsqlYmd1, 1, 4) & "-" & Mid(strsqlYmd1, 5, 2) & "-" & Mid(strsqlYmd1, 7, 2)
            For k = 0 To (PgmEndDay - 1)

                StrDate2 = DateAdd(DateInterval.Day, k, StrDate1)
                MyQuarterDate(k) = Format(StrDate2.Year, "0000") & Format(StrDate2.Month, "00") & Format(StrDate2.Day, "00")
            Next

            '***** 옵션설정 조회
            Rs_Sub = db.ExecuteReader2("Select f_필터유무,f_월간일정내용한줄,f_일정정렬 from T_Option")
            ' f_필터유무 is read as a string of positional flags: character 1 enables filtering,
            ' character 2 sets LsOptionFilter_Title and character 3 sets LsOptionFilter_Complete.
            ' Any character other than "1", or a missing character, counts as "0".
            If Rs_Sub.Read Then
                If Mid(Trim(Rs_Sub("f_필터유무")), 1, 1) = "1" Then
                    LsOptionFilter = "1"
                Else
                    LsOptionFilter = "0"
                End If
                If Mid(Trim(Rs_Sub("f_필터유무")), 2, 1) = "1" Then
                    LsOptionFilter_Title = "1"
                Else
                    LsOptionFilter_Title = "0"
                End If
                If Mid(Trim(Rs_Sub("f_필터유무")), 3, 1) = "1" Then
                    LsOptionFilter_Complete = "1"
                Else
                    LsOptionFilter_Complete = "0"
                End If
                LsOptionOneLine = Trim(Rs_Sub("f_월간일정내용한줄"))
                LsOptionOrderBy = Trim(Rs_Sub("f_일정정렬"))
            Else
                ' With no option row, LsOptionFilter_Complete, LsOptionOneLine and LsOptionOrderBy
                ' stay empty. This still leads to no filtering, default ordering and multi-line
                ' text.
                LsOptionFilter = "0"
                LsOptionFilter_Title = "0"
            End If
            Rs_Sub.Close()

            LsOptionCompleteWordColor = ""
            ' An empty completion colour means completed tasks are drawn with strikeout; otherwise
            ' the stored value is later passed to Color.FromArgb.
            Rs_Sub = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
            If Rs_Sub.Read Then
                LsOptionCompleteWordColor = Rs_Sub("f_완료시글자색")
            End If
            Rs_Sub.Close()

            ' Every ordering starts with f_년월일 and f_완료 so rows come back grouped by day. Any
            ' value other than "2" to "4", including empty, uses the same order as "1".
            If LsOptionOrderBy = "1" Then
                strOrderBy = " order by f_년월일, f_완료, f_시분초, f_우선순위"
            ElseIf LsOptionOrderBy = "2" Then
                strOrderBy = " order by f_년월일, f_완료, f_우선순위, f_시분초"
            ElseIf LsOptionOrderBy = "3" Then
                strOrderBy = " order by f_년월일, f_완료, f_시분초, f_일정내용"
            ElseIf LsOptionOrderBy = "4" Then
                strOrderBy = " order by f_년월일, f_완료, f_일정내용"
            Else
                strOrderBy = " order by f_년월일, f_완료, f_시분초, f_우선순위"
            End If

            ' Eight query variants share one column list and differ only in whether a text filter
            ' is applied and how f_완료 is restricted. Every variant excludes rows whose f_삭제여부 is
            ' not '0'.
            If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                If LsOptionFilter = "1" Then
                    ' Title=1 with Complete=0 keeps only rows whose f_완료 is not '0'. Title=0 with
                    ' Complete=1 keeps only rows with f_완료 = '0'. Both set or both clear adds no
                    ' completion condition.
                    If LsOptionFilter_Title = "1" And LsOptionFilter_Complete = "0" Then
                        '완료 제외. 완료제외만 하는 경우
                        StrSql = "Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, " _
                               & "f_카테고리, f_우선순위, f_하루종일 from T_Task " _
                               & "where f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' " _
                               & "and f_완료 <> '0' and f_삭제여부 = '0'" & strOrderBy
                        Rs = db.ExecuteReader(StrSql)
                    ElseIf LsOptionFilter_Title = "0" And LsOptionFilter_Complete = "1" Then
                        '미완료만 하는 경우
                        StrSql = "Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, " _
                               & "f_카테고리, f_우선순위, f_하루종일 from T_Task " _
                               & "where f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' " _
                               & "and f_완료 = '0' and f_삭제여부 = '0'" & strOrderBy
                        Rs = db.ExecuteReader(StrSql)
                    Else
                        '전체보기
                        StrSql = "Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, " _
                               & "f_카테고리, f_우선순위, f_하루종일 from T_Task " _
                               & "where f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' " _
                               & "and f_삭제여부 = '0'" & strOrderBy
                        Rs = db.ExecuteReader(StrSql)
                    End If
                Else
                    StrSql = "Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, " _
                           & "f_카테고리, f_우선순위, f_하루종일 from T_Task " _
                           & "where f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' " _
                           & "and f_삭제여부 = '0'" & strOrderBy
                    Rs = db.ExecuteReader(StrSql)
                End If

            Else
                If LsOptionFilter = "1" Then
                    ' The filter text is trimmed and its single quotes doubled before it is placed
                    ' inside the LIKE '%...%' pattern, so a quote in the search box does not end
                    ' the SQL string literal.
                    If LsOptionFilter_Title = "1" And LsOptionFilter_Complete = "0" Then
                        '완료 제외. 완료제외만 하는 경우
                        StrSql = "Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, " _
                               & "f_카테고리, f_우선순위, f_하루종일 from T_Task " _
                               & "where f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' " _
                               & "and f_일정내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_완료 <> '0' and f_삭제여부 = '0'" & strOrderBy
                        Rs = db.ExecuteReader(StrSql)
                    ElseIf LsOptionFilter_Title = "0" And LsOptionFilter_Complete = "1" Then
                        '미완료만
                        StrSql = "Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, " _
                               & "f_카테고리, f_우선순위, f_하루종일 from T_Task " _
                               & "where f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' " _
                               & "and f_일정내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_완료 = '0' and f_삭제여부 = '0'" & strOrderBy
                        Rs = db.ExecuteReader(StrSql)
                    Else
                        '전체보기
                        StrSql = "Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, " _
                               & "f_카테고리, f_우선순위, f_하루종일 from T_Task " _
                               & "where f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' " _
                               & "and f_일정내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0'" & strOrderBy
                        Rs = db.ExecuteReader(StrSql)
                    End If
                Else
                    StrSql = "Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, " _
                           & "f_카테고리, f_우선순위, f_하루종일 from T_Task " _
                           & "where f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' " _
                           & "and f_일정내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0'" & strOrderBy
                    Rs = db.ExecuteReader(StrSql)
                End If
            End If
            k = 0
            While Rs.Read
                ' Every array is grown to k+1 slots on each row with Preserve. The first row
                ' shrinks the initial two-slot arrays to one slot, so the arrays end up exactly as
                ' long as the number of rows read.
                ReDim Preserve ArrFn_년월일(k)
                ReDim Preserve ArrFn_시분초(k)
                ReDim Preserve ArrFn_시분_화면Print(k)
                ReDim Preserve ArrFn_시분_화면Print_Float(k)
                ReDim Preserve ArrFn_시분_엑셀Print(k)
                ReDim Preserve ArrFn_스케쥴내용(k)
                ReDim Preserve ArrFn_완료여부(k)
                ReDim Preserve ArrFn_카테고리번호(k)
                ReDim Preserve ArrFn_카테고리색깔(k)
                ReDim Preserve ArrFn_카테고리제목(k)
                ReDim Preserve ArrFn_카테고리배경색(k)
                ReDim Preserve ArrFn_연결문자(k)
                ReDim Preserve ArrFn_우선순위(k)
                ReDim Preserve ArrFn_글자굵게(k)
                ReDim Preserve ArrFn_글자색(k)
                ReDim Preserve ArrFn_하루종일(k)
                ReDim Preserve ArrFn_마지막일정배경색(k)
                ReDim Preserve ArrFn_글자색적용(k)
                ReDim Preserve ArrFn_글자색여부(k)
                ReDim Preserve ArrFn_id(k)

                ArrFn_년월일(k) = Rs("f_년월일")
                ArrFn_id(k) = Rs("f_id")
                ArrFn_글자굵게(k) = Rs("f_글자굵게")
                ArrFn_글자색(k) = Rs("f_글자색")
                ' A NULL f_글자색여부 is treated as "0", which later sends the row down the
                ' category-colour branch instead of the per-task colour.
                If IsDBNull(Rs("f_글자색여부")) = True Then
                    ArrFn_글자색여부(k) = "0"
                Else
                    ArrFn_글자색여부(k) = Rs("f_글자색여부")
                End If
                ' All-day tasks get no time and are shown with blank padding. Otherwise f_시분초 such
                ' as "093000" becomes "09:30   " for normal rows and the shorter "09:30 " used for
                ' bold rows.
                If Trim(Rs("f_하루종일")) = "1" Then
                    ArrFn_시분초(k) = ""
                    ArrFn_시분_화면Print(k) = "          "
                    ArrFn_시분_화면Print_Float(k) = "        "
                Else
                    ArrFn_시분초(k) = Rs("f_시분초")
                    ArrFn_시분_화면Print(k) = Mid(Rs("f_시분초"), 1, 2) & ":" & Mid(Rs("f_시분초"), 3, 2) & "   "
                    ArrFn_시분_화면Print_Float(k) = Mid(Rs("f_시분초"), 1, 2) & ":" & Mid(Rs("f_시분초"), 3, 2) & " "
                End If
                ' In one-line mode CR and LF are each replaced by a space, so "a" CR LF "b"
                ' becomes "a  b". This pairs with the wrap mode set per grid below.
                If LsOptionOneLine = "1" Then  ''''''''''''' 월간일정내용 한줄로 바뀌었을 때
                    ArrFn_스케쥴내용(k) = Replace(Rs("f_일정내용"), vbCr, " ")
                    ArrFn_스케쥴내용(k) = Replace(ArrFn_스케쥴내용(k), Chr(10), " ")
                Else
                    ArrFn_스케쥴내용(k) = Rs("f_일정내용")
                End If
                ' Priority "9" is shown as blank; any other value is shown trimmed.
                If Trim(Rs("f_우선순위")) = "9" Then
                    ArrFn_우선순위(k) = ""
                Else
                    ArrFn_우선순위(k) = Trim(Rs("f_우선순위"))
                End If

                ' Any f_완료 value other than "0" marks the task as completed ("Yes"), matching the
                ' f_완료 = '0' test used for uncompleted tasks in the queries.
                If Trim(Rs("f_완료")) <> "0" Then
                    ArrFn_완료여부(k) = "Yes"
                Else
                    ArrFn_완료여부(k) = ""
                End If
                ' The temporaries are seeded with defaults before fun카테고리조회 and read back after
                ' it. The results are stored crosswise: the fifth value feeds ArrFn_카테고리색깔, the
                ' fourth feeds ArrFn_글자색적용, the third feeds ArrFn_카테고리배경색 and the first feeds both
                ' ArrFn_카테고리번호 and ArrFn_카테고리제목.
                arrFn_카테고리번호_Temp = Rs("f_카테고리")
                arrFn_카테고리제목_Temp = "일정"
                arrFn_카테고리색깔_Temp = " "
                arrFn_카테고리약어_Temp = " "
                arrFn_카테고리이미지파일_Temp = " "

                fun카테고리조회(arrFn_카테고리번호_Temp, arrFn_카테고리제목_Temp, arrFn_카테고리색깔_Temp, arrFn_카테고리약어_Temp, arrFn_카테고리이미지파일_Temp)
                ArrFn_카테고리번호(k) = arrFn_카테고리번호_Temp
                ArrFn_카테고리색깔(k) = arrFn_카테고리이미지파일_Temp

                ArrFn_카테고리제목(k) = arrFn_카테고리번호_Temp
                ArrFn_카테고리배경색(k) = arrFn_카테고리색깔_Temp
                ArrFn_글자색적용(k) = arrFn_카테고리약어_Temp

                ArrFn_연결문자(k) = ""
                ArrFn_마지막일정배경색(k) = ""

                If Trim(Rs("f_연결문자")) <> "" Then
                    ' Characters 23–28 of the link string are shown as three dot-separated pairs.
                    ' For example, "240315" in those positions becomes "24.03.15".
                    ArrFn_연결문자(k) = Mid(Rs("f_연결문자"), 23, 2) & "." & Mid(Rs("f_연결문자"), 25, 2) & "." & Mid(Rs("f_연결문자"), 27, 2) ' (6자리)

                    ' A second reader looks for a non-deleted task with the same link string on a
                    ' later date. If none exists, this row is marked "Y" as the last of its linked
                    ' series and later gets the str마지막일정배경색 background.
                    Rs_Sub = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + Rs("f_년월일") + "' and f_연결문자 = '" + Rs("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                    If Rs_Sub.Read Then
                        ArrFn_마지막일정배경색(k) = ""
                    Else
                        ArrFn_마지막일정배경색(k) = "Y"
                    End If
                    Rs_Sub.Close()
                End If

                k = k + 1
            End While
            ' YesPlag records whether any row was read, so the render loop can skip the
            ' placeholder slots left when the query returned nothing.
            If k = 0 Then
                YesPlag = False
            Else
                YesPlag = True
            End If

            ' For each visible cell the whole task buffer is scanned and matching dates are added
            ' in query order. Rows are appended to whatever the grid already holds.
            For i = 0 To (PgmEndDay - 1)
                MyGrid = MyGrdArray(i)
                For j = 0 To ArrFn_년월일.Length - 1
                    If YesPlag = False Then Exit For
                    If MyQuarterDate(i) = ArrFn_년월일(j) Then
                        ' With filtering on, a task is added only when the value stored in
                        ' ArrFn_카테고리색깔 (the fifth lookup result) equals "1".
                        If LsOptionFilter = "0" Or (LsOptionFilter = "1" And ArrFn_카테고리색깔(j) = "1") Then
                            If MnuTimeView.Checked = True Then
                                If Trim(ArrFn_글자굵게(j)) = "1" Then
                                    ' The added row's cells are id, display text, "02" plus the
                                    ' raw time, priority, the last-of-series marker and an empty
                                    ' string. With MnuTimeView checked, bold rows use the shorter
                                    ' time prefix.
                                    MyGrid.Rows.Add(ArrFn_id(j), ArrFn_시분_화면Print_Float(j) & ArrFn_스케쥴내용(j), "02" & ArrFn_시분초(j), ArrFn_우선순위(j), ArrFn_마지막일정배경색(j), "")
                                Else
                                    MyGrid.Rows.Add(ArrFn_id(j), ArrFn_시분_화면Print(j) & ArrFn_스케쥴내용(j), "02" & ArrFn_시분초(j), ArrFn_우선순위(j), ArrFn_마지막일정배경색(j), "")
                                End If
                            Else
                                MyGrid.Rows.Add(ArrFn_id(j), ArrFn_스케쥴내용(j), "02" & ArrFn_시분초(j), ArrFn_우선순위(j), ArrFn_마지막일정배경색(j), "")
                            End If

                            ' The grid's tooltip grows by one line per added task, holding the
                            ' first 50 characters of the new row's text cell.
                            ToolTip1.SetToolTip(MyGrid, ToolTip1.GetToolTip(MyGrid) & vbCrLf & Strings.Left(MyGrid.Rows(MyGrid.Rows.Count - 1).Cells(1).Value, 50))


                            ' A new style is built for each row. A completed task gets strikeout
                            ' unless a completion colour is configured, in which case it gets that
                            ' colour instead. Bold is kept for bold tasks either way.
                            Dim dgvcst1 As New DataGridViewCellStyle()
                            If Trim(ArrFn_글자굵게(j)) = "1" And ArrFn_완료여부(j) = "Yes" Then
                                If LsOptionCompleteWordColor = "" Then
                                    dgvcst1.Font = New Font(MyGrid.DefaultCellStyle.Font, FontStyle.Bold Or FontStyle.Strikeout)
                                Else
                                    dgvcst1.ForeColor = Color.FromArgb(LsOptionCompleteWordColor)
                                    dgvcst1.Font = New Font(MyGrid.DefaultCellStyle.Font, FontStyle.Bold)
                                End If
                            ElseIf Trim(ArrFn_글자굵게(j)) = "1" And ArrFn_완료여부(j) = "" Then
                                dgvcst1.Font = New Font(MyGrid.DefaultCellStyle.Font, FontStyle.Bold)
                            ElseIf Trim(ArrFn_글자굵게(j)) = "0" And ArrFn_완료여부(j) = "Yes" Then
                                If LsOptionCompleteWordColor = "" Then
                                    dgvcst1.Font = New Font(MyGrid.DefaultCellStyle.Font, FontStyle.Strikeout)
                                Else
                                    dgvcst1.ForeColor = Color.FromArgb(LsOptionCompleteWordColor)
                                End If
                            ElseIf Trim(ArrFn_글자굵게(j)) = "0" And ArrFn_완료여부(j) = "" Then
                            End If
                            ' The per-task colour (f_글자색) applies only when f_글자색여부 is "1";
                            ' otherwise the colour in ArrFn_글자색적용 is used. In both branches a
                            ' configured completion colour on a completed task wins.
                            If Trim(ArrFn_글자색여부(j)) = "1" Then
                                If ArrFn_완료여부(j) = "Yes" And Not (LsOptionCompleteWordColor = "") Then
                                Else
                                    dgvcst1.ForeColor = Color.FromArgb(ArrFn_글자색(j))
                                End If

                                ' Background precedence: the last of a linked series first, then
                                ' category "i0" takes the grid background, then "-1" leaves the
                                ' background unset. Otherwise the stored category colour is
                                ' applied.
                                If ArrFn_마지막일정배경색(j) = "Y" Then
                                    dgvcst1.BackColor = Color.FromArgb(str마지막일정배경색)
                                ElseIf ArrFn_카테고리번호(j) = "i0" Then
                                    dgvcst1.BackColor = MyGrid.BackgroundColor
                                ElseIf ArrFn_카테고리배경색(j) = "-1" Then
                                Else
                                    dgvcst1.BackColor = Color.FromArgb(ArrFn_카테고리배경색(j))
                                End If
                            Else
                                If ArrFn_완료여부(j) = "Yes" And Not (LsOptionCompleteWordColor = "") Then
                                Else
                                    dgvcst1.ForeColor = Color.FromArgb(ArrFn_글자색적용(j))
                                End If

                                If ArrFn_마지막일정배경색(j) = "Y" Then
                                    dgvcst1.BackColor = Color.FromArgb(str마지막일정배경색)
                                ElseIf ArrFn_카테고리번호(j) = "i0" Then
                                    dgvcst1.BackColor = MyGrid.BackgroundColor
                                ElseIf ArrFn_카테고리배경색(j) = "-1" Then
                                Else
                                    dgvcst1.BackColor = Color.FromArgb(ArrFn_카테고리배경색(j))
                                End If
                            End If
                            MyGrid.Rows(MyGrid.Rows.Count - 1).DefaultCellStyle = dgvcst1
                            dgvcst1 = Nothing
                        End If
                        ' Wrap mode and row auto-sizing are reapplied whenever a task's date
                        ' matches this cell, including when the row was skipped by the category
                        ' filter.
                        If LsOptionOneLine = "1" Then
                            MyGrid.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.False
                        Else

                            MyGrid.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        End If
                        MyGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
                    End If
                Next
                ' Clears the automatic selection the grid makes after rows are added, so no day
                ' cell looks selected after a rebuild.
                MyGrid.ClearSelection()
            Next

            Rs.Close()
        Catch exc As Exception
            ' Both readers are closed here only if they are still open, since an exception may
            ' occur while either one is active.
            If Rs_Sub IsNot Nothing AndAlso Not Rs_Sub.IsClosed Then Rs_Sub.Close()
            If Rs IsNot Nothing AndAlso Not Rs.IsClosed Then Rs.Close()
            MsgBox(exc.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub
    Private Sub GrdDay_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try

            ' The clicked grid is kept in the form-level SelectedGrid for use by other handlers.
            SelectedGrid = CType(sender, DataGridView)


            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
            ' DayClick_plag is set before the date update. The date picker then takes the date in
            ' the sixth cell of the grid's first row, read as yyyyMMdd.
            DayClick_plag = True

            '== 검색 쉽게 하기 위해서 추가 2009.02.02
            DtpMdate.Value = New Date(Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 1, 4)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 5, 2)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 7, 2)))

            ' When several rows are already selected, the selection is left intact and the month
            ' is not rebuilt.
            If SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected) > 1 Then Exit Sub
            ' A right-click on a data row replaces the selection with just that row and focuses
            ' the grid, so a following context action targets the clicked task.
            If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then

                SelectedGrid.ClearSelection()

                SelectedGrid.Rows(e.RowIndex).Selected = True
                SelectedGrid.Select()
            End If
            ' When the clicked day belongs to another month, the calendar is rebuilt around the
            ' new DtpMdate date, and the flag is reset so later clicks do not rebuild again.
            If str다른달날짜선택 = True Then
                Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
                str다른달날짜선택 = False
            End If

        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub
    Private Sub GrdDay_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub
    Private Sub GrdDay_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub
End Class
