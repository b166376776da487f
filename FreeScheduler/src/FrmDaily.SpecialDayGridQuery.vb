' Builds the daily notes grid Grd특기사항 for the day selected in MCalen. It draws rows from the
' in-memory holiday arrays, the T_Holiday table and the T_Task table. Grd특기사항조회 first reads
' T_Option and empties the grid, then adds a bold header row with the solar date, the converted
' lunar date, and either the weekday or a day offset from today. It then adds computed holidays
' and substitute holidays, same-day and yearly T_Holiday entries, notice rows for lunar and solar
' entries up to 200 days ahead, and overdue and upcoming T_Task rows. Every row carries a sort key
' in column 3, made of a two-digit group prefix and a date, and the grid is sorted on that column
' at the end, so the prefix, not insertion order, sets the final layout.
Imports System.Data.OleDb

Partial Friend Class FrmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads shared form state (MCalen, db, StrHolidaySelect, HolidayArray, HolidayArrayFix,
    ''' FrmMain.TsTxtFilter) and writes msg특기사항알림. Callers who read that message must call this
    ''' first, because the message is rebuilt from scratch on every call. Each row added here has
    ''' seven cells in this order: id, text, link, sort key, day count, last-in-chain flag and task
    ''' marker.
    ''' </summary>
    Public Sub Grd특기사항조회()
        ' Given to fun양음변환 as its fourth argument inside the holiday loop. Nothing in this method
        ' reads it back.
        Dim blnHolidayLeap As Boolean
        Dim changdate As Date
        Dim Gbln양력 As Boolean
        Dim RdbHoliday As OleDbDataReader
        Dim RdbOption As OleDbDataReader
        Dim Rdb25 As OleDbDataReader
        Dim strDatekey_Nick As String = ""
        Dim 카테고리 As String
        Dim 흰바탕 As String
        Dim 진블루 As String
        Dim 검정바탕 As String = ""
        ' Set to "1" only when the first character of f_필터유무 is "1". In that mode a row is shown
        ' only when its category lookup returns 검정바탕 = "1"; category t1 is forced to "1" below.
        ' Any other value, or a missing T_Option row, gives "0", and then every row is shown.
        Dim strKindSql As String = "" '필터 사용 여부
        ' Kept as a zero-padded yyyyMMdd string. Every later date test compares it as a string
        ' against other eight-digit keys, and that only matches calendar order because the widths
        ' stay fixed.
        Dim strDateKey As String = "" '검색할 년월일
        Dim strTongToString As String = ""
        Dim strBirthDayGubn As String = ""
        Dim strNewkiiGubn As Integer
        Dim strTongToString25 As String = ""
        Dim strDaycode As String = ""
        Dim strLastString As String = ""
        ' Holds the trimmed f_글자색여부 of the current row, or "0" when the field is DBNull. Only the
        ' value "1" makes a row use its own f_글자색 for the text; any other value falls back to the
        ' category colour 진블루.
        Dim strTeuEumNyumDoomYoon As String = ""
        Dim strDateKey_Dayfirst As String
        Dim selectedDate As String
        Dim strSuitCompanyKey As String
        Dim strDatekey_t0 As String
        Dim strDatekey_t1 As String
        Dim intXPos As Integer
        Dim intYPos As Integer
        Dim intLunYear As Integer
        Dim intLunMonth As Integer
        Dim intLunDay As Integer
        Dim strDateValue_SLO As String
        Dim itemDate As Date
        ' Reused twice: first as the backwards index while emptying the grid, then as the row
        ' counter inside each link lookup.
        Dim shtIndex As Short = 0
        ' Runs before the Try block, so an exception thrown here is not caught by this method's
        ' handler and goes up to the caller.
        Grd특기칼럼넓이와보이기()
        Dim strDateKeyYoil_LUN_YOON As String '검색할 년월일 음력년월일
        Dim strLunarDateKeyEnd As String
        ' Year difference used for the "[n주년]" suffix. For example, an entry year of 2000 and a
        ' selected year of 2025 give 25. A negative value means the entry lies in a later year,
        ' and every branch that computes it skips such entries.
        Dim strNaerataGijun As Long
        Dim strDatekey_Nick_t1 As String
        ' Starts False and is set to True just before the header conversion, which receives it as
        ' its fourth argument. After that call, True puts "(윤)" in the header. It also restricts
        ' the same-day and yearly queries to solar entries, and it suppresses lunar-month matches
        ' in the notice sections.
        Dim i_lun As Boolean = False
        Dim iYear As Integer
        Dim iMon As Integer
        Dim iDay As Integer
        Dim intYear, intMonth, intDay As Integer
        Dim stryoil_lun As String = "" '음력요일
        ' Signed day count from today to the selected day: negative for past days and positive for
        ' future days.
        Dim intDateDiff As Long
        Dim intDaysLeft As Integer
        Dim strDateKeyKTS As String
        Dim strFirstSolar As String
        ' Used only for its MaxSupportedDateTime year. That year is the upper bound on which the
        ' header row and the lunar notice section depend.
        Dim xXLCalendar As New System.Globalization.KoreanLunisolarCalendar
        ' Five spaces put in front of every "예고 D-" text and of non-bold overdue task texts. Bold
        ' task texts get the four-space strDaySpace_V2021 instead.
        Dim strDaySpace As String = "     "
        Dim strDaySpace_V2021 As String = "    "

        ' Cleared on every call because the alarm branches below only ever append to it, each time
        ' with a vbCrLf and "▷ " before the row text.
        msg특기사항알림 = ""

        Try
            ' The grid initialisation runs only while the form-level flag iM폼완전실행이후 is still
            ' False.
            If iM폼완전실행이후 = False Then
                Grd특기사항초기화()
            End If
            ' Only the first T_Option row is read. The reader is closed before any other reader is
            ' opened.
            RdbOption = db.ExecuteReader2("Select f_필터유무, f_홀수줄배경색, f_홀수줄배경색여부 from T_Option")
            If RdbOption.Read = True Then
                ' Only the first character of the trimmed value is checked, so any value that
                ' starts with "1" turns the filter on.
                If Mid(Trim(RdbOption("f_필터유무")), 1, 1) = "1" Then
                    strKindSql = "1"
                Else
                    strKindSql = "0"
                End If
                If Trim(RdbOption("f_홀수줄배경색여부")) = "1" Then
                    ' f_홀수줄배경색 is passed to the single-argument FromArgb, so it is read as a
                    ' packed ARGB integer. When the flag is not "1", the alternating rows take the
                    ' grid's own background colour, so no striping shows.
                    Grd특기사항.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(RdbOption("f_홀수줄배경색"))
                Else
                    Grd특기사항.AlternatingRowsDefaultCellStyle.BackColor = Grd특기사항.BackgroundColor
                End If
            Else
                strKindSql = "0"
            End If
            RdbOption.Close()

            ' Rows are removed from the last index down to 0, so each RemoveAt leaves the
            ' remaining indexes unchanged. The Count guard is needed because the Do … Loop Until
            ' body always runs at least once, and with an empty grid it would call RemoveAt(-1).
            If Grd특기사항.Rows.Count <> 0 Then
                shtIndex = Grd특기사항.RowCount - 1
                Do
                    Grd특기사항.Rows.RemoveAt(shtIndex)
                    shtIndex = shtIndex - 1
                Loop Until shtIndex < 0
            End If
            ' All later queries, comparisons and sort keys use this key of the selected start
            ' date, not the Date value.
            strDateKey = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")

            ' Opens the connection only when Db_Open_Plag says it is closed.
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' Set to True just before the conversion call, which receives it as its fourth
            ' argument. The header and query choices below read whatever value it holds after that
            ' call.
            i_lun = True
            ' The header row and the lunar key are built only for years above 1000 and below the
            ' lunisolar calendar's maximum supported year. Outside that range the grid gets no
            ' header row, and the lunar notice section further down is skipped as well.
            If Val(Mid(strDateKey, 1, 4)) > 1000 And Val(Mid(strDateKey, 1, 4)) < xXLCalendar.MaxSupportedDateTime.Year.ToString Then

                intYear = Val(Mid(strDateKey, 1, 4))
                intMonth = Val(Mid(strDateKey, 5, 2))
                intDay = Val(Mid(strDateKey, 7, 2))
                ' The code reads intYear, intMonth and intDay back right after this call and uses
                ' them as the lunar date, so it depends on the call rewriting them in place.
                If fun양음변환(intYear, intMonth, intDay, i_lun) Then
                Else
                End If
                ' The lunar date as a yyyyMMdd key. It is matched against f_년월일 of lunar entries
                ' (f_음력 = '1') and used as the lower bound of the lunar notice window.
                strDateKeyYoil_LUN_YOON = Format(intYear, "0000") & Format(intMonth, "00") & Format(intDay, "00")

                ' When the selected day is today, the header shows the weekday from Yoil followed
                ' by "요일". Otherwise it shows the signed day offset from today. For example, three
                ' days before today gives DateDiff = -3 and the text "[-3일전]"; five days after
                ' today gives "[5일후]".
                If Now.Date = MCalen.SelectionRange.Start.Date Then
                    stryoil_lun = Yoil(Val(Mid(strDateKey, 1, 4)), Val(Mid(strDateKey, 5, 2)), Val(Mid(strDateKey, 7, 2))) & "요일"
                Else
                    Dim dateCalcar = DateInterval.Day
                    intDateDiff = DateDiff(dateCalcar, Now.Date, MCalen.SelectionRange.Start.Date)
                    If intDateDiff < 0 Then
                        stryoil_lun = "[" & intDateDiff & "일전]"
                    Else
                        stryoil_lun = "[" & intDateDiff & "일후]"
                    End If

                End If

                ' The two header variants differ only in the "(윤)" text before the lunar month.
                ' The sort key "0000000000000" has '0' as its second character, so it sorts before
                ' every "01", "02" and "03" key, and the header stays first after the final sort.
                If i_lun = True Then
                    Grd특기사항.Rows.Add("",
                                         Mid(strDateKey, 1, 4) & "년 " & Mid(strDateKey, 5, 2) & "월 " & Mid(strDateKey, 7, 2) & "일 " & stryoil_lun & "   (음 " & Mid(strDateKeyYoil_LUN_YOON, 1, 4) & "년 (윤)" & Mid(strDateKeyYoil_LUN_YOON, 5, 2) & "월 " & Mid(strDateKeyYoil_LUN_YOON, 7, 2) & "일)",
                                         "",
                                         "0000000000000",
                                         "0",
                                         "",
                                         ""
                                         )
                Else
                    Grd특기사항.Rows.Add("",
                                         Mid(strDateKey, 1, 4) & "년 " & Mid(strDateKey, 5, 2) & "월 " & Mid(strDateKey, 7, 2) & "일 " & stryoil_lun & "   (음 " & Mid(strDateKeyYoil_LUN_YOON, 1, 4) & "년 " & Mid(strDateKeyYoil_LUN_YOON, 5, 2) & "월 " & Mid(strDateKeyYoil_LUN_YOON, 7, 2) & "일)",
                                         "",
                                         "0000000000000",
                                         "0",
                                         "",
                                         ""
                                         )
                End If

                ' Replaces the row's whole style with a new one that carries only a bold copy of
                ' the grid's default font.
                Grd특기사항.Rows(0).DefaultCellStyle = New DataGridViewCellStyle() With {
                    .Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                }
                ' Uses right alignment unless the ini file holds something other than "1" under
                ' fsched/DailyDateRightSort. When the key is missing, the default "1" applies.
                If ReadIni(IniFileName, "fsched", "DailyDateRightSort", "1") = "1" Then
                    Grd특기사항.Rows(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Else
                    Grd특기사항.Rows(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If
            Else
                ' Out-of-range years get "1000" as the lunar key, so the lunar equality clauses in
                ' the later T_Holiday queries compare against "1000".
                strDateKeyYoil_LUN_YOON = 1000
            End If

            intXPos = 0 : intYPos = 0
            shtIndex = 0

            '////////////////////////////////////////////////////////////////////////////////////////////
            'Grd특기사항 휴일찍기 
            '////////////////////////////////////////////////////////////////////////////////////////////
            If StrHolidaySelect = "1" Then
                ' This block runs only in holiday mode "1". The single category lookup for "t1"
                ' gives the colours for every array-driven holiday row: 흰바탕 becomes the background
                ' (strDatekey_t0) and 진블루 becomes the text colour (strDatekey_t1).
                selectedDate = ""
                카테고리 = "t1"
                strDatekey_Nick = "특기"
                흰바탕 = " "
                진블루 = " "
                검정바탕 = " "
                fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.
                strDatekey_t0 = 흰바탕
                strDatekey_t1 = 진블루
                ' The scan covers six days, from two days before the selected day to three days
                ' after it. Substitute-holiday keys are computed from each scanned day, so a
                ' holiday on a nearby day can produce a "대체공휴일" row for the selected day even when
                ' that holiday itself is not shown.
                itemDate = CDate(Mid(strDateKey, 1, 4) & "-" & Mid(strDateKey, 5, 2) & "-" & Mid(strDateKey, 7, 2))
                itemDate = DateAdd(DateInterval.Day, -2, itemDate)
                For intXPos = 0 To 5
                    changdate = DateAdd(DateInterval.Day, intXPos, itemDate)
                    strDateKey_Dayfirst = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")

                    ' HolidayArray is read by column: index 0 holds an MMdd string, index 1
                    ' chooses the branch ("0" for the solar branch, anything else for the lunar
                    ' one), and index 2 is the row text shown in the grid.
                    For intYPos = 0 To HolidayArray.GetUpperBound(1)
                        ' Both keys are reset for every entry, so a key computed for one entry
                        ' cannot match the selected day while a later entry is being processed.
                        selectedDate = ""
                        strSuitCompanyKey = ""

                        ' Solar branch: the entry's MMdd is attached to the scanned day's year. A
                        ' row is added only when that key equals both the scanned day and the
                        ' selected day.
                        If HolidayArray(1, intYPos) = "0" Then
                            selectedDate = Mid(strDateKey_Dayfirst, 1, 4) & HolidayArray(0, intYPos)
                            ' Applies only to entry "0505" with a key above the string "20130101".
                            ' If yyyy-05-05 falls on a Sunday the substitute key becomes yyyy0506,
                            ' and if it falls on a Saturday it becomes yyyy0507.
                            If selectedDate > "20130101" And HolidayArray(0, intYPos) = "0505" Then
                                changdate = Mid(strDateKey_Dayfirst, 1, 4) + "-05-05"
                                If changdate.DayOfWeek = DayOfWeek.Sunday Then
                                    strSuitCompanyKey = Mid(strDateKey_Dayfirst, 1, 4) & "0506"
                                ElseIf changdate.DayOfWeek = DayOfWeek.Saturday Then
                                    strSuitCompanyKey = Mid(strDateKey_Dayfirst, 1, 4) & "0507"
                                End If

                                ' Converts month 4, day 8 of the scanned year with fun음양변환 and
                                ' reads the rewritten iMon and iDay. If they come back as 05 and
                                ' 05 and May 5 is a weekday, the substitute key becomes yyyy0506,
                                ' replacing any key set just above.
                                iYear = Val(Mid(strDateKey_Dayfirst, 1, 4))
                                iMon = 4
                                iDay = 8
                                Try
                                    If fun음양변환(iYear, iMon, iDay) Then
                                    Else
                                    End If
                                Catch ex As Exception
                                    ' A conversion failure only shows a message with Err.Number.
                                    ' The scan goes on, using whatever values iMon and iDay hold
                                    ' at that point.
                                    MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Text)
                                End Try

                                If Format(iMon, "00") & Format(iDay, "00") = "0505" Then
                                    changdate = Mid(strDateKey_Dayfirst, 1, 4) + "-05-05"
                                    If changdate.DayOfWeek = DayOfWeek.Saturday Or changdate.DayOfWeek = DayOfWeek.Sunday Then
                                    Else
                                        strSuitCompanyKey = Mid(strDateKey_Dayfirst, 1, 4) & "0506"
                                    End If
                                End If

                            End If

                        Else
                            ' Lunar branch: the scanned solar day is converted in place, and
                            ' strDateValue_SLO becomes its lunar yyyyMMdd key, which is compared
                            ' with the entry's MMdd below.
                            intLunYear = Val(Mid(strDateKey_Dayfirst, 1, 4)) : intLunMonth = Val(Mid(strDateKey_Dayfirst, 5, 2)) : intLunDay = Val(Mid(strDateKey_Dayfirst, 7, 2))
                            If fun양음변환(intLunYear, intLunMonth, intLunDay, blnHolidayLeap) Then
                            Else
                            End If
                            strDateValue_SLO = Format(intLunYear, "0000") & Format(intLunMonth, "00") & Format(intLunDay, "00")
                            ' The lunar 1/1 of the scanned year is converted to solar, and the day
                            ' before it becomes selectedDate. The entry's own row therefore
                            ' appears only when that computed solar day is the selected day. A
                            ' Sunday result sets the substitute key three days later.
                            If HolidayArray(0, intYPos) = "1231" Then '12월 마지막 날이면 1월 1일에 대한 하루전 날을 선정 하여 그 날짜가 일요일에 걸리면 대체 공휴일은 3일뒤에 선정
                                iYear = Val(Mid(strDateKey_Dayfirst, 1, 4))
                                iMon = 1
                                iDay = 1

                                Try
                                    If fun음양변환(iYear, iMon, iDay) Then
                                    Else
                                    End If
                                Catch ex As Exception
                                    MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Text)
                                End Try

                                changdate = Format(iYear, "0000") & "-" & Format(iMon, "00") & "-" & Format(iDay, "00")
                                changdate = DateAdd(DateInterval.Day, -1, changdate)
                                selectedDate = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                If selectedDate > "20130101" Then
                                    changdate = Mid(selectedDate, 1, 4) & "-" & Mid(selectedDate, 5, 2) & "-" & Mid(selectedDate, 7, 2)
                                    If changdate.DayOfWeek = DayOfWeek.Sunday Then
                                        changdate = DateAdd(DateInterval.Day, 3, changdate)
                                        strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                    End If
                                End If

                            Else

                                ' Any other lunar entry matches when the scanned day's lunar key
                                ' equals the scanned year plus the entry's MMdd. The branch runs
                                ' only while i_lun is False. The match is then converted back to
                                ' solar, which gives the scanned day itself as selectedDate.
                                If strDateValue_SLO = Mid(strDateKey_Dayfirst, 1, 4) & HolidayArray(0, intYPos) And Not i_lun Then
                                    iYear = Val(Mid(strDateValue_SLO, 1, 4))
                                    iMon = Val(Mid(strDateValue_SLO, 5, 2))
                                    iDay = Val(Mid(strDateValue_SLO, 7, 2))
                                    Try
                                        If fun음양변환(iYear, iMon, iDay) Then
                                        Else
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Text)
                                    End Try

                                    selectedDate = Format(iYear, "0000") & Format(iMon, "00") & Format(iDay, "00")
                                    ' Mid(strDateValue_SLO, 5, 8) returns everything from the
                                    ' fifth character onward, which is the four-character lunar
                                    ' MMdd. The branches below choose a substitute offset for
                                    ' 0101, 0102, 0814, 0815 and 0816.
                                    If selectedDate > "20130101" Then

                                        ' On a Sunday, lunar 0101 moves two days ahead and lunar
                                        ' 0102 moves one day ahead. Both land on the day after
                                        ' lunar 0102.
                                        If Mid(strDateValue_SLO, 5, 8) = "0101" Then
                                            changdate = Mid(selectedDate, 1, 4) & "-" & Mid(selectedDate, 5, 2) & "-" & Mid(selectedDate, 7, 2)
                                            If changdate.DayOfWeek = DayOfWeek.Sunday Then
                                                changdate = DateAdd(DateInterval.Day, 2, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            End If
                                        ElseIf Mid(strDateValue_SLO, 5, 8) = "0102" Then
                                            changdate = Mid(selectedDate, 1, 4) & "-" & Mid(selectedDate, 5, 2) & "-" & Mid(selectedDate, 7, 2)
                                            If changdate.DayOfWeek = DayOfWeek.Sunday Then
                                                changdate = DateAdd(DateInterval.Day, 1, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            End If

                                        ElseIf Mid(strDateValue_SLO, 5, 8) = "0814" Then
                                            changdate = Mid(selectedDate, 1, 4) & "-" & Mid(selectedDate, 5, 2) & "-" & Mid(selectedDate, 7, 2)
                                            If changdate.DayOfWeek = DayOfWeek.Sunday And
                                            (DateAdd(DateInterval.Day, 3, changdate).ToString("MMdd") = "1003" Or DateAdd(DateInterval.Day, 3, changdate).ToString("MMdd") = "1009") Then

                                                changdate = DateAdd(DateInterval.Day, 4, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Sunday Then
                                                changdate = DateAdd(DateInterval.Day, 3, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Saturday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Friday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Thursday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                                changdate = DateAdd(DateInterval.Day, 4, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")

                                            ElseIf changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009" Then
                                                changdate = DateAdd(DateInterval.Day, 3, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            End If

                                        ElseIf Mid(strDateValue_SLO, 5, 8) = "0815" Then
                                            changdate = Mid(selectedDate, 1, 4) & "-" & Mid(selectedDate, 5, 2) & "-" & Mid(selectedDate, 7, 2)
                                            If changdate.DayOfWeek = DayOfWeek.Sunday And
                                            (DateAdd(DateInterval.Day, 2, changdate).ToString("MMdd") = "1003" Or DateAdd(DateInterval.Day, 2, changdate).ToString("MMdd") = "1009") Then
                                                changdate = DateAdd(DateInterval.Day, 3, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Sunday Then
                                                changdate = DateAdd(DateInterval.Day, 2, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Saturday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Friday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                                changdate = DateAdd(DateInterval.Day, 3, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Monday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                            ElseIf changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009" Then
                                                changdate = DateAdd(DateInterval.Day, 2, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            End If
                                        ElseIf Mid(strDateValue_SLO, 5, 8) = "0816" Then
                                            changdate = Mid(selectedDate, 1, 4) & "-" & Mid(selectedDate, 5, 2) & "-" & Mid(selectedDate, 7, 2)
                                            If changdate.DayOfWeek = DayOfWeek.Sunday And
                                            (DateAdd(DateInterval.Day, 1, changdate).ToString("MMdd") = "1003" Or DateAdd(DateInterval.Day, 1, changdate).ToString("MMdd") = "1009") Then
                                                changdate = DateAdd(DateInterval.Day, 2, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Sunday Then
                                                changdate = DateAdd(DateInterval.Day, 1, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Saturday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                                changdate = DateAdd(DateInterval.Day, 2, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Monday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                            ElseIf changdate.DayOfWeek = DayOfWeek.Tuesday And (changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009") Then
                                            ElseIf changdate.ToString("MMdd") = "1003" Or changdate.ToString("MMdd") = "1009" Then
                                                changdate = DateAdd(DateInterval.Day, 1, changdate)
                                                strSuitCompanyKey = Format(changdate.Year, "0000") & Format(changdate.Month, "00") & Format(changdate.Day, "00")
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' Both tests are needed: the scanned day must be the selected day, and it
                        ' must be the date this entry resolved to. The sort key "01" plus the
                        ' selected date puts holiday rows into the same group as that day's
                        ' T_Holiday rows.
                        If strDateKey = strDateKey_Dayfirst And strDateKey_Dayfirst = selectedDate Then
                            Grd특기사항.Rows.Add(
                                            "",
                                            HolidayArray(2, intYPos),
                                            "",
                                            "01" & strDateKey,
                                            "0",
                                            "",
                                            ""
                                            )
                            ' Each row gets its own style object. Setting the variable to Nothing
                            ' afterwards only drops the local reference; the row keeps the style.
                            Dim New_cellstyle As New DataGridViewCellStyle
                            New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(strDatekey_t1)
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(strDatekey_t0)
                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                            New_cellstyle = Nothing
                        End If
                        ' The row is added for any scanned day and any entry whose computed
                        ' substitute key equals the selected day. It uses the same t1 colours and
                        ' the same "01" sort group as the holiday rows.
                        If strDateKey = strSuitCompanyKey Then
                            Grd특기사항.Rows.Add(
                                                  "",
                                                  "대체공휴일",
                                                  "",
                                                  "01" & strDateKey,
                                                  "0",
                                                  "",
                                                  ""
                                                  )
                            Dim HolidayStyleDay As New DataGridViewCellStyle
                            HolidayStyleDay.ForeColor = System.Drawing.Color.FromArgb(strDatekey_t1)
                            HolidayStyleDay.BackColor = System.Drawing.Color.FromArgb(strDatekey_t0)
                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = HolidayStyleDay
                            HolidayStyleDay = Nothing
                        End If
                    Next intYPos

                    ' HolidayArrayFix entries whose index-1 value is "0" are compared as full
                    ' yyyyMMdd keys. They therefore show only on that exact date, and only when
                    ' the scanned day is the selected day.
                    For intYPos = 0 To HolidayArrayFix.GetUpperBound(1)
                        If HolidayArrayFix(1, intYPos) = "0" Then

                            If strDateKey = strDateKey_Dayfirst And strDateKey_Dayfirst = HolidayArrayFix(0, intYPos) Then
                                Grd특기사항.Rows.Add(
                                                "",
                                                HolidayArrayFix(2, intYPos),
                                                "",
                                                "01" & strDateKey,
                                                "0",
                                                "",
                                                ""
                                                )
                                Dim New_cellstyle As New DataGridViewCellStyle
                                New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(strDatekey_t1)
                                New_cellstyle.BackColor = System.Drawing.Color.FromArgb(strDatekey_t0)
                                Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                                New_cellstyle = Nothing
                            End If
                        End If

                    Next intYPos

                Next intXPos

            End If

            ''//////////////////////////////////////////////////////////////////////////////////////////////////////
            '당일 특기사항 (반복 없음)
            If i_lun = False Then
                ' Same-day T_Holiday entries are matched on the full date key. In holiday mode
                ' "1", category t1 is excluded here, so t1 holidays in this section come only from
                ' the arrays above. A non-empty filter adds a LIKE test on f_특기내용, with single
                ' quotes doubled so the text stays inside the SQL literal.
                If StrHolidaySelect = "0" Then
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((f_년월일 = '" & strDateKey & "' and f_반복 = '0' and f_음력 = '0') or (f_년월일 = '" & strDateKeyYoil_LUN_YOON & "' and f_반복 = '0' and f_음력 = '1')) and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((f_년월일 = '" & strDateKey & "' and f_반복 = '0' and f_음력 = '0') or (f_년월일 = '" & strDateKeyYoil_LUN_YOON & "' and f_반복 = '0' and f_음력 = '1')) and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((f_년월일 = '" & strDateKey & "' and f_반복 = '0' and f_음력 = '0') or (f_년월일 = '" & strDateKeyYoil_LUN_YOON & "' and f_반복 = '0' and f_음력 = '1')) and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((f_년월일 = '" & strDateKey & "' and f_반복 = '0' and f_음력 = '0') or (f_년월일 = '" & strDateKeyYoil_LUN_YOON & "' and f_반복 = '0' and f_음력 = '1')) and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            Else
                ' When i_lun is True, only solar entries are matched; the lunar key is not used in
                ' this query.
                If StrHolidaySelect = "0" Then
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 = '" & strDateKey & "' and f_반복 = '0' and f_음력 = '0' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 = '" & strDateKey & "' and f_반복 = '0' and f_음력 = '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 = '" & strDateKey & "' and f_반복 = '0' and f_음력 = '0' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 = '" & strDateKey & "' and f_반복 = '0' and f_음력 = '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            End If

            ' The category lookup fills 흰바탕, 진블루 and 검정바탕 for this row. Each is reset to a single
            ' space before the call, so values from the previous row are not carried over.
            While RdbHoliday.Read() '  현재 날짜와 같은 특기사항 조회
                카테고리 = RdbHoliday("f_카테고리")
                strDatekey_Nick = "특기"

                흰바탕 = " "
                진블루 = " "
                검정바탕 = " "
                fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                ' Category t1 is forced to 검정바탕 = "1", so t1 rows always pass the filter test
                ' below, even when the filter is on.
                If 카테고리 = "t1" Then
                    검정바탕 = "1"
                End If

                ' With the filter off (strKindSql "0"), every row is added. With it on, a row is
                ' added only when its category marks it through 검정바탕 = "1".
                If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then

                    ' Cells: the T_Holiday id, the note text, an empty link, the sort key "01"
                    ' plus the selected date, and a day count of "0".
                    Grd특기사항.Rows.Add(
                                        RdbHoliday("f_id"),
                                        RdbHoliday("f_특기내용"),
                                        "",
                                        "01" & strDateKey,
                                        "0",
                                        "",
                                        ""
                                        )
                    Dim New_cellstyle As New DataGridViewCellStyle

                    ' The bold font is derived from the grid's default font, so rows keep the
                    ' grid's font family and size.
                    If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                    If IsDBNull(RdbHoliday("f_글자색여부")) Then
                        strTeuEumNyumDoomYoon = "0"
                    Else
                        strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                    End If
                    If strTeuEumNyumDoomYoon = "1" Then
                        New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                        ' The background comes from the category's 흰바탕 only when the category is
                        ' not "t0" and the value is not "-1". Otherwise the row keeps the grid's
                        ' normal or alternating background.
                        If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                    Else
                        New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                        If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                    End If

                    Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                    New_cellstyle = Nothing

                    ' An alarm line is added only when the selected day is today and f_알람예고일 is
                    ' below 9999. The line text is read back from column 1 of the row just added.
                    If Not IsDBNull(RdbHoliday("f_알람예고일")) Then
                        If strDateKey = Format(Now.Date, "yyyyMMdd") And Val(RdbHoliday("f_알람예고일")) < 9999 Then
                            msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                        End If
                    End If

                End If

            End While
            RdbHoliday.Close()

            '////////////////////////////////////////////////////////////////////////////////////////////
            '///////////매년 반복 기념일
            If i_lun = False Then
                If StrHolidaySelect = "0" Then
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and ((mid(f_년월일,5,4) = '" & Mid(strDateKey, 5, 4) & "' and f_음력 = '0') or (mid(f_년월일,5,4) = '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and f_음력 = '1')) and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and ((mid(f_년월일,5,4) = '" & Mid(strDateKey, 5, 4) & "' and f_음력 = '0') or (mid(f_년월일,5,4) = '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and f_음력 = '1')) and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and ((mid(f_년월일,5,4) = '" & Mid(strDateKey, 5, 4) & "' and f_음력 = '0') or (mid(f_년월일,5,4) = '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and f_음력 = '1')) and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and ((mid(f_년월일,5,4) = '" & Mid(strDateKey, 5, 4) & "' and f_음력 = '0') or (mid(f_년월일,5,4) = '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and f_음력 = '1')) and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
                While RdbHoliday.Read() '  현재 날짜와 같은 특기사항 조회
                    카테고리 = RdbHoliday("f_카테고리")
                    strDatekey_Nick = "특기"

                    흰바탕 = " "
                    진블루 = " "
                    검정바탕 = " "
                    fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                    If 카테고리 = "t1" Then
                        검정바탕 = "1"
                    End If
                    If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then
                        If Trim(RdbHoliday("f_음력")) = "0" Then
                            ' The year difference uses the selected solar year for solar entries
                            ' and the lunar year for lunar entries, so the two calendars are never
                            ' mixed in the count.
                            strNaerataGijun = Val(Mid(strDateKey, 1, 4)) - Val(Mid(RdbHoliday("f_년월일"), 1, 4))
                        Else
                            strNaerataGijun = Val(Mid(strDateKeyYoil_LUN_YOON, 1, 4)) - Val(Mid(RdbHoliday("f_년월일"), 1, 4))
                        End If
                        ' Entries whose first year is after the selected year are skipped. A
                        ' difference of 0 shows the plain text even when f_주년표시 is "1".
                        If strNaerataGijun >= 0 Then
                            If Trim(RdbHoliday("f_주년표시")) = "1" Then
                                If strNaerataGijun = 0 Then
                                    strTongToString = RdbHoliday("f_특기내용")
                                Else
                                    strTongToString = RdbHoliday("f_특기내용") & " [" & strNaerataGijun & "주년]"
                                End If
                            Else
                                strTongToString = RdbHoliday("f_특기내용")
                            End If
                            Grd특기사항.Rows.Add(
                                            RdbHoliday("f_id"),
                                            strTongToString,
                                            "",
                                            "01" & strDateKey,
                                            "0",
                                            "",
                                            ""
                                            )
                            Dim New_cellstyle As New DataGridViewCellStyle
                            If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                            If IsDBNull(RdbHoliday("f_글자색여부")) Then
                                strTeuEumNyumDoomYoon = "0"
                            Else
                                strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                            End If
                            If strTeuEumNyumDoomYoon = "1" Then
                                New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                                If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                            Else
                                New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                                If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                            End If

                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                            New_cellstyle = Nothing

                            If Not IsDBNull(RdbHoliday("f_알람예고일")) Then
                                If strDateKey = Format(Now.Date, "yyyyMMdd") And Val(RdbHoliday("f_알람예고일")) < 9999 Then
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                End If
                            End If
                        End If
                    End If
                End While
                RdbHoliday.Close()
            Else
                ' When i_lun is True, only solar yearly entries are read, so the anniversary count
                ' below always uses the solar year.
                If StrHolidaySelect = "0" Then
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) = '" & Mid(strDateKey, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_요일 = '9' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) = '" & Mid(strDateKey, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_요일 = '9' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) = '" & Mid(strDateKey, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_요일 = '9' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) = '" & Mid(strDateKey, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_요일 = '9' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
                While RdbHoliday.Read() '  현재 날짜와 같은 특기사항 조회
                    카테고리 = RdbHoliday("f_카테고리")
                    strDatekey_Nick = "특기"

                    흰바탕 = " "
                    진블루 = " "
                    검정바탕 = " "
                    fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                    If 카테고리 = "t1" Then
                        검정바탕 = "1"
                    End If
                    If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then
                        strNaerataGijun = Val(Mid(strDateKey, 1, 4)) - Val(Mid(RdbHoliday("f_년월일"), 1, 4))
                        If strNaerataGijun >= 0 Then
                            If Trim(RdbHoliday("f_주년표시")) = "1" Then
                                If strNaerataGijun = 0 Then
                                    strTongToString = RdbHoliday("f_특기내용")
                                Else
                                    strTongToString = RdbHoliday("f_특기내용") & " [" & strNaerataGijun & "주년]"
                                End If
                            Else
                                strTongToString = RdbHoliday("f_특기내용")
                            End If
                            Grd특기사항.Rows.Add(
                                            RdbHoliday("f_id"),
                                            strTongToString,
                                            "",
                                            "01" & strDateKey,
                                            "0",
                                            "",
                                            ""
                                            )

                            Dim New_cellstyle As New DataGridViewCellStyle
                            If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                            If IsDBNull(RdbHoliday("f_글자색여부")) Then
                                strTeuEumNyumDoomYoon = "0"
                            Else
                                strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                            End If
                            If strTeuEumNyumDoomYoon = "1" Then
                                New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                                If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                            Else
                                New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                                If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                            End If

                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                            New_cellstyle = Nothing

                            If Not IsDBNull(RdbHoliday("f_알람예고일")) Then
                                If strDateKey = Format(Now.Date, "yyyyMMdd") And Val(RdbHoliday("f_알람예고일")) < 9999 Then
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                End If
                            End If
                        End If
                    End If
                End While
                RdbHoliday.Close()
            End If

            ''//////////////////////////////////////////////////////////////////////////////////////////////////////
            ''/////음력 기념일 이전예고
            If Val(Mid(strDateKey, 1, 4)) > 1000 And Val(Mid(strDateKey, 1, 4)) < xXLCalendar.MaxSupportedDateTime.Year.ToString Then

                ' The notice window ends 200 days after the selected day. That end date is
                ' converted to lunar and kept as strLunarDateKeyEnd.
                changdate = DateAdd("d", 200, MCalen.SelectionStart.Date)

                strDatekey_Nick_t1 = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")
                intYear = Val(Mid(strDatekey_Nick_t1, 1, 4))
                intMonth = Val(Mid(strDatekey_Nick_t1, 5, 2))
                intDay = Val(Mid(strDatekey_Nick_t1, 7, 2))
                If fun양음변환(intYear, intMonth, intDay, Gbln양력) Then
                Else
                End If
                strLunarDateKeyEnd = Format(intYear, "0000") & Format(intMonth, "00") & Format(intDay, "00")

                '┌───────────────────────────────────────────────┐
                '│         음력  음력으로 찾기
                '├───────────────────────────────────────────────┤
                If StrHolidaySelect = "0" Then
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        ' Same-day-only lunar entries with a positive f_이전예고일 are read when their
                        ' lunar date falls after the selected lunar date and on or before the
                        ' lunar window end. Both ends are string comparisons of yyyyMMdd keys.
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & strDateKeyYoil_LUN_YOON & "' and f_년월일 <= '" & strLunarDateKeyEnd & "' and f_반복 = '0' and f_음력 = '1' and f_이전예고일 > '0' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & strDateKeyYoil_LUN_YOON & "' and f_년월일 <= '" & strLunarDateKeyEnd & "' and f_반복 = '0' and f_음력 = '1' and f_이전예고일 > '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & strDateKeyYoil_LUN_YOON & "' and f_년월일 <= '" & strLunarDateKeyEnd & "' and f_반복 = '0' and f_음력 = '1' and f_이전예고일 > '0' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & strDateKeyYoil_LUN_YOON & "' and f_년월일 <= '" & strLunarDateKeyEnd & "' and f_반복 = '0' and f_음력 = '1' and f_이전예고일 > '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
                While RdbHoliday.Read()
                    카테고리 = RdbHoliday("f_카테고리")
                    strDatekey_Nick = "특기"

                    흰바탕 = " "
                    진블루 = " "
                    검정바탕 = " "
                    fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                    If 카테고리 = "t1" Then
                        검정바탕 = "1"
                    End If
                    If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then
                        '음력인 경우 양력으로 바꾼다.
                        If i_lun = True And Mid(strDateKeyYoil_LUN_YOON, 5, 2) = Mid(RdbHoliday("f_년월일"), 5, 2) Then
                        Else
                            ' The entry's lunar date is converted in place to solar, so iYear,
                            ' iMon and iDay afterwards hold the solar date used for the notice.
                            iYear = Val(Mid(RdbHoliday("f_년월일"), 1, 4))
                            iMon = Val(Mid(RdbHoliday("f_년월일"), 5, 2))
                            iDay = Val(Mid(RdbHoliday("f_년월일"), 7, 2))

                            Try
                                If fun음양변환(iYear, iMon, iDay) Then
                                Else
                                End If
                            Catch ex As Exception
                                ' On error 5 the code moves to the first day of the next month
                                ' instead. It adds one month to the entry's date, takes that month
                                ' with day "01", and takes the year from the selected lunar year,
                                ' adding 1 when the selected lunar month is later than the new
                                ' month. For example, month 03 becomes 04; with a selected lunar
                                ' month of 11, 11 > 04 gives next year.
                                If Err.Number = 5 Then ' "잘못된 날짜입니다."
                                    changdate = (Mid(RdbHoliday("f_년월일"), 1, 4) & "-" & Mid(RdbHoliday("f_년월일"), 5, 2) & "-" & Mid(RdbHoliday("f_년월일"), 7, 2))
                                    changdate = DateAdd(DateInterval.Month, 1, changdate)
                                    selectedDate = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")
                                    If Mid(strDateKeyYoil_LUN_YOON, 5, 2) > Mid(selectedDate, 5, 2) Then
                                        iYear = Val(Mid(strDateKeyYoil_LUN_YOON, 1, 4)) + 1
                                    Else
                                        iYear = Val(Mid(strDateKeyYoil_LUN_YOON, 1, 4))
                                    End If
                                    iMon = Val(Mid(selectedDate, 5, 2))
                                    iDay = "01"
                                    If fun음양변환(iYear, iMon, iDay) Then
                                    End If
                                Else
                                    MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Text)
                                End If
                            End Try
                            ' A day of 0 after conversion is reported and replaced with day 1, so
                            ' the CDate call below still gets a valid day.
                            If iDay = 0 Then
                                MsgBox("음력에서 양력으로 변환중 오류 발생")
                                iDay = 1
                            End If
                            strDateValue_SLO = Format(iYear, "0000") & Format(iMon, "00") & Format(iDay, "00")
                            itemDate = CDate(Mid(strDateValue_SLO, 1, 4) & "-" & Mid(strDateValue_SLO, 5, 2) & "-" & Mid(strDateValue_SLO, 7, 2))
                            ' The notice starts f_이전예고일 days before the solar date; the count is
                            ' subtracted by building a negative number string. For example, a
                            ' count of 10 makes the row appear from ten days before the date. Rows
                            ' whose start key is still after the selected key are skipped.
                            changdate = DateAdd("d", "-" & RdbHoliday("f_이전예고일"), itemDate)
                            strDateKeyKTS = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")

                            If strDateKey >= strDateKeyKTS Then
                                changdate = CDate(Mid(strDateKey, 1, 4) & "-" & Mid(strDateKey, 5, 2) & "-" & Mid(strDateKey, 7, 2))
                                itemDate = CDate(Mid(strDateValue_SLO, 1, 4) & "-" & Mid(strDateValue_SLO, 5, 2) & "-" & Mid(strDateValue_SLO, 7, 2))
                                ' intDaysLeft is the number of days from the selected day to the
                                ' entry. For example, 7 gives "예고 D-7]" in the text and 7 in the
                                ' day-count cell. The sort key "03" plus the solar date sorts
                                ' these rows after every "01" and "02" row.
                                intDaysLeft = DateDiff("d", changdate, itemDate)
                                '여기서 문자열에 f_이전에고일에 D-까지의 날자수 더해주는 것 
                                Grd특기사항.Rows.Add(
                                                          RdbHoliday("f_id"),
                                                          strDaySpace & "예고 D-" & DateDiff("d", changdate, itemDate) & "] " & RdbHoliday("f_특기내용"),
                                                          "",
                                                          "03" & strDateValue_SLO,
                                                          intDaysLeft,
                                                          "",
                                                          ""
                                                          )

                                Dim New_cellstyle As New DataGridViewCellStyle
                                If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                                If IsDBNull(RdbHoliday("f_글자색여부")) Then
                                    strTeuEumNyumDoomYoon = "0"
                                Else
                                    strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                                End If
                                If strTeuEumNyumDoomYoon = "1" Then
                                    New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                                    If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                                Else
                                    New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                                    If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                                End If

                                Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                                New_cellstyle = Nothing

                                If Not IsDBNull(RdbHoliday("f_알람예고일")) Then
                                    ' Here the alarm also needs f_알람예고일 to be at least the
                                    ' remaining days. For example, an alarm value of 3 stays
                                    ' silent at D-7 and fires at D-2.
                                    If strDateKey = Format(Now.Date, "yyyyMMdd") And Val(RdbHoliday("f_알람예고일")) < 9999 And Val(RdbHoliday("f_알람예고일")) >= DateDiff("d", changdate, itemDate) Then
                                        msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                    End If
                                End If
                            End If
                        End If

                    End If
                End While
                RdbHoliday.Close()

                '┌───────────────────────────────────────────────┐
                '│         매년 음력 기념일 이전예고
                '├───────────────────────────────────────────────┤
                If StrHolidaySelect = "0" Then
                    ' Yearly lunar notices compare only MMdd. When the selected lunar month is
                    ' later than the window end's month, the window has wrapped past the year end,
                    ' so the query joins "after today" with OR "up to the end" instead of
                    ' requiring both. For example, today 1120 with end 0610 reads MMdd > 1120 or
                    ' MMdd <= 0610.
                    If Mid(strDateKeyYoil_LUN_YOON, 5, 2) > Mid(strLunarDateKeyEnd, 5, 2) Then
                        If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                            RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(strLunarDateKeyEnd, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0')) and f_삭제여부 = '0' order by f_년월일 asc")
                        Else
                            RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(strLunarDateKeyEnd, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0')) and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일 asc")
                        End If
                    Else
                        If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                            RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(strLunarDateKeyEnd, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0' and f_삭제여부 = '0' order by f_년월일 asc")
                        Else
                            RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(strLunarDateKeyEnd, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일 asc")
                        End If
                    End If
                Else
                    If Mid(strDateKeyYoil_LUN_YOON, 5, 2) > Mid(strLunarDateKeyEnd, 5, 2) Then
                        If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                            RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(strLunarDateKeyEnd, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0')) and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일 asc")
                        Else
                            RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(strLunarDateKeyEnd, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0')) and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일 asc")
                        End If
                    Else
                        If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                            RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(strLunarDateKeyEnd, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일 asc")
                        Else
                            RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(strDateKeyYoil_LUN_YOON, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(strLunarDateKeyEnd, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일 asc")
                        End If
                    End If
                End If
                While RdbHoliday.Read()
                    카테고리 = RdbHoliday("f_카테고리")
                    strDatekey_Nick = "특기"

                    흰바탕 = " "
                    진블루 = " "
                    검정바탕 = " "
                    fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                    If 카테고리 = "t1" Then
                        검정바탕 = "1"
                    End If
                    If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then
                        '///음력 재끼수 구하기
                        strNaerataGijun = Val(Mid(strDateKeyYoil_LUN_YOON, 1, 4)) - Val(Mid(RdbHoliday("f_년월일"), 1, 4))
                        If strNaerataGijun >= 0 Then
                            If i_lun = True And Mid(strDateKeyYoil_LUN_YOON, 5, 2) = Mid(RdbHoliday("f_년월일"), 5, 2) Then
                            Else
                                ' The next occurrence is in the following lunar year when the
                                ' selected lunar month is later than the entry's month, and in the
                                ' current lunar year otherwise. That lunar date is then converted
                                ' to solar.
                                If Mid(strDateKeyYoil_LUN_YOON, 5, 2) > Mid(RdbHoliday("f_년월일"), 5, 2) Then
                                    iYear = Val(Mid(strDateKeyYoil_LUN_YOON, 1, 4)) + 1
                                Else
                                    iYear = Val(Mid(strDateKeyYoil_LUN_YOON, 1, 4))
                                End If
                                iMon = Val(Mid(RdbHoliday("f_년월일"), 5, 2))
                                iDay = Val(Mid(RdbHoliday("f_년월일"), 7, 2))

                                Try
                                    If fun음양변환(iYear, iMon, iDay) Then
                                    Else
                                    End If
                                Catch ex As Exception
                                    If Err.Number = 5 Then ' "잘못된 날짜입니다."
                                        changdate = (Mid(RdbHoliday("f_년월일"), 1, 4) & "-" & Mid(RdbHoliday("f_년월일"), 5, 2) & "-" & Mid(RdbHoliday("f_년월일"), 7, 2))
                                        changdate = DateAdd(DateInterval.Month, 1, changdate)
                                        selectedDate = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")
                                        If Mid(strDateKeyYoil_LUN_YOON, 5, 2) > Mid(selectedDate, 5, 2) Then
                                            iYear = Val(Mid(strDateKeyYoil_LUN_YOON, 1, 4)) + 1
                                        Else
                                            iYear = Val(Mid(strDateKeyYoil_LUN_YOON, 1, 4))
                                        End If
                                        iMon = Val(Mid(selectedDate, 5, 2))
                                        iDay = "01"
                                        If fun음양변환(iYear, iMon, iDay) Then
                                        End If
                                    Else
                                        MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Text)
                                    End If

                                End Try
                                If iDay = 0 Then
                                    MsgBox("음력에서 양력으로 변환중 오류 발생")
                                    iDay = 1
                                End If
                                strDateValue_SLO = Format(iYear, "0000") & Format(iMon, "00") & Format(iDay, "00")
                                itemDate = CDate(Mid(strDateValue_SLO, 1, 4) & "-" & Mid(strDateValue_SLO, 5, 2) & "-" & Mid(strDateValue_SLO, 7, 2))
                                changdate = DateAdd("d", "-" & RdbHoliday("f_이전예고일"), itemDate)
                                strDateKeyKTS = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")

                                If strDateKey >= strDateKeyKTS Then
                                    changdate = CDate(Mid(strDateKey, 1, 4) & "-" & Mid(strDateKey, 5, 2) & "-" & Mid(strDateKey, 7, 2))
                                    itemDate = CDate(Mid(strDateValue_SLO, 1, 4) & "-" & Mid(strDateValue_SLO, 5, 2) & "-" & Mid(strDateValue_SLO, 7, 2))
                                    ' The anniversary count is reset to 0 and recalculated only
                                    ' when f_주년표시 is "1". In that case the entry's original lunar
                                    ' date is converted to solar, and the count is the solar year
                                    ' of the upcoming date minus the solar year of that first
                                    ' date.
                                    strNaerataGijun = 0
                                    If Trim(RdbHoliday("f_주년표시")) = "1" Then
                                        iYear = Val(Mid(RdbHoliday("f_년월일"), 1, 4))
                                        iMon = Val(Mid(RdbHoliday("f_년월일"), 5, 2))
                                        iDay = Val(Mid(RdbHoliday("f_년월일"), 7, 2))
                                        If fun음양변환(iYear, iMon, iDay) Then
                                        End If
                                        If iDay = 0 Then
                                            iDay = 1
                                        End If
                                        strFirstSolar = Format(iYear, "0000") & Format(iMon, "00") & Format(iDay, "00")
                                        strNaerataGijun = Val(Mid(strDateValue_SLO, 1, 4)) - Val(Mid(strFirstSolar, 1, 4))
                                    End If
                                    intDaysLeft = DateDiff("d", changdate, itemDate)
                                    ' A count of 0 gives the plain notice text. Any other count
                                    ' adds " [n주년]" after the note.
                                    If strNaerataGijun = 0 Then
                                        Grd특기사항.Rows.Add(
                                                              RdbHoliday("f_id"),
                                                              strDaySpace & "예고 D-" & DateDiff("d", changdate, itemDate) & "] " & RdbHoliday("f_특기내용"),
                                                              "",
                                                              "03" & strDateValue_SLO,
                                                              intDaysLeft,
                                                              "",
                                                              ""
                                                              )
                                    Else
                                        Grd특기사항.Rows.Add(
                                                          RdbHoliday("f_id"),
                                                          strDaySpace & "예고 D-" & DateDiff("d", changdate, itemDate) & "] " & RdbHoliday("f_특기내용") & " [" & strNaerataGijun & "주년]",
                                                          "",
                                                          "03" & strDateValue_SLO,
                                                          intDaysLeft,
                                                          "",
                                                          ""
                                                          )
                                    End If

                                    Dim New_cellstyle As New DataGridViewCellStyle
                                    If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                                    If IsDBNull(RdbHoliday("f_글자색여부")) Then
                                        strTeuEumNyumDoomYoon = "0"
                                    Else
                                        strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                                    End If
                                    If strTeuEumNyumDoomYoon = "1" Then
                                        New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                                        If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                                    Else
                                        New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                                        If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                                    End If

                                    Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                                    New_cellstyle = Nothing

                                    If Not IsDBNull(RdbHoliday("f_알람예고일")) Then
                                        If strDateKey = Format(Now.Date, "yyyyMMdd") And Val(RdbHoliday("f_알람예고일")) < 9999 And Val(RdbHoliday("f_알람예고일")) >= DateDiff("d", changdate, itemDate) Then
                                            msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End While
                RdbHoliday.Close()

            End If

            '┌───────────────────────────────────────────────┐
            '│         양력 기념일 이전예고
            '├───────────────────────────────────────────────┤
            changdate = DateAdd("d", 200, MCalen.SelectionStart.Date)
            ' One-off solar entries are read when their date is after the selected day and no more
            ' than 200 days later, compared as yyyyMMdd strings.
            strDatekey_Nick_t1 = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")

            If StrHolidaySelect = "0" Then
                If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                    RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & strDateKey & "' and f_년월일 <= '" & strDatekey_Nick_t1 & "' and f_반복 = '0' and f_음력 = '0' and f_이전예고일 > '0' and f_삭제여부 = '0' order by f_년월일")
                Else
                    RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & strDateKey & "' and f_년월일 <= '" & strDatekey_Nick_t1 & "' and f_반복 = '0' and f_음력 = '0' and f_이전예고일 > '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일")
                End If
            Else
                If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                    RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & strDateKey & "' and f_년월일 <= '" & strDatekey_Nick_t1 & "' and f_반복 = '0' and f_음력 = '0' and f_이전예고일 > '0' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                Else
                    RdbHoliday = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & strDateKey & "' and f_년월일 <= '" & strDatekey_Nick_t1 & "' and f_반복 = '0' and f_음력 = '0' and f_이전예고일 > '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                End If
            End If
            While RdbHoliday.Read()
                카테고리 = RdbHoliday("f_카테고리")
                strDatekey_Nick = "특기"

                흰바탕 = " "
                진블루 = " "
                검정바탕 = " "
                fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                If 카테고리 = "t1" Then
                    검정바탕 = "1"
                End If
                If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then
                    ' The notice start is the entry date minus f_이전예고일 days. The row is added once
                    ' the selected key reaches that start. Its sort key uses the entry's own f_년월일
                    ' after "03".
                    itemDate = CDate(Mid(RdbHoliday("f_년월일"), 1, 4) & "-" & Mid(RdbHoliday("f_년월일"), 5, 2) & "-" & Mid(RdbHoliday("f_년월일"), 7, 2))
                    changdate = DateAdd("d", "-" & RdbHoliday("f_이전예고일"), itemDate)
                    strDateKeyKTS = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")
                    If strDateKey >= strDateKeyKTS Then
                        changdate = CDate(Mid(strDateKey, 1, 4) & "-" & Mid(strDateKey, 5, 2) & "-" & Mid(strDateKey, 7, 2))
                        itemDate = CDate(Mid(RdbHoliday("f_년월일"), 1, 4) & "-" & Mid(RdbHoliday("f_년월일"), 5, 2) & "-" & Mid(RdbHoliday("f_년월일"), 7, 2))
                        intDaysLeft = DateDiff("d", changdate, itemDate)
                        Grd특기사항.Rows.Add(
                                              RdbHoliday("f_id"),
                                              strDaySpace & "예고 D-" & DateDiff("d", changdate, itemDate) & "] " & RdbHoliday("f_특기내용"),
                                              "",
                                              "03" & RdbHoliday("f_년월일"),
                                              intDaysLeft,
                                              "",
                                              ""
                                              )

                        Dim New_cellstyle As New DataGridViewCellStyle
                        If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                        If IsDBNull(RdbHoliday("f_글자색여부")) Then
                            strTeuEumNyumDoomYoon = "0"
                        Else
                            strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                        End If
                        If strTeuEumNyumDoomYoon = "1" Then
                            New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                            If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                        Else
                            New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                            If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                        End If

                        Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                        New_cellstyle = Nothing

                        If Not IsDBNull(RdbHoliday("f_알람예고일")) Then
                            If strDateKey = Format(Now.Date, "yyyyMMdd") And Val(RdbHoliday("f_알람예고일")) < 9999 And Val(RdbHoliday("f_알람예고일")) >= DateDiff("d", changdate, itemDate) Then
                                msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                            End If
                        End If
                    End If
                End If
            End While
            RdbHoliday.Close()

            '┌───────────────────────────────────────────────┐
            '│         매년 양력 기념일 이전예고
            '├───────────────────────────────────────────────┤
            changdate = DateAdd("d", 200, MCalen.SelectionStart.Date)
            ' Yearly solar notices use the same wrap-around rule as the lunar ones. When the
            ' selected month is later than the month 200 days ahead, the MMdd range is split into
            ' "after today" OR "up to the end".
            strDatekey_Nick_t1 = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")
            If StrHolidaySelect = "0" Then
                If Mid(strDateKey, 5, 2) > Mid(strDatekey_Nick_t1, 5, 2) Then
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(strDateKey, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(strDatekey_Nick_t1, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0')) and f_삭제여부 = '0' order by f_년월일 asc")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(strDateKey, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(strDatekey_Nick_t1, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0')) and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일 asc")
                    End If
                Else
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(strDateKey, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(strDatekey_Nick_t1, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0' and f_삭제여부 = '0' order by f_년월일 asc")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(strDateKey, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(strDatekey_Nick_t1, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일 asc")
                    End If
                End If
            Else
                If Mid(strDateKey, 5, 2) > Mid(strDatekey_Nick_t1, 5, 2) Then
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(strDateKey, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(strDatekey_Nick_t1, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0')) and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일 asc")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(strDateKey, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(strDatekey_Nick_t1, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0')) and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일 asc")
                    End If
                Else
                    If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(strDateKey, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(strDatekey_Nick_t1, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일 asc")
                    Else
                        RdbHoliday = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(strDateKey, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(strDatekey_Nick_t1, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0' and f_특기내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일 asc")
                    End If
                End If
            End If

            While RdbHoliday.Read()
                카테고리 = RdbHoliday("f_카테고리")
                strDatekey_Nick = "특기"

                흰바탕 = " "
                진블루 = " "
                검정바탕 = " "
                fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                If 카테고리 = "t1" Then
                    검정바탕 = "1"
                End If
                If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then
                    '///양력 재끼수 구하기
                    strNaerataGijun = Val(Mid(strDateKey, 1, 4)) - Val(Mid(RdbHoliday("f_년월일"), 1, 4))
                    If strNaerataGijun >= 0 Then
                        ' The next occurrence is in the following year when the selected month is
                        ' later than the entry's month; otherwise it is this year's date. For a
                        ' 0229 entry, when Selectday(2, that year) returns 28, the start key is
                        ' instead set to the selected key plus 5, computed as a number.
                        If Mid(strDateKey, 5, 2) > Mid(RdbHoliday("f_년월일"), 5, 2) Then
                            If Selectday(2, Val(Mid(strDateKey, 1, 4)) + 1) = 28 And Mid(RdbHoliday("f_년월일"), 5, 2) = 2 And Mid(RdbHoliday("f_년월일"), 7, 2) = 29 Then
                                strDatekey_Nick_t1 = Mid(strDateKey, 1, 8) + 5
                            Else
                                ' itemDate is the next occurrence, and the start key is that date
                                ' minus f_이전예고일 days, formatted as yyyyMMdd for the string
                                ' comparison below.
                                itemDate = (Val(Mid(strDateKey, 1, 4)) + 1) & "-" & Mid(RdbHoliday("f_년월일"), 5, 2) & "-" & Mid(RdbHoliday("f_년월일"), 7, 2)
                                changdate = DateAdd("d", "-" & RdbHoliday("f_이전예고일"), itemDate)
                                strDatekey_Nick_t1 = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")
                            End If
                        ElseIf Selectday(2, Mid(strDateKey, 1, 4)) = 28 And Mid(RdbHoliday("f_년월일"), 5, 2) = 2 And Mid(RdbHoliday("f_년월일"), 7, 2) = 29 Then
                            strDatekey_Nick_t1 = Mid(strDateKey, 1, 8) + 5
                        Else
                            itemDate = Mid(strDateKey, 1, 4) & "-" & Mid(RdbHoliday("f_년월일"), 5, 2) & "-" & Mid(RdbHoliday("f_년월일"), 7, 2)
                            changdate = DateAdd("d", "-" & RdbHoliday("f_이전예고일"), itemDate)
                            strDatekey_Nick_t1 = Format(changdate, "yyyy") & Format(changdate, "MM") & Format(changdate, "dd")
                        End If
                        ' When shown, the anniversary count is the selected year minus the entry's
                        ' first year, and only when f_주년표시 is "1". The day count and "예고 D-" text
                        ' are measured to itemDate.
                        If strDateKey >= strDatekey_Nick_t1 Then
                            changdate = CDate(Mid(strDateKey, 1, 4) & "-" & Mid(strDateKey, 5, 2) & "-" & Mid(strDateKey, 7, 2))
                            strNaerataGijun = 0
                            If Trim(RdbHoliday("f_주년표시")) = "1" Then
                                strNaerataGijun = Val(Mid(strDateKey, 1, 4)) - Val(Mid(RdbHoliday("f_년월일"), 1, 4))
                            End If
                            intDaysLeft = DateDiff("d", changdate, itemDate)
                            If strNaerataGijun = 0 Then
                                Grd특기사항.Rows.Add(
                                                      RdbHoliday("f_id"),
                                                      strDaySpace & "예고 D-" & DateDiff("d", changdate, itemDate) & "] " & RdbHoliday("f_특기내용"),
                                                      "",
                                                      "03" & Mid(itemDate, 1, 4) & Mid(RdbHoliday("f_년월일"), 5, 4),
                                                      intDaysLeft,
                                                      "",
                                                      ""
                                                      )
                            Else
                                Grd특기사항.Rows.Add(
                                                      RdbHoliday("f_id"),
                                                      strDaySpace & "예고 D-" & DateDiff("d", changdate, itemDate) & "] " & RdbHoliday("f_특기내용") & " [" & strNaerataGijun & "주년]",
                                                      "",
                                                      "03" & Mid(itemDate, 1, 4) & Mid(RdbHoliday("f_년월일"), 5, 4),
                                                      intDaysLeft,
                                                      "",
                                                      ""
                                                      )
                            End If
                            Dim New_cellstyle As New DataGridViewCellStyle
                            If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                            If IsDBNull(RdbHoliday("f_글자색여부")) Then
                                strTeuEumNyumDoomYoon = "0"
                            Else
                                strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                            End If
                            If strTeuEumNyumDoomYoon = "1" Then
                                New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                                If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                            Else
                                New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                                If 카테고리 <> "t0" And 흰바탕 <> "-1" Then New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                            End If

                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                            New_cellstyle = Nothing

                            If Not IsDBNull(RdbHoliday("f_알람예고일")) Then
                                If strDateKey = Format(Now.Date, "yyyyMMdd") And Val(RdbHoliday("f_알람예고일")) < 9999 And Val(RdbHoliday("f_알람예고일")) >= DateDiff("d", changdate, itemDate) Then
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                End If
                            End If
                        End If
                    End If

                End If
            End While
            RdbHoliday.Close()

            '//지난 일정 (이후예고), 줄바뀜,개행을 공백으로 하여 2줄 되는 것을  방지
            If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                ' Overdue tasks: not done, dated before the selected day, and with f_이후예고일 on or
                ' after it. Here f_이후예고일 is compared as a yyyyMMdd string, and '0' means no
                ' follow-up date. The filter searches f_일정내용 instead of f_특기내용.
                RdbHoliday = db.ExecuteReader("Select * from T_Task where f_년월일 < '" & strDateKey & "' and f_이후예고일 >= '" & strDateKey & "' and f_이후예고일 <> '0' and f_완료 = '0' and f_삭제여부 = '0' order by f_년월일,f_일정내용 asc")
            Else
                RdbHoliday = db.ExecuteReader("Select * from T_Task where f_년월일 < '" & strDateKey & "' and f_이후예고일 >= '" & strDateKey & "' and f_이후예고일 <> '0' and f_완료 = '0' and f_일정내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일,f_일정내용 asc")
            End If
            While RdbHoliday.Read() '   아이디 포함 해서 데이터 가져옴
                strDaycode = RdbHoliday("f_id")
                changdate = CDate(Mid(strDateKey, 1, 4) & "-" & Mid(strDateKey, 5, 2) & "-" & Mid(strDateKey, 7, 2))
                ' Val on each part drops any leading zeros before CDate builds the task date, so
                ' CDate gets plain numbers.
                itemDate = CDate(Val(Mid(RdbHoliday("f_년월일"), 1, 4)) & "-" & Val(Mid(RdbHoliday("f_년월일"), 5, 2)) & "-" & Val(Mid(RdbHoliday("f_년월일"), 7, 2)))
                strTongToString = Replace(RdbHoliday("f_일정내용"), Chr(13), " ")
                strTongToString = Replace(strTongToString, Chr(10), " ")
                ' Bold tasks use the four-space prefix instead of five. The text shows days
                ' elapsed; for example, a task three days before the selected day reads "D+3일
                ' 지남]".
                If Trim(RdbHoliday("f_글자굵게")) = "1" Then
                    strTongToString = strDaySpace_V2021 & "D+" & DateDiff("d", itemDate, changdate) & "일 지남] " & strTongToString
                Else
                    strTongToString = strDaySpace & "D+" & DateDiff("d", itemDate, changdate) & "일 지남] " & strTongToString
                End If
                ' Prefix "02" puts overdue tasks between the "01" day rows and the "03" notices,
                ' ordered by task date. The day-count cell is negative here: -3 for a task three
                ' days back.
                strBirthDayGubn = "02" & RdbHoliday("f_년월일")
                strNewkiiGubn = DateDiff("d", changdate, itemDate)
                strTongToString25 = ""
                If Trim(RdbHoliday("f_링크유무")) = "0" Then
                    strTongToString25 = ""
                Else
                    shtIndex = 0

                    ' Every branch of the If chain takes the current link and leaves the loop at
                    ' once. The cell therefore gets the first T_Link row by f_순서, or stays empty
                    ' when there is none.
                    Rdb25 = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strDaycode) & "' and f_구분 = '일정' order by f_순서")
                    While Rdb25.Read()
                        shtIndex = shtIndex + 1
                        If shtIndex = 1 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        ElseIf shtIndex = 2 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        ElseIf shtIndex = 3 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        ElseIf shtIndex = 4 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        ElseIf shtIndex = 5 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        End If
                    End While
                    Rdb25.Close()
                End If
                '//일정 연결문자 마지막 row 구하기
                strLastString = ""
                ' Tasks with an empty f_연결문자 skip the chain check. Otherwise strLastString becomes
                ' "Y" only when no later non-deleted task has the same 연결문자, which marks this task
                ' as the last in its chain.
                If Trim(RdbHoliday("f_연결문자")) = "" Then GoTo next1
                Rdb25 = db.ExecuteReader("Select f_id,f_년월일,f_연결문자 from T_Task where f_년월일 > '" + RdbHoliday("f_년월일") + "' and f_연결문자 = '" + RdbHoliday("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                If Rdb25.Read Then
                Else
                    strLastString = "Y"
                End If
                Rdb25.Close()
next1:
                카테고리 = RdbHoliday("f_카테고리")
                ' Tasks use the category group "일정" instead of "특기", so their colours come from a
                ' different set of category entries.
                strDatekey_Nick = "일정"

                흰바탕 = " "
                진블루 = " "
                검정바탕 = " "
                fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then

                    ' Cells: the task id, the text, the first link, the sort key, the signed day
                    ' count, the last-in-chain flag, and "Y" in the last column, which only T_Task
                    ' rows receive.
                    Grd특기사항.Rows.Add(
                                        strDaycode,
                                        strTongToString,
                                        strTongToString25,
                                        strBirthDayGubn,
                                        strNewkiiGubn,
                                        strLastString,
                                        "Y"
                                        )
                    Dim New_cellstyle As New DataGridViewCellStyle
                    If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                    If IsDBNull(RdbHoliday("f_글자색여부")) Then
                        strTeuEumNyumDoomYoon = "0"
                    Else
                        strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                    End If
                    If strTeuEumNyumDoomYoon = "1" Then
                        New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                        ' A task that is last in its chain takes str마지막일정배경색, which overrides the
                        ' category background. The category background is used otherwise, except
                        ' for category "i0" or a 흰바탕 of "-1".
                        If strLastString = "Y" Then
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(str마지막일정배경색)
                        ElseIf 카테고리 <> "i0" And 흰바탕 <> "-1" Then
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                        End If
                    Else
                        New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                        If strLastString = "Y" Then
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(str마지막일정배경색)
                        ElseIf 카테고리 <> "i0" And 흰바탕 <> "-1" Then
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                        End If
                    End If

                    Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                    New_cellstyle = Nothing
                End If

            End While
            RdbHoliday.Close()

            '//다가올 일정 (이전예고), 줄바뀜,개행을 공백으로 하여 2줄 되는 것을  방지
            If Trim(My.Forms.FrmMain.TsTxtFilter.Text) = "" Then
                ' Upcoming tasks: not done, dated after the selected day, and with f_이전예고일 on or
                ' before it. Here f_이전예고일 is a yyyyMMdd key compared as a string, not a day count
                ' as in T_Holiday.
                RdbHoliday = db.ExecuteReader("Select * from T_Task where f_년월일 > '" & strDateKey & "' and f_이전예고일 <= '" & strDateKey & "' and f_이전예고일 <> '0' and f_완료 = '0' and f_삭제여부 = '0' order by f_년월일,f_일정내용 asc")
            Else
                RdbHoliday = db.ExecuteReader("Select * from T_Task where f_년월일 > '" & strDateKey & "' and f_이전예고일 <= '" & strDateKey & "' and f_이전예고일 <> '0' and f_완료 = '0' and f_일정내용 Like '%" & Replace(Trim(My.Forms.FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일,f_일정내용 asc")
            End If
            While RdbHoliday.Read() '   아이디 포함 해서 데이터 가져옴
                strDaycode = RdbHoliday("f_id")
                changdate = CDate(Mid(strDateKey, 1, 4) & "-" & Mid(strDateKey, 5, 2) & "-" & Mid(strDateKey, 7, 2))
                itemDate = CDate(Val(Mid(RdbHoliday("f_년월일"), 1, 4)) & "-" & Val(Mid(RdbHoliday("f_년월일"), 5, 2)) & "-" & Val(Mid(RdbHoliday("f_년월일"), 7, 2)))
                strTongToString = Replace(RdbHoliday("f_일정내용"), Chr(13), " ")
                strTongToString = Replace(strTongToString, Chr(10), " ")
                If Trim(RdbHoliday("f_글자굵게")) = "1" Then
                    strTongToString = strDaySpace_V2021 & "예고 D-" & DateDiff("d", changdate, itemDate) & "] " & strTongToString
                Else
                    strTongToString = strDaySpace & "예고 D-" & DateDiff("d", changdate, itemDate) & "] " & strTongToString
                End If
                strBirthDayGubn = "03" & RdbHoliday("f_년월일")
                ' Positive days remaining; for example, 4 matches "예고 D-4]". Prefix "03" sorts
                ' these rows with the T_Holiday notices, by date.
                strNewkiiGubn = DateDiff("d", changdate, itemDate)
                strTongToString25 = ""
                If Trim(RdbHoliday("f_링크유무")) = "0" Then
                    strTongToString25 = ""
                Else
                    shtIndex = 0

                    Rdb25 = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strDaycode) & "' and f_구분 = '일정' order by f_순서")
                    While Rdb25.Read()
                        shtIndex = shtIndex + 1
                        If shtIndex = 1 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        ElseIf shtIndex = 2 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        ElseIf shtIndex = 3 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        ElseIf shtIndex = 4 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        ElseIf shtIndex = 5 Then
                            strTongToString25 = Trim(Rdb25("f_링크"))
                            Exit While
                        End If
                    End While
                    Rdb25.Close()
                End If
                '//일정 연결문자 마지막 row 구하기
                strLastString = ""
                ' Uses the same chain test as the overdue tasks. "Y" gives this upcoming task the
                ' last-in-chain background.
                If Trim(RdbHoliday("f_연결문자")) = "" Then GoTo next2
                Rdb25 = db.ExecuteReader("Select f_id,f_년월일,f_연결문자 from T_Task where f_년월일 > '" + RdbHoliday("f_년월일") + "' and f_연결문자 = '" + RdbHoliday("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                If Rdb25.Read Then
                Else
                    strLastString = "Y"
                End If
                Rdb25.Close()
next2:
                카테고리 = RdbHoliday("f_카테고리")
                strDatekey_Nick = "일정"

                흰바탕 = " "
                진블루 = " "
                검정바탕 = " "
                fun카테고리조회(카테고리, strDatekey_Nick, 흰바탕, 진블루, 검정바탕) ' 흰바탕,진블루,검정바탕에 값을 준다.

                If strKindSql = "0" Or (strKindSql = "1" And 검정바탕 = "1") Then

                    Grd특기사항.Rows.Add(
                                        strDaycode,
                                        strTongToString,
                                        strTongToString25,
                                        strBirthDayGubn,
                                        strNewkiiGubn,
                                        strLastString,
                                        "Y"
                                        )
                    Dim New_cellstyle As New DataGridViewCellStyle
                    If Trim(RdbHoliday("f_글자굵게")) = "1" Then New_cellstyle.Font = New Font(Grd특기사항.DefaultCellStyle.Font, FontStyle.Bold)
                    If IsDBNull(RdbHoliday("f_글자색여부")) Then
                        strTeuEumNyumDoomYoon = "0"
                    Else
                        strTeuEumNyumDoomYoon = Trim(RdbHoliday("f_글자색여부"))
                    End If
                    If strTeuEumNyumDoomYoon = "1" Then
                        New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(RdbHoliday("f_글자색"))
                        If strLastString = "Y" Then
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(str마지막일정배경색)
                        ElseIf 카테고리 <> "i0" And 흰바탕 <> "-1" Then
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                        End If
                    Else
                        New_cellstyle.ForeColor = System.Drawing.Color.FromArgb(진블루)
                        If strLastString = "Y" Then
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(str마지막일정배경색)
                        ElseIf 카테고리 <> "i0" And 흰바탕 <> "-1" Then
                            New_cellstyle.BackColor = System.Drawing.Color.FromArgb(흰바탕)
                        End If
                    End If

                    Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = New_cellstyle
                    New_cellstyle = Nothing
                End If

            End While


            ' The grid is sorted on column 3 as strings: the header "000…" first, then "01" day
            ' rows, "02" overdue tasks and "03" notices, each group by date. If the sort throws,
            ' the error is ignored and the rows stay in insertion order.
            Try
                Dim 정렬열 As DataGridViewColumn = Grd특기사항.Columns(3)
                Dim 오름차순 As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Ascending
                Grd특기사항.Sort(정렬열, 오름차순)
            Catch ex As Exception

            End Try

            ' Clears any selection left by the row additions or by the sort.
            Grd특기사항.ClearSelection()

        Catch ex As Exception
            ' Any other failure shows its message. Rows added before the failure stay in the grid
            ' unsorted, and msg특기사항알림 keeps the lines collected so far.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)

        End Try

    End Sub
End Class
