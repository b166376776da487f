' Fills each day cell of a monthly grid with a day header and with special-day entries. The single
' method first builds a table with one column per cell, holding the cell's Gregorian date, the
' date returned by fun양음변환 and a flag from that call. It then gathers entries into parallel arrays
' that share one running index. They come from the built-in HolidayArray and HolidayArrayFix lists
' when StrHolidaySelect is "1", and from four T_Holiday queries. Last it walks MyGrdArray to add
' rows, styles, tooltips and background colors. The table must be built first, because holiday
' matching, the lunar query bounds and every lunar-to-cell date mapping read from it.
Partial Public Class FrmMonthly
    Inherits Form

    ''' <summary>
    ''' Fills every cell of MyGrdArray for one displayed range. strsqlYmd1 must be a yyyyMMdd string
    ''' giving the date of the first cell, and strsqlYmd1 and strsqlYmd2 bound the solar queries.
    ''' MyWeekDay and last_day set the cell count. The header row is always added as the first row
    ''' of each cell and later styled as Rows(0), so each grid is expected to hold no rows on entry.
    ''' It reads and writes form state: msg특기사항알림, SelectedGrid, ToolTip1, and the MnuLunarView and
    ''' MnuTimeView check states.
    ''' </summary>
    Private Sub View_특기사항(ls_Year As String, ls_mon As String, last_day As Integer, MyWeekDay As Integer, strsqlYmd1 As String, strsqlYmd2 As String)

        ' One reader variable serves the option query and all four T_Holiday queries in turn, and
        ' each reader is closed before the next one is assigned.
        Dim ds1 As OleDb.OleDbDataReader

        Dim ls_StartDate As String
        Dim v_filterYN As String = ""
        Dim ls_sDate1 As String = ""
        Dim ls_sDate2 As String = ""

        Dim grd_cur As DataGridView
        Dim irow_cnt As Integer
        Dim li_tot_col As Integer
        Dim chkTodaySchExist As Boolean

        Dim ldt_Mdate As Date
        Dim ldt_Fdate As Date
        Dim ls_Todate As String
        Dim ls_Havetag As Boolean = False

        ' Row 0 holds the converted date, row 1 the Gregorian date and row 2 "1" or "0" from
        ' ToodayNowChk, one column per grid cell, all as yyyyMMdd strings. It starts at 3x2 and is
        ' widened to li_tot_col columns only when the start year passes the range check.
        Dim lsa_YearMonthDayCal(2, 1) As String

        ' lsa_id through lsa_ctg_color are parallel arrays, and index i describes one entry across
        ' all of them. Each append grows every array to index i before filling it, so after n
        ' appends each array has exactly n elements. Despite its name, lsa_backcolor carries the
        ' bold flag f_글자굵게. lsa_ctg_back_color holds "1" for t1-category entries, and that value
        ' is what the filter option tests.
        Dim lsa_id(1) As String
        Dim lsa_content(1) As String
        Dim lsa_ldate(1) As String

        Dim lsa_usefg(1) As String
        Dim lsa_luni(0) As String
        Dim lsa_backcolor(1) As String
        Dim lsa_color(1) As String
        Dim lsa_alarm_date(1) As String
        Dim lsa_ctg(1) As String
        Dim lsa_ctg_from(1) As String
        Dim lsa_ctg_code(1) As String
        Dim lsa_ctg_back_color(1) As String
        Dim lsa_ctg_color(1) As String
        ' Passed to fun양음변환 on every call and read back afterwards. Its value for each cell
        ' becomes row 2 of the table, which selects the "(윤)" label and makes lunar entries skip
        ' that cell.
        Dim ToodayNowChk As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        Dim chk As Boolean = False
        Dim lstr_ImsiDateNewYear, lstr_ImsiDateNewYear2 As String
        Dim ldtDate1 As Date
        Dim yoil As System.DayOfWeek

        Dim YearSc As Long
        Dim Yun출력 As String
        Dim Yun출력2 As String

        Dim Yunflag As Boolean = False
        Dim chkTempFgOther As Boolean
        Dim ls_ctg As String

        Try

            ' Reads the filter option from T_Option. Only a first character of "1" turns filtering
            ' on, and an empty table or any other value leaves it off ("0").
            ds1 = db.ExecuteReader2("Select f_필터유무 from T_Option")
            If ds1.Read Then
                If Mid(Trim(ds1("f_필터유무")), 1, 1) = "1" Then
                    v_filterYN = "1"
                Else
                    v_filterYN = "0"
                End If
            Else
                v_filterYN = "0"
            End If
            ds1.Close()

            Dim KLC As New System.Globalization.KoreanLunisolarCalendar
            msg특기사항알림 = ""
            ' Computes how many trailing cells follow the last day of the month so the grid fills
            ' 5 or 6 rows of 7. With MyWeekDay 1 and last_day 28, 35-0-28 gives 7. With MyWeekDay
            ' 7 and last_day 31, 35-6-31 gives -2, so the 6-row formula gives 42-6-31 = 5.
            irow_cnt = 5 * 7 - (MyWeekDay - 1) - last_day
            If irow_cnt < 0 Then irow_cnt = 6 * 7 - (MyWeekDay - 1) - last_day

            ' The result is always 35 or 42, the total number of cells. The two examples above
            ' give 0+28+7 = 35 and 6+31+5 = 42.
            li_tot_col = (MyWeekDay - 1) + last_day + irow_cnt

            ' Padding prefixes for the time view: ten spaces for normal entries and eight for bold
            ' ones.
            Yun출력 = "          "
            Yun출력2 = "        "

            ls_Havetag = False
            ToodayNowChk = True

            '--------------------------------------------------------------------------------------
            ' 음력에서 양력으로 환산한 년.월.일 을 배열에 설정 한다.
            '--------------------------------------------------------------------------------------
            If Val(Mid(strsqlYmd1, 1, 4)) > 1000 And Val(Mid(strsqlYmd1, 1, 4)) < KLC.MaxSupportedDateTime.Year.ToString Then

                ' 양력 변환 배열 설정
                ReDim Preserve lsa_YearMonthDayCal(2, li_tot_col - 1)

                ' Runs only when the year in strsqlYmd1 is above 1000 and below the maximum year
                ' of KoreanLunisolarCalendar. Cell 0's date is built from the yyyyMMdd parts of
                ' strsqlYmd1, and every later cell is that date plus its index.
                ldt_Fdate = CDate(Mid(strsqlYmd1, 1, 4) & "-" & Mid(strsqlYmd1, 5, 2) & "-" & Mid(strsqlYmd1, 7, 2))

                ' Yunflag and chk pick the converted range ls_sDate1..ls_sDate2 for the lunar
                ' non-repeating query. ls_sDate1 is the converted date of the first cell whose
                ' flag is False. ls_sDate2 keeps updating until a flagged cell appears after that
                ' point. If all 35 flags are False, the range runs from cell 0 to cell 34. If
                ' cells 20 onward are flagged, chk turns True at cell 20 before ls_sDate2 is
                ' assigned, so the range ends at cell 19.
                Yunflag = False
                chk = False
                For ni = 0 To li_tot_col - 1
                    ldt_Mdate = DateAdd(DateInterval.Day, ni, ldt_Fdate)
                    Dim systemyear As Short = ldt_Mdate.Year
                    Dim systemmonth As Short = ldt_Mdate.Month
                    Dim systemday As Short = ldt_Mdate.Day

                    ' fun양음변환 rewrites the three Short values and ToodayNowChk in place. The
                    ' values after the call fill row 0 and row 2, while ldt_Mdate still supplies
                    ' the Gregorian row 1.
                    fun양음변환(systemyear, systemmonth, systemday, ToodayNowChk)

                    If Yunflag = False And ToodayNowChk = False Then
                        ls_sDate1 = Format(systemyear, "0000") & Format(systemmonth, "00") & Format(systemday, "00")
                        Yunflag = True
                    ElseIf Yunflag = True And chk = False And ToodayNowChk = True Then
                        chk = True
                    End If
                    If chk = False Then ls_sDate2 = Format(systemyear, "0000") & Format(systemmonth, "00") & Format(systemday, "00")
                    lsa_YearMonthDayCal(0, ni) = Format(systemyear, "0000") & Format(systemmonth, "00") & Format(systemday, "00")
                    lsa_YearMonthDayCal(1, ni) = Format(ldt_Mdate.Year, "0000") & Format(ldt_Mdate.Month, "00") & Format(ldt_Mdate.Day, "00")
                    If ToodayNowChk = True Then
                        lsa_YearMonthDayCal(2, ni) = "1"
                    Else
                        lsa_YearMonthDayCal(2, ni) = "0"
                    End If
                Next ni
            Else
                ' Out-of-range years give both lunar bounds the string "1000" and leave the table
                ' at its declared size.
                ls_sDate1 = 1000
                ls_sDate2 = 1000
            End If

            '--------------------------------------------------------------------------------------
            ' 양력 음력 관련
            '--------------------------------------------------------------------------------------

            j = 0
            k = 0
            ' From here on, i counts the collected entries across all sources and is the next free
            ' slot in every parallel array.
            i = 0
            ' 양력
            If StrHolidaySelect = "1" Then
                ' Built-in holiday block, used only when StrHolidaySelect is "1". For every cell
                ' it re-evaluates every HolidayArray entry, and lunar entries scan all cells
                ' again. The work therefore grows as cells × entries × cells.
                lstr_ImsiDateNewYear = ""
                Dim ReturnCategory As String = "t1"
                Const paramJobName As String = "특기"
                Dim ReturnSymbolClass As String = " "
                Dim ReturnBackColor As String = " "
                Dim ReturnForeColor As String = " "
                ' Looks up the styling for category "t1". The third argument later becomes the
                ' entry's back color (lsa_ctg_code) and the fourth its fore color (lsa_ctg_color).
                ' lsa_lunfg "1" goes into lsa_ctg_back_color, so built-in holidays pass the filter
                ' when it is on.
                fun카테고리조회(ReturnCategory, paramJobName, ReturnSymbolClass, ReturnBackColor, ReturnForeColor)

                ls_ctg = ReturnCategory
                Dim lsa_lunfg As String = "1"
                Dim ls_ctg_from As String = "t1"
                Dim ls_ctg_code As String = ReturnSymbolClass
                Dim ls_ctg_backcolor As String = ReturnBackColor

                ' Rebuilt here because this block can run even when the conversion table was not
                ' built.
                ldt_Fdate = CDate(Mid(strsqlYmd1, 1, 4) & "-" & Mid(strsqlYmd1, 5, 2) & "-" & Mid(strsqlYmd1, 7, 2))

                For ni = 0 To li_tot_col - 1

                    ldt_Mdate = DateAdd(DateInterval.Day, ni, ldt_Fdate)
                    ls_Todate = ldt_Mdate.Year.ToString("0000") & ldt_Mdate.Month.ToString("00") & ldt_Mdate.Day.ToString("00")

                    ' HolidayArray columns as read here: (0,k) is MMDD, (1,k) is "0" for a fixed
                    ' solar date and any other value for a date matched through the table, and
                    ' (2,k) is the display text. Both result strings are cleared for each k, so a
                    ' substitute date never carries over to the next entry.
                    For k = 0 To HolidayArray.GetUpperBound(1)

                        lstr_ImsiDateNewYear = ""
                        lstr_ImsiDateNewYear2 = ""
                        If HolidayArray(1, k) = "0" Then

                            ' A solar entry is dated with the current cell's year. The holiday
                            ' entry itself is added whatever the year. The "20130101" gate applies
                            ' only to substitute dates, and the string comparison works because
                            ' both sides are yyyyMMdd.
                            lstr_ImsiDateNewYear = Mid(ls_Todate, 1, 4) & HolidayArray(0, k)
                            If lstr_ImsiDateNewYear > "20130101" Then
                                ' For 0505, a Sunday makes 0506 the substitute and a Saturday
                                ' makes 0507.
                                If HolidayArray(0, k) = "0505" Then

                                    ldtDate1 = CDate(Mid(ls_Todate, 1, 4) & "-" & "05" & "-" & "05")
                                    yoil = ldtDate1.DayOfWeek
                                    If yoil = 0 Then
                                        lstr_ImsiDateNewYear2 = Mid(ls_Todate, 1, 4) & "0506"
                                    ElseIf yoil = System.DayOfWeek.Saturday Then
                                        lstr_ImsiDateNewYear2 = Mid(ls_Todate, 1, 4) & "0507"
                                    End If

                                    ' Second 0505 check. fun음양변환 rewrites month 4, day 8 of the
                                    ' cell's year in place. If the result formats as "0505" and
                                    ' that day falls on a weekday, 0506 becomes the substitute,
                                    ' replacing any value set above. If the call throws, a message
                                    ' box is shown and the values left in YunMonth and YunDay are
                                    ' used.
                                    YearSc = Val(Mid(ls_Todate, 1, 4))
                                    Dim YunMonth As Short = 4
                                    Dim YunDay As Short = 8

                                    Try

                                        fun음양변환(YearSc, YunMonth, YunDay)
                                    Catch ex As Exception

                                        MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Text)
                                    End Try

                                    If Format(YunMonth, "00") & Format(YunDay, "00") = "0505" Then

                                        ldtDate1 = CDate(Mid(ls_Todate, 1, 4) & "-" & "05" & "-" & "05")
                                        yoil = ldtDate1.DayOfWeek
                                        If yoil <> System.DayOfWeek.Saturday And yoil <> System.DayOfWeek.Sunday Then
                                            lstr_ImsiDateNewYear2 = Mid(ls_Todate, 1, 4) & "0506"
                                        End If
                                    End If
                                End If
                            End If
                        Else

                            ' A non-solar entry scans every cell, and the first match ends the
                            ' scan through Exit For.
                            For i1 = 0 To li_tot_col - 1
                                ' The "1231" entry is found without the table. Month 1, day 1 of
                                ' the cell's year goes through fun음양변환 and one day is subtracted,
                                ' giving the day before.
                                If HolidayArray(0, k) = "1231" Then
                                    ' 음력 설날 체크

                                    YearSc = Val(Mid(ls_Todate, 1, 4))
                                    Dim YunMonth As Short = 1
                                    Dim YunDay As Short = 1

                                    Try

                                        fun음양변환(YearSc, YunMonth, YunDay)
                                    Catch ex As Exception

                                        MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Text)
                                    End Try


                                    ' Parses the values returned by the conversion. If it returned
                                    ' the third day of a month, the steps below give the second
                                    ' day as the holiday date.
                                    ldtDate1 = CDate(Format(YearSc, "0000") & "-" & Format(YunMonth, "00") & "-" & Format(YunDay, "00"))

                                    ldtDate1 = DateAdd(DateInterval.Day, -1, ldtDate1)

                                    lstr_ImsiDateNewYear = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")

                                    ' 임시 휴일 적용
                                    If lstr_ImsiDateNewYear > "20130101" Then
                                        ldtDate1 = CDate(Mid(lstr_ImsiDateNewYear, 1, 4) & "-" & Mid(lstr_ImsiDateNewYear, 5, 2) & "-" & Mid(lstr_ImsiDateNewYear, 7, 2))
                                        yoil = ldtDate1.DayOfWeek
                                        ' When that day before is a Sunday, the substitute is
                                        ' three days later.
                                        If yoil = 0 Then
                                            ldtDate1 = DateAdd(DateInterval.Day, 3, ldtDate1)
                                            lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                        End If
                                    End If

                                    Exit For

                                Else

                                    ' Finds the cell whose converted date equals the current
                                    ' cell's year plus the entry's MMDD and whose flag is not "1",
                                    ' then takes that cell's Gregorian date as the holiday date.
                                    If lsa_YearMonthDayCal(0, i1) = Mid(ls_Todate, 1, 4) & HolidayArray(0, k) AndAlso lsa_YearMonthDayCal(2, i1) <> "1" Then

                                        lstr_ImsiDateNewYear = lsa_YearMonthDayCal(1, i1)

                                        If lstr_ImsiDateNewYear > "20130101" Then
                                            ' Mid from position 5 with length 8 returns the rest
                                            ' of the 8-character string, so this compares the
                                            ' converted MMDD.
                                            If Mid(lsa_YearMonthDayCal(0, i1), 5, 8) = "0101" Then
                                                ' 음력 설날 다음날이 일요일 
                                                ldtDate1 = CDate(Mid(lstr_ImsiDateNewYear, 1, 4) & "-" & Mid(lstr_ImsiDateNewYear, 5, 2) & "-" & Mid(lstr_ImsiDateNewYear, 7, 2))
                                                yoil = ldtDate1.DayOfWeek
                                                ' For 0101, a Sunday moves the substitute two days
                                                ' on. For 0102 below, a Sunday moves it one day on.
                                                If yoil = 0 Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 2, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                End If
                                            ElseIf Mid(lsa_YearMonthDayCal(0, i1), 5, 8) = "0102" Then
                                                ' 음력 설날 다음날이 일요일 
                                                ldtDate1 = CDate(Mid(lstr_ImsiDateNewYear, 1, 4) & "-" & Mid(lstr_ImsiDateNewYear, 5, 2) & "-" & Mid(lstr_ImsiDateNewYear, 7, 2))
                                                yoil = ldtDate1.DayOfWeek
                                                If yoil = 0 Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 1, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                End If
                                            ElseIf Mid(lsa_YearMonthDayCal(0, i1), 5, 8) = "0814" Then
                                                ldtDate1 = CDate(Mid(lstr_ImsiDateNewYear, 1, 4) & "-" & Mid(lstr_ImsiDateNewYear, 5, 2) & "-" & Mid(lstr_ImsiDateNewYear, 7, 2))
                                                ' 추석 일요일 겹칠때

                                                '--------------------------------------------------------------------------------------------------
                                                '추석이 토,일요일인 경우에는 다음 첫번째 토요일에서 다시 월요일까지 하루 더 늘어나서 월화수 3일이 명절 
                                                '추석이 토,일요일인 경우에는 다음 첫번째 토요일에서 다시 화요일까지 하루 더 늘어나서 월화수 3일이 명절 
                                                '--------------------------------------------------------------------------------------------------
                                                Dim doChk As Boolean = False

                                                ' Rules for 0814, based on the weekday of its
                                                ' Gregorian date. The first check handles a Sunday
                                                ' whose date three days later formats as 1003 or
                                                ' 1009, and the chain below handles the rest.
                                                yoil = ldtDate1.DayOfWeek
                                                doChk = yoil = System.DayOfWeek.Sunday
                                                ' In that case the substitute is four days later.
                                                ' Exit For leaves the cell scan at once, skipping
                                                ' the chain below.
                                                If doChk And (DateAdd(DateInterval.Day, 3, ldtDate1).ToString("MMdd") = "1003" Or DateAdd(DateInterval.Day, 3, ldtDate1).ToString("MMdd") = "1009") Then  ' 2015년추석 나중날 4일에 겹칠때

                                                    ldtDate1 = DateAdd(DateInterval.Day, 4, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")

                                                    Exit For
                                                End If


                                                ' The chain for 0814: a Sunday gives +3. With the
                                                ' date formatting as 1003 or 1009, Saturday and
                                                ' Friday give nothing, Thursday gives +4 and any
                                                ' other weekday gives +3. Dates not formatting as
                                                ' 1003 or 1009 get no substitute unless they fall on
                                                ' a Sunday.
                                                If yoil = 0 Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 3, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                ElseIf (yoil = System.DayOfWeek.Saturday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009")) Then '--------------------------------2016년 추석연속 4일에 겹칠때
                                                ElseIf (yoil = System.DayOfWeek.Friday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009")) Then '--------------------------------2016년 추석연속 3일에서 하루 더 추가하여 월요일까지 명절 
                                                ElseIf (yoil = System.DayOfWeek.Thursday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009")) Then '--------------------------------2016년 추석 겹칠때 //화요일 4일
                                                    ldtDate1 = DateAdd(DateInterval.Day, 4, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                ElseIf ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009" Then ' 2015년추석 첫날 3일에 겹칠때
                                                    ldtDate1 = DateAdd(DateInterval.Day, 3, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                End If

                                            ElseIf Mid(lsa_YearMonthDayCal(0, i1), 5, 8) = "0815" Then
                                                ldtDate1 = CDate(Mid(lstr_ImsiDateNewYear, 1, 4) & "-" & Mid(lstr_ImsiDateNewYear, 5, 2) & "-" & Mid(lstr_ImsiDateNewYear, 7, 2))
                                                ' 추석 다음날 일요일 겹칠때

                                                yoil = ldtDate1.DayOfWeek
                                                '---------------------------------2016년 추석 겹칠때
                                                Dim doChk As Boolean = yoil = System.DayOfWeek.Sunday
                                                ' The chain for 0815: a Sunday whose date two days
                                                ' later formats as 1003 or 1009 gives +3, and any
                                                ' other Sunday gives +2. With the date formatting as
                                                ' 1003 or 1009, Saturday and Monday give nothing,
                                                ' Friday gives +3 and any other weekday gives +2.
                                                If doChk And (DateAdd(DateInterval.Day, 2, ldtDate1).ToString("MMdd") = "1003" Or DateAdd(DateInterval.Day, 2, ldtDate1).ToString("MMdd") = "1009") Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 3, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                ElseIf yoil = 0 Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 2, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                ElseIf yoil = System.DayOfWeek.Saturday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009") Then
                                                ElseIf yoil = System.DayOfWeek.Friday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009") Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 3, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                ElseIf (yoil = System.DayOfWeek.Monday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009")) Then '--------------------------------2016년 추석 겹칠때
                                                ElseIf ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009" Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 2, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                End If
                                            ElseIf Mid(lsa_YearMonthDayCal(0, i1), 5, 8) = "0816" Then
                                                ldtDate1 = CDate(Mid(lstr_ImsiDateNewYear, 1, 4) & "-" & Mid(lstr_ImsiDateNewYear, 5, 2) & "-" & Mid(lstr_ImsiDateNewYear, 7, 2))
                                                ' 추석 다음날 일요일 겹칠때
                                                yoil = ldtDate1.DayOfWeek
                                                Dim doChk As Boolean = yoil = System.DayOfWeek.Sunday
                                                ' The chain for 0816: a Sunday whose next day
                                                ' formats as 1003 or 1009 gives +2, and any other
                                                ' Sunday gives +1. With the date formatting as 1003
                                                ' or 1009, Saturday gives +2, Monday and Tuesday
                                                ' give nothing, and any other weekday gives +1.
                                                If doChk And (DateAdd(DateInterval.Day, 1, ldtDate1).ToString("MMdd") = "1003" Or DateAdd(DateInterval.Day, 1, ldtDate1).ToString("MMdd") = "1009") Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 2, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                ElseIf yoil = 0 Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 1, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                ElseIf yoil = System.DayOfWeek.Saturday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009") Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 2, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                ElseIf yoil = System.DayOfWeek.Monday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009") Or yoil = System.DayOfWeek.Tuesday And (ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009") Then '--------------------------------2016년 추석 겹칠때
                                                ElseIf ldtDate1.ToString("MMdd") = "1003" Or ldtDate1.ToString("MMdd") = "1009" Then
                                                    ldtDate1 = DateAdd(DateInterval.Day, 1, ldtDate1)
                                                    lstr_ImsiDateNewYear2 = ldtDate1.Year.ToString("0000") & ldtDate1.Month.ToString("00") & ldtDate1.Day.ToString("00")
                                                End If
                                            End If

                                        End If
                                        ' The scan stops at the first matching cell, whether or
                                        ' not the year gate passed.
                                        Exit For

                                    End If

                                End If
                            Next i1

                        End If

                        ' Appends the holiday itself when the current cell is its date. The fixed
                        ' values are id "99999", colour flag "0" (so the fore color comes from the
                        ' category), alarm "9999" (which stays out of the alarm message) and luni
                        ' "0" (so it is never skipped on flagged cells).
                        If lstr_ImsiDateNewYear = ls_Todate Then

                            ReDim Preserve lsa_ctg_color(i)
                            ReDim Preserve lsa_ctg_back_color(i)
                            ReDim Preserve lsa_ctg_code(i)
                            ReDim Preserve lsa_ctg_from(i)
                            ReDim Preserve lsa_ctg(i)
                            ReDim Preserve lsa_alarm_date(i)
                            ReDim Preserve lsa_luni(i)   '음력 양력 구분 0 양력 1 음력

                            ReDim Preserve lsa_backcolor(i)
                            ReDim Preserve lsa_color(i)
                            ReDim Preserve lsa_usefg(i)
                            ReDim Preserve lsa_ldate(i)

                            ReDim Preserve lsa_content(i)
                            ReDim Preserve lsa_id(i)
                            lsa_id(i) = "99999"
                            lsa_content(i) = HolidayArray(2, k)
                            lsa_ldate(i) = ls_Todate
                            lsa_usefg(i) = "0"
                            lsa_color(i) = " -16777216"
                            lsa_backcolor(i) = "0"
                            lsa_alarm_date(i) = "9999"
                            lsa_luni(i) = "0"      '음력 양력 구분 
                            lsa_ctg(i) = ls_ctg
                            lsa_ctg_back_color(i) = lsa_lunfg
                            lsa_ctg_from(i) = ls_ctg_from
                            lsa_ctg_code(i) = ls_ctg_code
                            lsa_ctg_color(i) = ls_ctg_backcolor
                            i = i + 1
                        End If
                        ' Appends a substitute-holiday entry when the current cell equals the
                        ' computed substitute date. Every entry is re-evaluated for every cell, so
                        ' the substitute lands on its own cell even when the day that caused it is
                        ' another cell.
                        If ls_Todate = lstr_ImsiDateNewYear2 Then
                            ReDim Preserve lsa_ctg_color(i)
                            ReDim Preserve lsa_ctg_back_color(i)
                            ReDim Preserve lsa_ctg_code(i)
                            ReDim Preserve lsa_ctg_from(i)
                            ReDim Preserve lsa_ctg(i)
                            ReDim Preserve lsa_alarm_date(i)
                            ReDim Preserve lsa_luni(i)   '음력 양력 구분 0 양력 1 음력

                            ReDim Preserve lsa_backcolor(i)
                            ReDim Preserve lsa_color(i)
                            ReDim Preserve lsa_usefg(i)
                            ReDim Preserve lsa_ldate(i)

                            ReDim Preserve lsa_content(i)
                            ReDim Preserve lsa_id(i)
                            lsa_id(i) = "99999"
                            lsa_content(i) = "대체공휴일"
                            lsa_ldate(i) = lstr_ImsiDateNewYear2
                            lsa_usefg(i) = "0"
                            lsa_color(i) = " -16777216"
                            lsa_backcolor(i) = "0"
                            lsa_alarm_date(i) = "9999"
                            lsa_luni(i) = "0"      '음력 양력 구분 
                            lsa_ctg(i) = ls_ctg
                            lsa_ctg_back_color(i) = lsa_lunfg
                            lsa_ctg_from(i) = ls_ctg_from
                            lsa_ctg_code(i) = ls_ctg_code
                            lsa_ctg_color(i) = ls_ctg_backcolor
                            i = i + 1

                        End If
                    Next

                    ' HolidayArrayFix entries match a full yyyyMMdd exactly. Only rows whose (1,k)
                    ' is "0" are considered, and they get the same fixed styling as built-in
                    ' holidays.
                    For k = 0 To HolidayArrayFix.GetUpperBound(1)
                        If HolidayArrayFix(1, k) = "0" Then
                            If ls_Todate = HolidayArrayFix(0, k) Then

                                ReDim Preserve lsa_ctg_color(i)
                                ReDim Preserve lsa_ctg_back_color(i)
                                ReDim Preserve lsa_ctg_code(i)
                                ReDim Preserve lsa_ctg_from(i)
                                ReDim Preserve lsa_ctg(i)
                                ReDim Preserve lsa_alarm_date(i)
                                ReDim Preserve lsa_luni(i)   '음력 양력 구분 0 양력 1 음력

                                ReDim Preserve lsa_backcolor(i)
                                ReDim Preserve lsa_color(i)
                                ReDim Preserve lsa_usefg(i)
                                ReDim Preserve lsa_ldate(i)

                                ReDim Preserve lsa_content(i)
                                ReDim Preserve lsa_id(i)
                                lsa_id(i) = "99999"
                                lsa_content(i) = HolidayArrayFix(2, k)
                                lsa_ldate(i) = ls_Todate
                                lsa_usefg(i) = "0"
                                lsa_color(i) = " -16777216"
                                lsa_backcolor(i) = "0"
                                lsa_alarm_date(i) = "9999"
                                lsa_luni(i) = "0"      '음력 양력 구분 
                                lsa_ctg(i) = ls_ctg
                                lsa_ctg_back_color(i) = lsa_lunfg
                                lsa_ctg_from(i) = ls_ctg_from
                                lsa_ctg_code(i) = ls_ctg_code
                                lsa_ctg_color(i) = ls_ctg_backcolor
                                i = i + 1
                            End If
                        End If
                    Next
                Next
            End If

            '--------------------------------------------------------------------------------------
            ' 반복 없는 양력 특기사항
            '--------------------------------------------------------------------------------------
            If StrHolidaySelect = "0" Then
                ' Non-repeating solar rows dated between strsqlYmd1 and strsqlYmd2 inclusive,
                ' compared as strings. Filter text from FrmMain adds a LIKE '%text%' condition
                ' with single quotes doubled. Any StrHolidaySelect other than "0" excludes
                ' category t1, even values that skipped the built-in block.
                If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                    ds1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') and f_삭제여부 = '0' order by f_년월일")
                Else
                    ds1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                End If
            Else
                If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                    ds1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                Else
                    ds1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")

                End If
            End If
            ' Each row becomes one entry. A null f_글자색여부 becomes "0" and a null f_알람예고일 becomes
            ' "9999", which keeps the row out of the alarm message.
            Do Until ds1.Read = False
                ReDim Preserve lsa_ctg_color(i)
                ReDim Preserve lsa_ctg_back_color(i)
                ReDim Preserve lsa_ctg_code(i)
                ReDim Preserve lsa_ctg_from(i)
                ReDim Preserve lsa_ctg(i)
                ReDim Preserve lsa_alarm_date(i)
                ReDim Preserve lsa_luni(i)   '음력 양력 구분 0 양력 1 음력

                ReDim Preserve lsa_backcolor(i)
                ReDim Preserve lsa_color(i)
                ReDim Preserve lsa_usefg(i)
                ReDim Preserve lsa_ldate(i)

                ReDim Preserve lsa_content(i)
                ReDim Preserve lsa_id(i)

                lsa_id(i) = ds1("f_id")
                lsa_content(i) = ds1("f_특기내용")
                lsa_ldate(i) = ds1("f_년월일")
                lsa_color(i) = ds1("f_글자색")
                chkTempFgOther = IsDBNull(ds1("f_글자색여부"))
                If chkTempFgOther = True Then
                    lsa_usefg(i) = "0"
                Else
                    lsa_usefg(i) = ds1("f_글자색여부")
                    '0 사용 영역 안함  1 사용함
                End If

                lsa_backcolor(i) = Trim(ds1("f_글자굵게"))
                chkTempFgOther = IsDBNull(ds1("f_알람예고일"))
                If chkTempFgOther = True Then
                    lsa_alarm_date(i) = "9999"
                Else
                    lsa_alarm_date(i) = Trim(ds1("f_알람예고일"))
                End If
                lsa_luni(i) = Trim(ds1("f_음력"))                    '음력 양력 구분 

                ls_ctg = ds1("f_카테고리")      ' 카테고리 Combo Bind
                Dim className As String = "특기"
                Dim classCode As String = " "
                Dim symbolPath As String = " "
                Dim symbolClass As String = " "

                ' Fills classCode (back color), symbolPath (fore color) and symbolClass for the
                ' row's category. A t1 row stores "1" instead of symbolClass, so it passes the
                ' filter exactly as built-in holidays do.
                fun카테고리조회(ls_ctg, className, classCode, symbolPath, symbolClass)
                lsa_ctg(i) = ls_ctg
                If ls_ctg = "t1" Then
                    lsa_ctg_back_color(i) = "1"
                Else
                    lsa_ctg_back_color(i) = symbolClass
                End If
                lsa_ctg_from(i) = ls_ctg
                lsa_ctg_code(i) = classCode
                lsa_ctg_color(i) = symbolPath
                i = i + 1
            Loop
            ds1.Close()

            '--------------------------------------------------------------------------------------
            ' 반복 없는 음력 특기사항
            '--------------------------------------------------------------------------------------
            If StrHolidaySelect = "0" Then
                If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                    ' Non-repeating lunar rows use the converted range ls_sDate1..ls_sDate2 from
                    ' the table loop. When the start year failed the range check, both bounds are
                    ' "1000".
                    ds1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & ls_sDate1 & "' and f_년월일 <= '" & ls_sDate2 & "' and f_반복 = '0' and f_음력 = '1') and f_삭제여부 = '0' order by f_년월일")
                Else
                    ds1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & ls_sDate1 & "' and f_년월일 <= '" & ls_sDate2 & "' and f_반복 = '0' and f_음력 = '1') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                End If
            Else    ' f_카테고리 <> 't1'
                If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                    ds1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & ls_sDate1 & "' and f_년월일 <= '" & ls_sDate2 & "' and f_반복 = '0' and f_음력 = '1') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                Else
                    ds1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & ls_sDate1 & "' and f_년월일 <= '" & ls_sDate2 & "' and f_반복 = '0' and f_음력 = '1') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                End If

            End If
            Do Until ds1.Read = False
                ReDim Preserve lsa_ctg_color(i)
                ReDim Preserve lsa_ctg_back_color(i)
                ReDim Preserve lsa_ctg_code(i)
                ReDim Preserve lsa_ctg_from(i)
                ReDim Preserve lsa_ctg(i)
                ReDim Preserve lsa_alarm_date(i)
                ReDim Preserve lsa_luni(i)   '음력 양력 구분 0 양력 1 음력

                ReDim Preserve lsa_backcolor(i)
                ReDim Preserve lsa_color(i)
                ReDim Preserve lsa_usefg(i)
                ReDim Preserve lsa_ldate(i)

                ReDim Preserve lsa_content(i)
                ReDim Preserve lsa_id(i)

                lsa_id(i) = ds1("f_id")
                lsa_content(i) = ds1("f_특기내용")
                lsa_ldate(i) = ds1("f_년월일")
                lsa_color(i) = ds1("f_글자색")
                chkTempFgOther = IsDBNull(ds1("f_글자색여부"))
                If chkTempFgOther = True Then
                    lsa_usefg(i) = "0"
                Else
                    lsa_usefg(i) = ds1("f_글자색여부")
                    '0 사용 영역 안함  1 사용함
                End If

                lsa_backcolor(i) = Trim(ds1("f_글자굵게"))
                chkTempFgOther = IsDBNull(ds1("f_알람예고일"))
                If chkTempFgOther = True Then
                    lsa_alarm_date(i) = "9999"
                Else
                    lsa_alarm_date(i) = Trim(ds1("f_알람예고일"))
                End If
                ls_ctg = ds1("f_카테고리")      ' 카테고리 Combo Bind
                Dim className As String = "특기"
                Dim classCode As String = " "
                Dim symbolPath As String = " "
                Dim symbolClass As String = " "

                fun카테고리조회(ls_ctg, className, classCode, symbolPath, symbolClass)
                lsa_ctg(i) = ls_ctg
                If ls_ctg = "t1" Then
                    lsa_ctg_back_color(i) = "1"
                Else
                    lsa_ctg_back_color(i) = symbolClass
                End If
                lsa_ctg_from(i) = ls_ctg
                lsa_ctg_code(i) = classCode
                lsa_ctg_color(i) = symbolPath

                lsa_luni(i) = Trim(ds1("f_음력"))                    '음력 양력 구분 
                ' A lunar date is mapped to a cell by an exact match against row 0 and replaced
                ' with that cell's Gregorian date. An unmatched date stays as stored, so it shows
                ' only on a cell whose Gregorian date equals that stored value.
                If lsa_luni(i) = "1" Then
                    For k = 0 To li_tot_col - 1
                        If lsa_YearMonthDayCal(0, k) = lsa_ldate(i) Then
                            lsa_ldate(i) = lsa_YearMonthDayCal(1, k)
                            Exit For
                        End If
                    Next

                End If

                i = i + 1
            Loop
            ds1.Close()

            '------------------------------------------------------------------------------------
            ' 매년 반복되는 양력 특기사항
            '------------------------------------------------------------------------------------
            ls_StartDate = ""
            If StrHolidaySelect = "0" Then
                ' When the start month is later than the end month, the range crosses a year end,
                ' and the MMDD test uses OR instead of AND. For example, with strsqlYmd1 ending
                ' 1127 and strsqlYmd2 ending 0107, "11" > "01", so rows with MMDD >= 1127 or <=
                ' 0107 are selected. Only rows with f_요일 = '9' are read.
                If Mid(strsqlYmd1, 5, 2) > Mid(strsqlYmd2, 5, 2) Then
                    If Trim(FrmMain.TsTxtFilter.Text) = "" Then

                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & "'" &
                                        " or mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & "') and f_삭제여부 = '0' order by f_년월일")
                    Else

                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & "'" &
                                               " or mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & "') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & "'" &
                                           " and mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & "' and f_음력 = '0') and f_삭제여부 = '0' order by f_년월일")
                    Else
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & "'" &
                                           " and mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & "' and f_음력 = '0') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            Else
                If Mid(strsqlYmd1, 5, 2) > Mid(strsqlYmd2, 5, 2) Then
                    If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & "'" &
                                        " or mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & "') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & "'" &
                                                " or mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & "') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & "'" &
                                           " and mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & "' and f_음력 = '0') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & "'" &
                                          " and mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & "' and f_음력 = '0') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If

            End If
            Do Until ds1.Read = False
                ReDim Preserve lsa_ctg_color(i)
                ReDim Preserve lsa_ctg_back_color(i)
                ReDim Preserve lsa_ctg_code(i)
                ReDim Preserve lsa_ctg_from(i)
                ReDim Preserve lsa_ctg(i)
                ReDim Preserve lsa_alarm_date(i)
                ReDim Preserve lsa_luni(i)   '음력 양력 구분 0 양력 1 음력

                ReDim Preserve lsa_backcolor(i)
                ReDim Preserve lsa_color(i)
                ReDim Preserve lsa_usefg(i)
                ReDim Preserve lsa_ldate(i)

                ReDim Preserve lsa_content(i)
                ReDim Preserve lsa_id(i)


                ' "5000" is kept as the year when no cell's Gregorian MMDD matches the row's MMDD.
                ' Otherwise the first matching cell's year is used.
                ls_StartDate = "5000"
                For ni = 0 To li_tot_col - 1
                    If Mid(lsa_YearMonthDayCal(1, ni), 5, 4) = Mid(ds1("f_년월일"), 5, 4) Then
                        ls_StartDate = Mid(lsa_YearMonthDayCal(1, ni), 1, 4)    ' 음력 양력 전환된 년.월.일 - f_년월일 에서 년.월.일 차이만큼을 from -> to 날자에 더해 준다.
                        Exit For
                    End If
                Next

                ' Years since the stored date. A row stored three years before the matched cell's
                ' year gives 3. A negative result drops the row, and the slot already grown to
                ' index i is reused by the next row.
                YearSc = ls_StartDate - Val(Mid(ds1("f_년월일"), 1, 4))     ' 주년 기념일 년도 설정
                If YearSc >= 0 Then
                    lsa_id(i) = ds1("f_id")
                    ' With f_주년표시 "1", a positive count adds a suffix, so 3 gives " [3주년]". A
                    ' count of 0 shows the plain text.
                    If Trim(ds1("f_주년표시")) = "1" Then
                        If YearSc = 0 Then
                            lsa_content(i) = ds1("f_특기내용")
                        Else
                            lsa_content(i) = ds1("f_특기내용") & " [" & YearSc & "주년]"
                        End If
                    Else
                        lsa_content(i) = ds1("f_특기내용")
                    End If
                    lsa_ldate(i) = ds1("f_년월일")
                    lsa_color(i) = ds1("f_글자색")
                    chkTempFgOther = IsDBNull(ds1("f_글자색여부"))
                    If chkTempFgOther = True Then
                        lsa_usefg(i) = "0"
                    Else
                        lsa_usefg(i) = ds1("f_글자색여부")
                        '0 사용 영역 안함  1 사용함
                    End If

                    lsa_backcolor(i) = Trim(ds1("f_글자굵게"))
                    chkTempFgOther = IsDBNull(ds1("f_알람예고일"))
                    If chkTempFgOther = True Then
                        lsa_alarm_date(i) = "9999"
                    Else
                        lsa_alarm_date(i) = Trim(ds1("f_알람예고일"))
                    End If
                    ls_ctg = ds1("f_카테고리")      ' 카테고리 Combo Bind
                    Dim className As String = "특기"
                    Dim classCode As String = " "
                    Dim symbolPath As String = " "
                    Dim symbolClass As String = " "

                    fun카테고리조회(ls_ctg, className, classCode, symbolPath, symbolClass)
                    lsa_ctg(i) = ls_ctg
                    If ls_ctg = "t1" Then
                        lsa_ctg_back_color(i) = "1"
                    Else
                        lsa_ctg_back_color(i) = symbolClass
                    End If
                    lsa_ctg_from(i) = ls_ctg
                    lsa_ctg_code(i) = classCode
                    lsa_ctg_color(i) = symbolPath
                    lsa_luni(i) = Trim(ds1("f_음력"))                    '음력 양력 구분 
                    ' Moves the stored date onto the displayed range. Lunar rows match row 0's
                    ' MMDD and solar rows match row 1's MMDD, and both take the matched cell's
                    ' full Gregorian date. No match keeps the stored date.
                    For k = 0 To li_tot_col - 1
                        ' 음력 양력 구분
                        If lsa_luni(i) = "1" Then
                            If Mid(lsa_YearMonthDayCal(0, k), 5, 4) = Mid(lsa_ldate(i), 5, 4) Then
                                lsa_ldate(i) = lsa_YearMonthDayCal(1, k)
                                Exit For
                            End If
                        Else
                            If Mid(lsa_YearMonthDayCal(1, k), 5, 4) = Mid(lsa_ldate(i), 5, 4) Then
                                lsa_ldate(i) = lsa_YearMonthDayCal(1, k)
                                Exit For
                            End If
                        End If
                    Next
                    i = i + 1
                End If

            Loop
            ds1.Close()

            '------------------------------------------------------------------------------------
            ' 매년 반복되는 음력 특기사항
            '------------------------------------------------------------------------------------
            If StrHolidaySelect = "0" Then
                ' Repeating lunar rows take their MMDD bounds and the year-crossing test from
                ' ls_sDate1 and ls_sDate2 instead of the solar range.
                If Mid(ls_sDate1, 5, 2) > Mid(ls_sDate2, 5, 2) Then
                    If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid(ls_sDate1, 5, 4) & "'" &
                                                " or mid(f_년월일,5,4) <= '" & Mid(ls_sDate2, 5, 4) & "') and f_삭제여부 = '0' order by f_년월일")
                    Else
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid(ls_sDate1, 5, 4) & "'" &
                                                " or mid(f_년월일,5,4) <= '" & Mid(ls_sDate2, 5, 4) & "') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(ls_sDate1, 5, 4) & "'" &
                                               " and mid(f_년월일,5,4) <= '" & Mid(ls_sDate2, 5, 4) & "' and f_음력 = '1') and f_삭제여부 = '0' order by f_년월일")
                    Else
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(ls_sDate1, 5, 4) & "'" &
                                               " and mid(f_년월일,5,4) <= '" & Mid(ls_sDate2, 5, 4) & "' and f_음력 = '1') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            Else
                If Mid(ls_sDate1, 5, 2) > Mid(ls_sDate2, 5, 2) Then
                    If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid(ls_sDate1, 5, 4) & "'" &
                                                " or mid(f_년월일,5,4) <= '" & Mid(ls_sDate2, 5, 4) & "') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid(ls_sDate1, 5, 4) & "'" &
                                              " or mid(f_년월일,5,4) <= '" & Mid(ls_sDate2, 5, 4) & "') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(ls_sDate1, 5, 4) & "'" &
                                               " and mid(f_년월일,5,4) <= '" & Mid(ls_sDate2, 5, 4) & "' and f_음력 = '1') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        ds1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(ls_sDate1, 5, 4) & "'" &
                                               " and mid(f_년월일,5,4) <= '" & Mid(ls_sDate2, 5, 4) & "' and f_음력 = '1') and f_특기내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            End If

            Do Until ds1.Read = False
                ReDim Preserve lsa_ctg_color(i)
                ReDim Preserve lsa_ctg_back_color(i)
                ReDim Preserve lsa_ctg_code(i)
                ReDim Preserve lsa_ctg_from(i)
                ReDim Preserve lsa_ctg(i)
                ReDim Preserve lsa_alarm_date(i)
                ReDim Preserve lsa_luni(i)   '음력 양력 구분 0 양력 1 음력

                ReDim Preserve lsa_backcolor(i)
                ReDim Preserve lsa_color(i)
                ReDim Preserve lsa_usefg(i)
                ReDim Preserve lsa_ldate(i)

                ReDim Preserve lsa_content(i)
                ReDim Preserve lsa_id(i)

                ls_StartDate = "5000"
                For ni = 0 To li_tot_col - 1
                    ' The anniversary year comes from the converted date in row 0, so the count
                    ' follows the converted year of the matching cell.
                    If Mid(lsa_YearMonthDayCal(0, ni), 5, 4) = Mid(ds1("f_년월일"), 5, 4) Then
                        ls_StartDate = Mid(lsa_YearMonthDayCal(0, ni), 1, 4)    ' 음력 양력 전환된 년.월.일 - f_년월일 에서 년.월.일 차이만큼을 from -> to 날자에 더해 준다.
                        Exit For
                    End If
                Next

                YearSc = ls_StartDate - Val(Mid(ds1("f_년월일"), 1, 4))     ' 주년 기념일 년도 설정
                If YearSc >= 0 Then
                    lsa_id(i) = ds1("f_id")
                    If Trim(ds1("f_주년표시")) = "1" Then
                        If YearSc = 0 Then
                            lsa_content(i) = ds1("f_특기내용")
                        Else
                            lsa_content(i) = ds1("f_특기내용") & " [" & YearSc & "주년]"
                        End If
                    Else
                        lsa_content(i) = ds1("f_특기내용")
                    End If
                    lsa_ldate(i) = ds1("f_년월일")
                    lsa_color(i) = ds1("f_글자색")
                    chkTempFgOther = IsDBNull(ds1("f_글자색여부"))
                    If chkTempFgOther = True Then
                        lsa_usefg(i) = "0"
                    Else
                        lsa_usefg(i) = ds1("f_글자색여부")
                        '0 사용 영역 안함  1 사용함
                    End If

                    lsa_backcolor(i) = Trim(ds1("f_글자굵게"))
                    chkTempFgOther = IsDBNull(ds1("f_알람예고일"))
                    If chkTempFgOther = True Then
                        lsa_alarm_date(i) = "9999"
                    Else
                        lsa_alarm_date(i) = Trim(ds1("f_알람예고일"))
                    End If
                    ls_ctg = ds1("f_카테고리")      ' 카테고리 Combo Bind
                    Dim className As String = "특기"
                    Dim classCode As String = " "
                    Dim symbolPath As String = " "
                    Dim symbolClass As String = " "

                    fun카테고리조회(ls_ctg, className, classCode, symbolPath, symbolClass)
                    lsa_ctg(i) = ls_ctg
                    If ls_ctg = "t1" Then
                        lsa_ctg_back_color(i) = "1"
                    Else
                        lsa_ctg_back_color(i) = symbolClass
                    End If
                    lsa_ctg_from(i) = ls_ctg
                    lsa_ctg_code(i) = classCode
                    lsa_ctg_color(i) = symbolPath

                    lsa_luni(i) = Trim(ds1("f_음력"))                    '음력 양력 구분 
                    For k = 0 To li_tot_col - 1
                        ' 음력 양력 구분
                        If lsa_luni(i) = "1" Then
                            If Mid(lsa_YearMonthDayCal(0, k), 5, 4) = Mid(lsa_ldate(i), 5, 4) Then
                                lsa_ldate(i) = lsa_YearMonthDayCal(1, k)
                                Exit For
                            End If
                        Else
                            If Mid(lsa_YearMonthDayCal(1, k), 5, 4) = Mid(lsa_ldate(i), 5, 4) Then
                                lsa_ldate(i) = lsa_YearMonthDayCal(1, k)
                                Exit For
                            End If
                        End If
                    Next
                    i = i + 1
                End If
            Loop
            ds1.Close()

            ' With no entries, the arrays still have their declared sizes and hold Nothing, so
            ' this flag stops the per-cell entry loop before it reads them.
            If i = 0 Then chkTodaySchExist = False Else chkTodaySchExist = True
            '--------------------------------------------------------------------------------------
            ' MyGrdArray 만큼 반복
            '--------------------------------------------------------------------------------------
            For ni = 0 To li_tot_col - 1
                ' Cell ni of MyGrdArray shows column ni of the table. The cell matching DtpMdate
                ' becomes SelectedGrid.
                grd_cur = MyGrdArray(ni)
                If lsa_YearMonthDayCal(1, ni) = DtpMdate.Value.ToString("yyyyMMdd") Then SelectedGrid = grd_cur
                grd_cur.AllowDrop = True
                ' The header row stores the full yyyyMMdd in its last column. A cell whose day is
                ' 01 shows month/day, such as "3/1", and every other cell shows just the day
                ' number, since Val drops the leading zero.
                If Mid(lsa_YearMonthDayCal(1, ni), 7, 2) = "01" Then
                    grd_cur.Rows.Add("", Val(Mid(lsa_YearMonthDayCal(1, ni), 5, 2)) & "/" & Val(Mid(lsa_YearMonthDayCal(1, ni), 7, 2)), "", "", "", lsa_YearMonthDayCal(1, ni))
                Else
                    grd_cur.Rows.Add("", Val(Mid(lsa_YearMonthDayCal(1, ni), 7, 2)), "", "", "", lsa_YearMonthDayCal(1, ni))
                End If
                ' The tooltip starts with the cell's date label. Each shown entry later appends
                ' one line.
                ToolTip1.SetToolTip(grd_cur, "[ " & Mid(lsa_YearMonthDayCal(1, ni), 1, 4) & "년 " & Mid(lsa_YearMonthDayCal(1, ni), 5, 2) & "월 " & Mid(lsa_YearMonthDayCal(1, ni), 7, 2) & "일 전체자료 ]")
                ToolTip1.SetToolTip(grd_cur, ToolTip1.GetToolTip(grd_cur) & vbCrLf & "              ")
                grd_cur.Rows(0).Frozen = True
                ' With MnuLunarView checked, every header adds the converted month/day, prefixed
                ' "(윤)" when flagged. Otherwise only converted days 01, 11 and 21 get the label.
                If MnuLunarView.Checked Then
                    If lsa_YearMonthDayCal(2, ni) = "1" Then
                        grd_cur.Rows(0).Cells(1).Value = grd_cur.Rows(0).Cells(1).Value & "    (윤)" & Format(Val(Mid(lsa_YearMonthDayCal(0, ni), 5, 2)), "##") & "/" & Format(Val(Mid(lsa_YearMonthDayCal(0, ni), 7, 2)), "##")
                    Else
                        grd_cur.Rows(0).Cells(1).Value = grd_cur.Rows(0).Cells(1).Value & "    (" & Format(Val(Mid(lsa_YearMonthDayCal(0, ni), 5, 2)), "##") & "/" & Format(Val(Mid(lsa_YearMonthDayCal(0, ni), 7, 2)), "##") & ")"
                    End If

                Else
                    If Mid(lsa_YearMonthDayCal(0, ni), 7, 2) = "01" Or Mid(lsa_YearMonthDayCal(0, ni), 7, 2) = "11" Or Mid(lsa_YearMonthDayCal(0, ni), 7, 2) = "21" Then
                        If lsa_YearMonthDayCal(2, ni) = "1" Then
                            grd_cur.Rows(0).Cells(1).Value = grd_cur.Rows(0).Cells(1).Value & "    (윤)" & Format(Val(Mid(lsa_YearMonthDayCal(0, ni), 5, 2)), "##") & "/" & Format(Val(Mid(lsa_YearMonthDayCal(0, ni), 7, 2)), "##")
                        Else
                            grd_cur.Rows(0).Cells(1).Value = grd_cur.Rows(0).Cells(1).Value & "    (" & Format(Val(Mid(lsa_YearMonthDayCal(0, ni), 5, 2)), "##") & "/" & Format(Val(Mid(lsa_YearMonthDayCal(0, ni), 7, 2)), "##") & ")"
                        End If
                    End If
                End If
                ' Every collected entry is tested against every cell, and an entry appears on each
                ' cell whose Gregorian date equals its lsa_ldate.
                For ni2 = 0 To lsa_ldate.Length - 1
                    If chkTodaySchExist = False Then Exit For
                    ' Lunar entries are never shown on cells whose row-2 flag is "1".
                    If (lsa_luni(ni2) = "1" And lsa_YearMonthDayCal(2, ni) = "1") Then
                    Else
                        ' With filtering off, every entry is shown. With filtering on, only
                        ' entries whose lsa_ctg_back_color is "1" are shown, which are the
                        ' built-in holidays and t1 rows.
                        If (v_filterYN = "0" Or (v_filterYN = "1" And lsa_ctg_back_color(ni2) = "1")) AndAlso lsa_YearMonthDayCal(1, ni) = lsa_ldate(ni2) Then
                            If MnuTimeView.Checked Then
                                If lsa_backcolor(ni2) = "1" Then
                                    ' Entry rows hold the id, the text, "01" followed by the date,
                                    ' and "0". Bold entries get the shorter padding.
                                    grd_cur.Rows.Add(lsa_id(ni2), Yun출력2 & lsa_content(ni2), "01" & lsa_ldate(ni2), "0", "", "")
                                Else
                                    grd_cur.Rows.Add(lsa_id(ni2), Yun출력 & lsa_content(ni2), "01" & lsa_ldate(ni2), "0", "", "")
                                End If
                            Else
                                grd_cur.Rows.Add(lsa_id(ni2), lsa_content(ni2), "01" & lsa_ldate(ni2), "0", "", "")
                            End If


                            Dim sty_content As New DataGridViewCellStyle

                            ' A lsa_backcolor value of "1" (the bold flag) makes the row bold on
                            ' the grid's default font.
                            If lsa_backcolor(ni2) = "1" Then
                                sty_content.Font = New Font(grd_cur.DefaultCellStyle.Font, FontStyle.Bold)
                            End If

                            ' With the entry's own color flag "1", its stored fore color is used,
                            ' otherwise the category's. The stored strings become ARGB integers
                            ' through Visual Basic's implicit conversion. The category back color
                            ' applies unless the category source is "t0" or the code is "-1".
                            If Trim(lsa_usefg(ni2)) = "1" Then
                                sty_content.ForeColor = Color.FromArgb(lsa_color(ni2))

                                If lsa_ctg_from(ni2) <> "t0" AndAlso lsa_ctg_code(ni2) <> "-1" Then
                                    sty_content.BackColor = Color.FromArgb(lsa_ctg_code(ni2))
                                End If

                            Else
                                sty_content.ForeColor = Color.FromArgb(lsa_ctg_color(ni2))

                                If lsa_ctg_from(ni2) <> "t0" AndAlso lsa_ctg_code(ni2) <> "-1" Then
                                    sty_content.BackColor = Color.FromArgb(lsa_ctg_code(ni2))
                                End If
                            End If

                            ' The style goes onto the row just added, which is the last row.
                            grd_cur.Rows(grd_cur.Rows.Count - 1).DefaultCellStyle = sty_content
                            sty_content = Nothing
                            ' Appends at most the first 50 characters of the shown text, including
                            ' any padding, to the cell's tooltip.
                            ToolTip1.SetToolTip(grd_cur, ToolTip1.GetToolTip(grd_cur) & vbCrLf & Microsoft.VisualBasic.Left(grd_cur.Rows(grd_cur.Rows.Count - 1).Cells(1).Value, 50))


                            ' Only on today's cell, entries with an alarm value below 9999 are
                            ' added to msg특기사항알림, which was cleared at the start.
                            If lsa_YearMonthDayCal(1, ni) = Now.Date.ToString("yyyyMMdd") Then
                                If Val(lsa_alarm_date(ni2)) < 9999 Then msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & lsa_content(ni2)
                            End If

                            ' A t1 entry on this cell makes the whole cell use the holiday
                            ' coloring below.
                            If lsa_ctg_from(ni2) = "t1" Then
                                ls_Havetag = True
                            End If

                        End If
                    End If
                Next ni2

                ' Cells holding a t1 entry, or whose Tag is 0, 7, 14, 21, 28 or 35, get the
                ' holiday background and a bold header in the holiday text color. ls_Havetag is
                ' reset here so the next cell starts clear.
                If ls_Havetag Or grd_cur.Tag = 0 Or grd_cur.Tag = 7 Or grd_cur.Tag = 14 Or grd_cur.Tag = 21 Or grd_cur.Tag = 28 Or grd_cur.Tag = 35 Then
                    grd_cur.BackgroundColor = Color.FromArgb(iM일요일배경색)
                    grd_cur.DefaultCellStyle.BackColor = grd_cur.BackgroundColor
                    Dim sty_content As New DataGridViewCellStyle With {
                        .ForeColor = Color.FromArgb(str휴일글자색)
                    }
                    grd_cur.Rows(0).DefaultCellStyle = sty_content

                    ' The same style object is assigned again after the bold font is added, so the
                    ' header ends with both the holiday color and bold.
                    sty_content.Font = New Font(grd_cur.DefaultCellStyle.Font, FontStyle.Bold)
                    grd_cur.Rows(0).DefaultCellStyle = sty_content
                    sty_content = Nothing

                    ls_Havetag = False
                Else
                    ' All other cells get the weekday background with a bold header in the default
                    ' color.
                    grd_cur.BackgroundColor = Color.FromArgb(iM평일배경색)
                    grd_cur.DefaultCellStyle.BackColor = grd_cur.BackgroundColor

                    Dim sty_content As New DataGridViewCellStyle
                    sty_content.Font = New Font(grd_cur.DefaultCellStyle.Font, FontStyle.Bold)
                    grd_cur.Rows(0).DefaultCellStyle = sty_content
                    sty_content = Nothing

                End If

                ' Today's cell takes the today background, overriding both cases above.
                If lsa_YearMonthDayCal(1, ni) = Now.Date.ToString("yyyyMMdd") Then
                    grd_cur.BackgroundColor = Color.FromArgb(str주월오늘배경색)
                    grd_cur.DefaultCellStyle.BackColor = grd_cur.BackgroundColor
                End If

                grd_cur.GridColor = grd_cur.BackgroundColor
                ' Cells outside DtpMdate's month are recolored afterwards, so for them this color
                ' overrides the holiday and today backgrounds. GridColor is then set again to
                ' match the final color.
                If Mid(lsa_YearMonthDayCal(1, ni), 1, 6) <> DtpMdate.Value.Year.ToString("0000") & DtpMdate.Value.Month.ToString("00") Then
                    grd_cur.BackgroundColor = Color.FromArgb(str다른달날짜배경색)
                End If
                grd_cur.DefaultCellStyle.BackColor = grd_cur.BackgroundColor

                grd_cur.GridColor = grd_cur.BackgroundColor
                ' Clears the default selection left after rows were added.
                grd_cur.ClearSelection()
            Next ni

        Catch ex As Exception
            ' Any error shows its message and ends the fill, leaving the cells not yet reached
            ' unfilled.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

End Class
