' Fills the week-view day grids with special-day entries for the days from strsqlYmd1 to
' strsqlYmd2, both yyyyMMdd strings. View_특기사항 first builds aWeekdt, one column per shown day
' holding a converted date, the calendar date and a flag. It then gathers entries into a set of
' parallel dt arrays indexed by h. When StrHolidaySelect is "1", holidays are generated in code
' from HolidayArray and HolidayArrayFix; four T_Holiday queries then add one-off and yearly
' entries, solar and lunar, and lunar dates are moved to calendar dates through aWeekdt. Finally
' each grid in MyGrdArray gets a header row, one row per matching entry with its colors and font,
' a tooltip and day coloring, while msg특기사항알림 collects today's entries that carry an alarm value.
Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strsqlYmd1 and strsqlYmd2 must be fixed-width yyyyMMdd text, because the code cuts them with
    ''' Mid$ at positions 1, 5 and 7 and compares them as strings. strsqlYmd1 is also the first
    ''' grid's day, since day h of the view is strsqlYmd1 plus h days.
    ''' </summary>
    Private Sub View_특기사항(strsqlYmd1 As String, strsqlYmd2 As String)
        ' While entries are gathered, h is the next free slot of the dt arrays. The display loop
        ' later reuses it as its loop variable, and num is the number of shown days.
        Dim h As Integer, num As Integer
        Dim rs As OleDb.OleDbDataReader, rs2 As OleDb.OleDbDataReader
        Dim StrSelect As String = "", strSelect2 As String = "", strSelect3 As String = ""
        Dim g As DataGridView
        Dim i As Integer, j As Integer, k As Integer
        Dim ChkDateExist As Boolean
        Dim strNoneLunar As String, strLunar As String, DayOfWeek1 As Date, dt음력일자 As Date
        Dim Templdate As Date
        Dim vstrCategory As String '카테고리
        Dim vstrName1 As String '첫 번째 인물
        Dim vstrName2 As String '두 번째 인물
        Dim vstrCategoryAll As String '전체
        Dim vstrComment As String '특기
        ' aWeekdt is resized to (2, num-1) once the day count is known. Row 0 holds each day's
        ' converted yyyyMMdd, row 1 the calendar date shown in the grid, and row 2 "1" or "0" from
        ' the flag fun양음변환 leaves in booHoliday. dt음력 is sized from h, which is 0 here, so it
        ' starts with one element.
        Dim dt년월일(1) As String, aWeekdt(2, 1) As String, dt음력(h) As String
        ' The dt arrays run in parallel, so index h in each of them describes the same entry.
        ' Every append therefore ReDim Preserves all thirteen arrays that are filled together
        ' before slot h is written.
        Dim dt카테고리아이디(1) As String, dt양음보기(1) As String, dt휴일근거(1) As String, dt카테고리BackColor(1) As String, dt카테고리색상(1) As String
        Dim dt특기요약(1) As String, dt대체(1) As String, dt특기BackColor(1) As String
        Dim dt특기내용(1) As String, dt글자굵게(1) As String, dt글자색(1) As String, dt글자색여부(1) As String
        Dim dt특기아이디(1) As String, dt알람예고일(1) As String
        Dim booHoliday2 As Boolean = False

        Try
            Dim dtTemp As String, Strsql음력 As String, dtTemp2 As String
            Dim detTemp As Date
            Dim booHoliday As Boolean
            Dim strHoliCategory As String, strHoliFlag As String, strHoliCategoryId As String, strHoliBackColor As String, strHoliForeColor As String
            Dim LunarFlag As Boolean
            Dim Year_fr As Long
            Dim tempYear As Short, tempMonth As Short, tempDay As Short
            ' Set while one day's rows are added whenever an entry of that day is in category t1.
            ' The coloring step clears it, so it carries holiday coloring for one grid only.
            Dim booWeeklyHoliday As Boolean = False

            '필터 사용여부 확인하기
            rs2 = db.ExecuteReader2("Select f_필터유무 from T_Option")
            ' Reads the filter option. StrSelect becomes "1" only when f_필터유무 starts with "1", and
            ' a missing option row counts as "0". With "1", the display loop shows only entries
            ' whose dt휴일근거 is "1".
            If rs2.Read Then
                If Mid$(Trim(rs2("f_필터유무")), 1, 1) = "1" Then
                    StrSelect = "1"
                Else
                    StrSelect = "0"
                End If
            Else
                StrSelect = "0"
            End If
            rs2.Close()

            ' kc serves only for its MaxSupportedDateTime year, which is the upper bound of the
            ' conversion range check below.
            Dim kc As New System.Globalization.KoreanLunisolarCalendar
            '주간달력
            msg특기사항알림 = ""
            ' The week-count radio buttons set the number of shown days: one to four weeks give 7,
            ' 14, 21 or 28 grids and aWeekdt columns.
            If rbtnW1.Checked = True Then
                num = 7
            ElseIf rbtnW2.Checked Then
                num = 14
            ElseIf rbtnW3.Checked Then
                num = 21
            ElseIf rbtnW4.Checked Then
                num = 28
            End If
            ' Padding placed before entry text when MnuTimeView is checked: ten spaces for normal
            ' entries and eight for bold ones, as the display loop chooses.
            strNoneLunar = "          "
            strLunar = "        "
            booWeeklyHoliday = False
            booHoliday = True

            '양음력 변환 배열 구하기
            If Val(Mid$(strsqlYmd1, 1, 4)) > 1000 And Val(Mid$(strsqlYmd1, 1, 4)) < kc.MaxSupportedDateTime.Year.ToString Then
                ' Conversion runs only when the start year is above 1000 and below the calendar's
                ' maximum supported year. Otherwise the Else branch sets both lunar query bounds
                ' to "1000" and no day is converted.
                ReDim Preserve aWeekdt(2, num - 1)
                ' Templdate is rebuilt as a Date from the yyyyMMdd text by inserting dashes after
                ' the fourth and sixth characters.
                Templdate = CDate(Mid$(strsqlYmd1, 1, 4) & "-" & Mid$(strsqlYmd1, 5, 2) & "-" & Mid$(strsqlYmd1, 7, 2))
                ChkDateExist = False
                booHoliday2 = False
                ' Each pass converts day h of the view. tempYear, tempMonth and tempDay start as
                ' the calendar date and are read back after fun양음변환, together with booHoliday.
                For h = 0 To num - 1
                    dt음력일자 = DateAdd(DateInterval.Day, h, Templdate)
                    tempYear = dt음력일자.Year
                    tempMonth = dt음력일자.Month
                    tempDay = dt음력일자.Day
                    LunarFlag = fun양음변환(tempYear, tempMonth, tempDay, booHoliday)
                    ' strSelect2 takes the converted date of the first day that fun양음변환 did not
                    ' flag. ChkDateExist here only makes this happen once; later it is reset to
                    ' mean "any entries gathered".
                    If ChkDateExist = False And booHoliday = False Then
                        strSelect2 = Format(tempYear, "0000") & Format(tempMonth, "00") & Format(tempDay, "00")
                        ChkDateExist = True
                    End If
                    ' booHoliday2 latches at the first flagged day after strSelect2 was set, so
                    ' strSelect3 ends as the converted date of the last day before that point.
                    ' Example: with seven days and only day 4 flagged, strSelect2 holds day 0's
                    ' value and strSelect3 day 3's. If day 0 itself is flagged, strSelect3 still
                    ' takes its value.
                    If ChkDateExist = True And booHoliday2 = False And booHoliday = True Then
                        booHoliday2 = True
                    End If
                    If booHoliday2 = False Then
                        strSelect3 = Format(tempYear, "0000") & Format(tempMonth, "00") & Format(tempDay, "00")
                    End If
                    ' Row 0 is built from the values left in tempYear, tempMonth and tempDay after
                    ' the call. Row 1 comes from dt음력일자, which is not passed to the call, so row 1
                    ' is the grid's calendar date.
                    aWeekdt(0, h) = Format(tempYear, "0000") & Format(tempMonth, "00") & Format(tempDay, "00")
                    aWeekdt(1, h) = Format(dt음력일자.Year, "0000") & Format(dt음력일자.Month, "00") & Format(dt음력일자.Day, "00")
                    ' Row 2 keeps the flag per day. The header shows "(윤)" for a flagged day, and
                    ' lunar entries are not drawn on such days.
                    If booHoliday = True Then aWeekdt(2, h) = "1" Else aWeekdt(2, h) = "0"
                Next h
            Else
                ' Outside the supported range both bounds become the text "1000". The one-off
                ' lunar queries use it as their date range, and the yearly lunar queries cut it
                ' with Mid$ from position 5.
                strSelect2 = 1000
                strSelect3 = 1000
            End If

            ' j, k and h are zeroed so that the holiday pass and the queries fill the dt arrays
            ' from index 0.
            j = 0
            k = 0
            h = 0
            '공휴일 필터
            If StrHolidaySelect = "1" Then
                ' With StrHolidaySelect "1" the holidays for each shown day are generated here
                ' instead of read from T_Holiday. The queries below then exclude category t1 so
                ' these entries are not listed twice.
                Strsql음력 = ""
                '음력날짜로 변환된 날짜를 배열에 미리 담아야 불필요한 시스템 전체 리소스 소모를 피할 수 있음.
                vstrCategory = "t1"
                vstrName1 = "특기"
                vstrName2 = " "
                vstrCategoryAll = " "
                vstrComment = " "
                ' fun카테고리조회 receives the category id t1 with placeholder strings. Afterwards
                ' vstrCategory, vstrName2 and vstrCategoryAll are read back as the category, its
                ' back color and its text color, and these are shared by every generated holiday.
                Call fun카테고리조회(vstrCategory, vstrName1, vstrName2, vstrCategoryAll, vstrComment)
                strHoliCategory = vstrCategory
                ' Generated holidays always have holiday basis "1", so they stay visible when the
                ' option filter is on.
                strHoliFlag = "1"
                strHoliCategoryId = "t1"
                strHoliBackColor = vstrName2
                strHoliForeColor = vstrCategoryAll
                Templdate = CDate(Mid$(strsqlYmd1, 1, 4) & "-" & Mid$(strsqlYmd1, 5, 2) & "-" & Mid$(strsqlYmd1, 7, 2))
                ' j walks the shown days. dtTemp is day j as yyyyMMdd, the value every holiday
                ' candidate is compared with.
                For j = 0 To num - 1
                    DayOfWeek1 = DateAdd(DateInterval.Day, j, Templdate)
                    dtTemp = Format(DayOfWeek1.Year, "0000") & Format(DayOfWeek1.Month, "00") & Format(DayOfWeek1.Day, "00")
                    ' HolidayArray holds the month-day in row 0, "0" for solar or any other value
                    ' for lunar in row 1, and the holiday text in row 2. For each entry, Strsql음력
                    ' becomes the candidate date and dtTemp2 a possible substitute date. Both are
                    ' reset first so a value left by the previous entry cannot match.
                    For k = 0 To HolidayArray.GetUpperBound(1)
                        Strsql음력 = ""
                        dtTemp2 = ""
                        booHoliday = False
                        ' A solar candidate is dtTemp's year followed by the entry's month-day. It
                        ' is listed on the day whose dtTemp equals it.
                        If HolidayArray(1, k) = "0" Then '양력
                            '양력
                            Strsql음력 = Mid(dtTemp, 1, 4) & HolidayArray(0, k) '양력
                            ' Substitutes are computed only when the candidate is later than the
                            ' cutoff date. Both sides are yyyyMMdd text, so the string comparison
                            ' orders them like dates.
                            If Strsql음력 > "20130101" Then
                                ' For the 0505 entry, a weekend 0505 moves the substitute to the
                                ' following Monday: a Sunday gives 0506 and a Saturday gives 0507.
                                If HolidayArray(0, k) = "0505" Then
                                    detTemp = CDate(Mid(dtTemp, 1, 4) & "-05-05")
                                    If detTemp.DayOfWeek = DayOfWeek.Sunday Then
                                        booHoliday = True
                                        dtTemp2 = Mid(dtTemp, 1, 4) & "0506"
                                    ElseIf detTemp.DayOfWeek = DayOfWeek.Saturday Then
                                        booHoliday = True
                                        dtTemp2 = Mid(dtTemp, 1, 4) & "0507"
                                    End If

                                    ' Next, the month-4 day-8 triple of the same year goes through
                                    ' fun음양변환. If the variables then read 05-05 and 0505 is a
                                    ' weekday, the substitute becomes 0506. A failing conversion
                                    ' only shows a message box, and the check runs on whatever the
                                    ' variables hold.
                                    tempYear = Val(Mid(dtTemp, 1, 4))
                                    tempMonth = 4
                                    tempDay = 8
                                    Try
                                        LunarFlag = fun음양변환(tempYear, tempMonth, tempDay)
                                    Catch ex As Exception
                                        MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                                    End Try
                                    If Format(tempMonth, "00") & Format(tempDay, "00") = "0505" Then
                                        detTemp = CDate(Mid(dtTemp, 1, 4) & "-05-05")
                                        If detTemp.DayOfWeek <> DayOfWeek.Saturday AndAlso detTemp.DayOfWeek <> DayOfWeek.Sunday Then
                                            booHoliday = True
                                            dtTemp2 = Mid(dtTemp, 1, 4) & "0506"
                                        End If
                                    End If
                                End If
                            End If

                        Else '음력 상황1 양력 변환
                            '상황1
                            For i = 0 To num - 1
                                ' Lunar entries are looked up through the converted dates in
                                ' aWeekdt row 0, so only lunar dates that fall on shown days are
                                ' found. Each matching branch ends with Exit For.
                                If HolidayArray(0, k) = "1231" Then
                                    ' The "1231" entry is found without aWeekdt. Month 1 day 1 of
                                    ' dtTemp's year is converted with fun음양변환 and one day is
                                    ' subtracted, which gives the calendar day before. If that day
                                    ' is a Sunday past the cutoff, the substitute falls three days
                                    ' later. The i loop exits after this single pass either way.
                                    tempYear = Val(Mid$(dtTemp, 1, 4))
                                    tempMonth = 1
                                    tempDay = 1
                                    Try
                                        LunarFlag = fun음양변환(tempYear, tempMonth, tempDay)
                                    Catch ex As Exception
                                        MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                                    End Try
                                    ' The converted triple is turned back into a Date so that
                                    ' DateAdd can step back one day across month and year ends.
                                    detTemp = CDate(Format(tempYear, "0000") & "-" & Format(tempMonth, "00") & "-" & Format(tempDay, "00"))
                                    detTemp = DateAdd(DateInterval.Day, -1, detTemp)
                                    Strsql음력 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                    If Strsql음력 > "20130101" Then
                                        detTemp = CDate(Mid(Strsql음력, 1, 4) & "-" & Mid(Strsql음력, 5, 2) & "-" & Mid(Strsql음력, 7, 2))
                                        If detTemp.DayOfWeek = DayOfWeek.Sunday Then
                                            detTemp = DateAdd(DateInterval.Day, +3, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        End If
                                    End If
                                    Exit For
                                ElseIf aWeekdt(0, i) = Mid$(dtTemp, 1, 4) & HolidayArray(0, k) AndAlso aWeekdt(2, i) <> "1" Then
                                    ' Otherwise the entry matches view day i when that day's
                                    ' converted date equals dtTemp's year plus the entry's
                                    ' month-day and the day is not flagged. Strsql음력 then takes
                                    ' day i's calendar date from row 1.
                                    Strsql음력 = aWeekdt(1, i) '양력 변환 값
                                    '20130101부터 적용
                                    If Strsql음력 <= "20130101" Then
                                        ' Up to the cutoff the entry is still listed, because
                                        ' Strsql음력 is already set, but no substitute is computed.
                                        Exit For
                                    End If
                                    ' Mid$(…,5,8) yields the last four characters, the month-day
                                    ' of the converted date. For 0101 a Sunday moves the
                                    ' substitute two days later; for 0102 a Sunday moves it one
                                    ' day later.
                                    If Mid$(aWeekdt(0, i), 5, 8) = "0101" Then
                                        detTemp = CDate(Mid(Strsql음력, 1, 4) & "-" & Mid(Strsql음력, 5, 2) & "-" & Mid(Strsql음력, 7, 2))
                                        If detTemp.DayOfWeek = DayOfWeek.Sunday Then
                                            '일요일인 경우
                                            detTemp = DateAdd(DateInterval.Day, +2, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        End If
                                    ElseIf Mid$(aWeekdt(0, i), 5, 8) = "0102" Then
                                        detTemp = CDate(Mid(Strsql음력, 1, 4) & "-" & Mid(Strsql음력, 5, 2) & "-" & Mid(Strsql음력, 7, 2))
                                        If detTemp.DayOfWeek = DayOfWeek.Sunday Then
                                            '일요일인 경우
                                            detTemp = DateAdd(DateInterval.Day, +1, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        End If
                                    ElseIf Mid$(aWeekdt(0, i), 5, 8) = "0814" Then
                                        ' The 0814, 0815 and 0816 cases also look at the calendar
                                        ' month-days 1003 and 1009. For 0814 a Sunday adds three
                                        ' days, or four when the third day is 1003 or 1009. On
                                        ' 1003 or 1009 itself, a Friday or Saturday adds nothing,
                                        ' a Thursday adds four days and any other weekday three.
                                        detTemp = CDate(Mid(Strsql음력, 1, 4) & "-" & Mid(Strsql음력, 5, 2) & "-" & Mid(Strsql음력, 7, 2))
                                        If (detTemp.DayOfWeek = DayOfWeek.Sunday And (DateAdd(DateInterval.Day, 3, detTemp).ToString("MMdd") = "1003" OrElse DateAdd(DateInterval.Day, 3, detTemp).ToString("MMdd") = "1009")) Then
                                            '일요일 - 추가휴무
                                            detTemp = DateAdd(DateInterval.Day, 4, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Sunday Then
                                            '일요일인 경우
                                            detTemp = DateAdd(DateInterval.Day, 3, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Saturday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") OrElse detTemp.DayOfWeek = DayOfWeek.Friday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") Then


                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Thursday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") Then
                                            '목요일인 경우
                                            detTemp = DateAdd(DateInterval.Day, 4, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009" Then
                                            '그 외
                                            detTemp = DateAdd(DateInterval.Day, 3, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        End If

                                    ElseIf Mid$(aWeekdt(0, i), 5, 8) = "0815" Then
                                        ' For 0815 a Sunday adds two days, or three when the day
                                        ' two later is 1003 or 1009. On 1003 or 1009 itself, a
                                        ' Saturday or Monday adds nothing, a Friday adds three
                                        ' days and other weekdays two. Example: 0815 on a Sunday
                                        ' with 1003 on the Tuesday gives a substitute on the
                                        ' Wednesday.
                                        detTemp = CDate(Mid(Strsql음력, 1, 4) & "-" & Mid(Strsql음력, 5, 2) & "-" & Mid(Strsql음력, 7, 2))
                                        If (detTemp.DayOfWeek = DayOfWeek.Sunday And (DateAdd(DateInterval.Day, 2, detTemp).ToString("MMdd") = "1003" OrElse DateAdd(DateInterval.Day, 2, detTemp).ToString("MMdd") = "1009")) Then
                                            '일요일 - 추가휴무
                                            detTemp = DateAdd(DateInterval.Day, 3, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Sunday Then
                                            '일요일인 경우
                                            detTemp = DateAdd(DateInterval.Day, 2, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Saturday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") Then

                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Friday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") Then
                                            '금요일 - 추가휴무
                                            detTemp = DateAdd(DateInterval.Day, 3, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Monday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") Then

                                        ElseIf detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009" Then
                                            '그 외
                                            detTemp = DateAdd(DateInterval.Day, 2, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        End If

                                    ElseIf Mid$(aWeekdt(0, i), 5, 8) = "0816" Then
                                        ' For 0816 a Sunday adds one day, or two when the next day
                                        ' is 1003 or 1009. On 1003 or 1009 itself, a Saturday adds
                                        ' two days, a Monday or Tuesday adds nothing, and other
                                        ' weekdays one.
                                        detTemp = CDate(Mid(Strsql음력, 1, 4) & "-" & Mid(Strsql음력, 5, 2) & "-" & Mid(Strsql음력, 7, 2))
                                        If (detTemp.DayOfWeek = DayOfWeek.Sunday And (DateAdd(DateInterval.Day, 1, detTemp).ToString("MMdd") = "1003" OrElse DateAdd(DateInterval.Day, 1, detTemp).ToString("MMdd") = "1009")) Then
                                            '일요일 - 추가휴무
                                            detTemp = DateAdd(DateInterval.Day, 2, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Sunday Then
                                            '일요일인 경우
                                            detTemp = DateAdd(DateInterval.Day, 1, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Saturday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") Then
                                            '토요일 - 추가휴무
                                            detTemp = DateAdd(DateInterval.Day, 2, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        ElseIf detTemp.DayOfWeek = DayOfWeek.Monday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") OrElse detTemp.DayOfWeek = DayOfWeek.Tuesday And (detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009") Then

                                        ElseIf detTemp.ToString("MMdd") = "1003" OrElse detTemp.ToString("MMdd") = "1009" Then
                                            '그 외
                                            detTemp = DateAdd(DateInterval.Day, +1, detTemp)
                                            booHoliday = True
                                            dtTemp2 = Format(detTemp.Year, "0000") & Format(detTemp.Month, "00") & Format(detTemp.Day, "00")
                                        End If

                                    End If
                                    ' Reached only after a match, so the i loop stops at the first
                                    ' shown day that carries this entry.
                                    Exit For
                                End If
                            Next i
                        End If
                        ' Lists the holiday on the current day. Generated rows get id 99999, the
                        ' t1 category's colors, and alarm value 9999, which keeps them out of the
                        ' alarm message because the display loop requires a value below 9999.
                        If dtTemp = Strsql음력 Then
                            ' Slot h is added to every parallel array before it is filled. Because
                            ' dt글자색여부 is "0", the display uses the category text color and never
                            ' reads the dt글자색 value set here.
                            ReDim Preserve dt특기아이디(h), dt특기내용(h), dt년월일(h), dt글자굵게(h), dt글자색(h), dt글자색여부(h), dt음력(h)
                            ReDim Preserve dt알람예고일(h), dt카테고리아이디(h), dt양음보기(h), dt휴일근거(h), dt카테고리BackColor(h), dt카테고리색상(h)
                            dt특기아이디(h) = "99999"
                            dt특기내용(h) = HolidayArray(2, k) '특기내용
                            dt년월일(h) = dtTemp
                            dt글자색여부(h) = "0"
                            dt글자색(h) = " -16777216"
                            dt글자굵게(h) = "0"
                            dt알람예고일(h) = "9999"
                            dt음력(h) = "0"
                            dt양음보기(h) = strHoliCategory '카테고리 
                            dt휴일근거(h) = strHoliFlag '휴일적용 여부
                            dt카테고리아이디(h) = strHoliCategoryId
                            dt카테고리BackColor(h) = strHoliBackColor
                            dt카테고리색상(h) = strHoliForeColor
                            h += 1
                        End If
                        If dtTemp = dtTemp2 Then '대체 공휴일 - 이번 주차 중 종료날짜(대체되는 설)가 있을 경우
                            ' The substitute row is added only when dtTemp2 is the current day.
                            ' Clearing booHoliday means this entry adds at most one substitute row
                            ' for the day.
                            If booHoliday = True Then '추가
                                booHoliday = False
                                ReDim Preserve dt특기아이디(h), dt특기내용(h), dt년월일(h), dt글자굵게(h), dt글자색(h), dt글자색여부(h), dt음력(h)
                                ReDim Preserve dt알람예고일(h), dt카테고리아이디(h), dt양음보기(h), dt휴일근거(h), dt카테고리BackColor(h), dt카테고리색상(h)
                                dt특기아이디(h) = "99999"
                                ' The substitute row carries the fixed text 대체공휴일 on dtTemp2, with
                                ' the same category, colors and alarm value as the holiday rows.
                                dt특기내용(h) = "대체공휴일"
                                dt년월일(h) = dtTemp2
                                dt글자색여부(h) = "0"
                                dt글자색(h) = " -16777216"
                                dt글자굵게(h) = "0"
                                dt알람예고일(h) = "9999"
                                dt음력(h) = "0"
                                dt양음보기(h) = strHoliCategory '카테고리 
                                dt휴일근거(h) = strHoliFlag '휴일적용 여부
                                dt카테고리아이디(h) = strHoliCategoryId
                                dt카테고리BackColor(h) = strHoliBackColor
                                dt카테고리색상(h) = strHoliForeColor
                                h += 1
                            End If
                        End If
                    Next k
                    ' HolidayArrayFix entries carry a full yyyyMMdd in row 0 and appear only on
                    ' that exact day, with no substitute logic. Row 1 must be "0" for an entry to
                    ' be considered.
                    For k = 0 To HolidayArrayFix.GetUpperBound(1)
                        If HolidayArrayFix(1, k) = "0" AndAlso dtTemp = HolidayArrayFix(0, k) Then
                            ReDim Preserve dt특기아이디(h), dt특기내용(h), dt년월일(h), dt글자굵게(h), dt글자색(h), dt글자색여부(h), dt음력(h)
                            ReDim Preserve dt알람예고일(h), dt카테고리아이디(h), dt양음보기(h), dt휴일근거(h), dt카테고리BackColor(h), dt카테고리색상(h)
                            dt특기아이디(h) = "99999"
                            dt특기내용(h) = HolidayArrayFix(2, k) '특기내용
                            dt년월일(h) = dtTemp
                            dt글자색여부(h) = "0"
                            dt글자색(h) = " -16777216"
                            dt글자굵게(h) = "0"
                            dt알람예고일(h) = "9999"
                            dt음력(h) = "0"
                            dt양음보기(h) = strHoliCategory '카테고리 
                            dt휴일근거(h) = strHoliFlag '휴일적용 여부
                            dt카테고리아이디(h) = strHoliCategoryId
                            dt카테고리BackColor(h) = strHoliBackColor
                            dt카테고리색상(h) = strHoliForeColor
                            h += 1
                        End If
                    Next k
                Next j
            End If

            ' Single quotes in the filter text are doubled so the text can sit inside the quoted
            ' LIKE pattern of each query. An empty filter selects the query variant without LIKE.
            Dim strFilterText As String = Trim$(FrmMain.TsTxtFilter.Text).Replace("'", "''")

            '양력날짜 배열
            If StrHolidaySelect = "0" Then
                '양력1-1
                If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                    ' Query 1 fetches one-off solar entries (f_반복 '0', f_음력 '0') dated within the
                    ' shown range, not deleted and ordered by date. In this mode, category t1 rows
                    ' also come from the table.
                    rs = db.ExecuteReader("select * from t_holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') and f_삭제여부 = '0' order by f_년월일")
                Else
                    rs = db.ExecuteReader("select * from t_holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') " &
                                          "and f_특기내용 like '%" & strFilterText & "%' " &
                                          "and f_삭제여부 = '0' order by f_년월일")
                End If
            Else
                If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                    ' This variant excludes category t1, because those holidays were already
                    ' generated from HolidayArray.
                    rs = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                Else
                    rs = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') " &
                                          "and f_특기내용 Like '%" & strFilterText & "%' " &
                                          "and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                End If
            End If

            ' Each row becomes one entry. A NULL f_글자색여부 falls back to "0", meaning the category
            ' color, and a NULL f_알람예고일 falls back to "9999", which the display loop treats as no
            ' alarm.
            Do Until rs.Read = False
                ReDim Preserve dt특기아이디(h), dt특기내용(h), dt년월일(h), dt글자굵게(h), dt글자색(h), dt글자색여부(h), dt음력(h)
                ReDim Preserve dt알람예고일(h), dt카테고리아이디(h), dt양음보기(h), dt휴일근거(h), dt카테고리BackColor(h), dt카테고리색상(h)
                dt특기아이디(h) = rs.Item("f_id") '특기아이디
                dt특기내용(h) = rs.Item("f_특기내용") '특기내용
                dt년월일(h) = rs.Item("f_년월일") '특기일자
                dt글자색(h) = rs.Item("f_글자색")
                If IsDBNull(rs.Item("f_글자색여부")) Then ' 기본색 사용
                    dt글자색여부(h) = "0"
                Else
                    dt글자색여부(h) = rs.Item("f_글자색여부")
                End If
                dt글자굵게(h) = Trim$(rs.Item("f_글자굵게"))
                If IsDBNull(rs.Item("f_알람예고일")) Then
                    dt알람예고일(h) = "9999"
                Else
                    dt알람예고일(h) = Trim$(rs.Item("f_알람예고일"))
                End If

                dt음력(h) = Trim$(rs.Item("f_음력"))

                '양음보기 수정
                vstrCategory = rs.Item("f_카테고리") '카테고리
                vstrName1 = "특기"
                vstrName2 = " "
                vstrCategoryAll = " "
                vstrComment = " "
                ' The stored category id goes in, and after the call vstrCategory, vstrName2,
                ' vstrCategoryAll and vstrComment are read as category, back color, text color and
                ' holiday basis. Category t1 always gets holiday basis "1".
                Call fun카테고리조회(vstrCategory, vstrName1, vstrName2, vstrCategoryAll, vstrComment)
                dt양음보기(h) = vstrCategory
                If vstrCategory = "t1" Then
                    dt휴일근거(h) = "1"
                Else
                    dt휴일근거(h) = vstrComment
                End If
                dt카테고리아이디(h) = vstrCategory
                dt카테고리BackColor(h) = vstrName2
                dt카테고리색상(h) = vstrCategoryAll

                h += 1
            Loop
            rs.Close()

            '양음력 양력여부 - 공휴일 포함 됨
            If StrHolidaySelect = "0" Then
                '음력1-1
                If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                    ' Query 2 fetches one-off lunar entries (f_음력 '1') whose stored date lies
                    ' between strSelect2 and strSelect3, the converted-date bounds computed above.
                    rs = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strSelect2 & "' and f_년월일 <= '" & strSelect3 & "' and f_반복 = '0' and f_음력 = '1') and f_삭제여부 = '0' order by f_년월일")
                Else
                    rs = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strSelect2 & "' and f_년월일 <= '" & strSelect3 & "' and f_반복 = '0' and f_음력 = '1') " &
                                          "and f_특기내용 Like '%" & strFilterText & "%' " & "and f_삭제여부 = '0' order by f_년월일")
                End If
            Else
                If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                    rs = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strSelect2 & "' and f_년월일 <= '" & strSelect3 & "' and f_반복 = '0' and f_음력 = '1') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                Else
                    rs = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strSelect2 & "' and f_년월일 <= '" & strSelect3 & "' and f_반복 = '0' and f_음력 = '1') " &
                                          "and f_특기내용 Like '%" & strFilterText & "%' " & "and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                End If
            End If

            Do Until rs.Read = False
                ReDim Preserve dt특기아이디(h), dt특기내용(h), dt년월일(h), dt글자굵게(h), dt글자색(h), dt글자색여부(h), dt음력(h)
                ReDim Preserve dt알람예고일(h), dt카테고리아이디(h), dt양음보기(h), dt휴일근거(h), dt카테고리BackColor(h), dt카테고리색상(h)
                dt특기아이디(h) = rs.Item("f_id") '특기아이디
                dt특기내용(h) = rs.Item("f_특기내용") '특기내용
                dt년월일(h) = rs.Item("f_년월일") '특기일자
                dt글자색(h) = rs.Item("f_글자색")
                If IsDBNull(rs.Item("f_글자색여부")) Then ' 기본색 사용
                    dt글자색여부(h) = "0"
                Else
                    dt글자색여부(h) = rs.Item("f_글자색여부")
                End If
                dt글자굵게(h) = Trim$(rs.Item("f_글자굵게"))
                If IsDBNull(rs.Item("f_알람예고일")) Then
                    dt알람예고일(h) = "9999"
                Else
                    dt알람예고일(h) = Trim$(rs.Item("f_알람예고일"))
                End If
                '양음보기 수정
                vstrCategory = rs.Item("f_카테고리") '카테고리
                vstrName1 = "특기"
                vstrName2 = " "
                vstrCategoryAll = " "
                vstrComment = " "
                Call fun카테고리조회(vstrCategory, vstrName1, vstrName2, vstrCategoryAll, vstrComment)
                dt양음보기(h) = vstrCategory
                If vstrCategory = "t1" Then
                    dt휴일근거(h) = "1"
                Else
                    dt휴일근거(h) = vstrComment
                End If
                dt카테고리아이디(h) = vstrCategory
                dt카테고리BackColor(h) = vstrName2
                dt카테고리색상(h) = vstrCategoryAll
                dt음력(h) = Trim$(rs.Item("f_음력"))
                ' A lunar entry's stored date is looked up in aWeekdt row 0 and replaced by that
                ' day's calendar date from row 1, so it can equal a grid date. Without a match it
                ' keeps its stored date.
                If dt음력(h) = "1" Then
                    For i = 0 To num - 1
                        If aWeekdt(0, i) = dt년월일(h) Then
                            dt년월일(h) = aWeekdt(1, i)
                            Exit For
                        End If
                    Next
                End If

                h += 1
            Loop
            rs.Close()

            Dim strLunarDate As String = ""
            '양음력 음력여부 - 양음보기 포함안됨
            '양력1-2
            If StrHolidaySelect = "0" Then
                ' Query 3 fetches yearly solar entries (f_반복 '1', f_요일 '9', f_음력 '0'), matched on
                ' month-day only through mid(f_년월일,5,4). When the start month is greater than the
                ' end month the range crosses a year end, so the bounds are joined with OR. For
                ' example, a view from 1228 to 0103 takes month-days >= 1228 or <= 0103.
                If Mid$(strsqlYmd1, 5, 2) > Mid$(strsqlYmd2, 5, 2) Then
                    If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid$(strsqlYmd1, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid$(strsqlYmd2, 5, 4) & "') and f_삭제여부 = '0' order by f_년월일")
                    Else
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid$(strsqlYmd1, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid$(strsqlYmd2, 5, 4) & "') and f_특기내용 Like '%" & strFilterText & "%' " & "and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid$(strsqlYmd1, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid$(strsqlYmd2, 5, 4) & "' and f_음력 = '0') and f_삭제여부 = '0' order by f_년월일")
                    Else
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid$(strsqlYmd1, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid$(strsqlYmd2, 5, 4) & "' and f_음력 = '0') and f_특기내용 Like '%" & strFilterText & "%' " & "and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            Else
                ' The same pair of queries again, without category t1 because that category is
                ' generated in code in this mode.
                If Mid$(strsqlYmd1, 5, 2) > Mid$(strsqlYmd2, 5, 2) Then
                    If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid$(strsqlYmd1, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid$(strsqlYmd2, 5, 4) & "') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid$(strsqlYmd1, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid$(strsqlYmd2, 5, 4) & "') and f_특기내용 Like '%" & strFilterText & "%' " & "and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid$(strsqlYmd1, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid$(strsqlYmd2, 5, 4) & "' and f_음력 = '0') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid$(strsqlYmd1, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid$(strsqlYmd2, 5, 4) & "' and f_음력 = '0') and f_특기내용 Like '%" & strFilterText & "%' " & "and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            End If

            Do Until rs.Read = False
                ReDim Preserve dt특기아이디(h), dt특기내용(h), dt년월일(h), dt글자굵게(h), dt글자색(h), dt글자색여부(h), dt음력(h)
                ReDim Preserve dt알람예고일(h), dt카테고리아이디(h), dt양음보기(h), dt휴일근거(h), dt카테고리BackColor(h), dt카테고리색상(h)
                ' strLunarDate starts at "5000" and becomes the year of the first shown day whose
                ' calendar month-day equals the entry's. Year_fr is that year minus the stored
                ' year; the text is converted implicitly, so an unmatched entry gives 5000 minus
                ' the stored year.
                strLunarDate = "5000"
                For i = 0 To num - 1
                    If Mid$(aWeekdt(1, i), 5, 4) = Mid$(rs.Item("f_년월일"), 5, 4) Then
                        strLunarDate = Mid$(aWeekdt(1, i), 1, 4)
                        Exit For
                    End If
                Next
                Year_fr = strLunarDate - Val(Mid(rs.Item("f_년월일"), 1, 4))

                ' An entry whose stored year lies after the shown year gives a negative Year_fr
                ' and is skipped. Its slot was already added by ReDim Preserve, and h is not
                ' advanced, so the next row reuses that slot.
                If Year_fr >= 0 Then
                    dt특기아이디(h) = rs.Item("f_id") '특기아이디
                    ' With f_주년표시 "1", the count is appended from the first year on. For example,
                    ' stored year 2010 shown in 2015 gives Year_fr 5 and the suffix " [5주년]". In
                    ' the stored year itself the text stays plain.
                    If Trim$(rs.Item("f_주년표시")) = "1" Then
                        If Year_fr = 0 Then
                            dt특기내용(h) = rs.Item("f_특기내용") '특기내용
                        Else
                            dt특기내용(h) = rs.Item("f_특기내용") & " [" & Year_fr & "주년]"
                        End If
                    Else
                        dt특기내용(h) = rs.Item("f_특기내용") '특기내용
                    End If
                    dt년월일(h) = rs.Item("f_년월일") '특기일자
                    dt글자색(h) = rs.Item("f_글자색")
                    If IsDBNull(rs.Item("f_글자색여부")) Then ' 기본색 사용
                        dt글자색여부(h) = "0"
                    Else
                        dt글자색여부(h) = rs.Item("f_글자색여부")
                    End If
                    dt글자굵게(h) = Trim$(rs.Item("f_글자굵게"))
                    If IsDBNull(rs.Item("f_알람예고일")) Then
                        dt알람예고일(h) = "9999"
                    Else
                        dt알람예고일(h) = Trim$(rs.Item("f_알람예고일"))
                    End If
                    '양음보기 수정
                    vstrCategory = rs.Item("f_카테고리") '카테고리
                    vstrName1 = "특기"
                    vstrName2 = " "
                    vstrCategoryAll = " "
                    vstrComment = " "
                    Call fun카테고리조회(vstrCategory, vstrName1, vstrName2, vstrCategoryAll, vstrComment)
                    dt양음보기(h) = vstrCategory
                    If vstrCategory = "t1" Then
                        dt휴일근거(h) = "1"
                    Else
                        dt휴일근거(h) = vstrComment
                    End If
                    dt카테고리아이디(h) = vstrCategory
                    dt카테고리BackColor(h) = vstrName2
                    dt카테고리색상(h) = vstrCategoryAll
                    dt음력(h) = Trim$(rs.Item("f_음력"))
                    ' The stored date is replaced by the matching calendar date of the view. Lunar
                    ' entries match on row 0's month-day and solar ones on row 1's, and the stored
                    ' year is dropped, so the entry lands on the shown year's day.
                    For i = 0 To num - 1
                        If dt음력(h) = "1" Then
                            If Mid$(aWeekdt(0, i), 5, 4) = Mid$(dt년월일(h), 5, 4) Then
                                dt년월일(h) = aWeekdt(1, i)
                                Exit For
                            End If
                        Else
                            If Mid$(aWeekdt(1, i), 5, 4) = Mid$(dt년월일(h), 5, 4) Then
                                dt년월일(h) = aWeekdt(1, i)
                                Exit For
                            End If
                        End If

                    Next
                    h += 1
                End If
            Loop

            rs.Close()


            '양음력 음력시월여부 - 양음보기 포함 됨
            If StrHolidaySelect = "0" Then
                ' Query 4 fetches yearly lunar entries, matched on month-day between the converted
                ' bounds strSelect2 and strSelect3. As in query 3, the bounds are joined with OR
                ' when they cross a year end.
                If Mid$(strSelect2, 5, 2) > Mid$(strSelect3, 5, 2) Then
                    If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid$(strSelect2, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid$(strSelect3, 5, 4) & "') and f_삭제여부 = '0' order by f_년월일")
                    Else
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid$(strSelect2, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid$(strSelect3, 5, 4) & "') and f_특기내용 Like '%" & strFilterText & "%' " & "and f_삭제여부 = '0' order by f_년월일")
                    End If

                Else
                    If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid$(strSelect2, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid$(strSelect3, 5, 4) & "' and f_음력 = '1') and f_삭제여부 = '0' order by f_년월일")
                    Else
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid$(strSelect2, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid$(strSelect3, 5, 4) & "' and f_음력 = '1') and f_특기내용 Like '%" & strFilterText & "%' " & "and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            Else
                If Mid$(strSelect2, 5, 2) > Mid$(strSelect3, 5, 2) Then
                    If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid$(strSelect2, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid$(strSelect3, 5, 4) & "') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid$(strSelect2, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid$(strSelect3, 5, 4) & "') and f_특기내용 Like '%" & strFilterText & "%' " & "and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                Else
                    If Trim$(FrmMain.TsTxtFilter.Text) = "" Then
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid$(strSelect2, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid$(strSelect3, 5, 4) & "' and f_음력 = '1') and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    Else
                        rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid$(strSelect2, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid$(strSelect3, 5, 4) & "' and f_음력 = '1') and f_특기내용 Like '%" & strFilterText & "%' " & "and f_카테고리 <> 't1' and f_삭제여부 = '0' order by f_년월일")
                    End If
                End If
            End If

            Do Until rs.Read = False
                ReDim Preserve dt특기아이디(h), dt특기내용(h), dt년월일(h), dt글자굵게(h), dt글자색(h), dt글자색여부(h), dt음력(h)
                ReDim Preserve dt알람예고일(h), dt카테고리아이디(h), dt양음보기(h), dt휴일근거(h), dt카테고리BackColor(h), dt카테고리색상(h)
                ' Here the year and month-day come from aWeekdt row 0, the converted date, so the
                ' anniversary count uses the converted year. The lookup further down still moves
                ' the entry to the calendar date in row 1.
                strLunarDate = "5000"
                For i = 0 To num - 1
                    If Mid$(aWeekdt(0, i), 5, 4) = Mid$(rs.Item("f_년월일"), 5, 4) Then
                        strLunarDate = Mid$(aWeekdt(0, i), 1, 4)
                        Exit For
                    End If
                Next
                ' Val is applied to both sides, so "5000" remains the fallback year when no shown
                ' day matches.
                Year_fr = Val(strLunarDate) - Val(Mid$(rs.Item("f_년월일"), 1, 4))

                If Year_fr >= 0 Then
                    dt특기아이디(h) = rs.Item("f_id") '특기아이디
                    If Trim$(rs.Item("f_주년표시")) = "1" Then
                        If Year_fr = 0 Then
                            dt특기내용(h) = rs.Item("f_특기내용") '특기내용
                        Else
                            dt특기내용(h) = rs.Item("f_특기내용") & " [" & Year_fr & "주년]"
                        End If
                    Else
                        dt특기내용(h) = rs.Item("f_특기내용") '특기내용
                    End If
                    dt년월일(h) = rs.Item("f_년월일") '특기일자
                    dt글자색(h) = rs.Item("f_글자색")
                    If IsDBNull(rs.Item("f_글자색여부")) Then ' 기본색 사용
                        dt글자색여부(h) = "0"
                    Else
                        dt글자색여부(h) = rs.Item("f_글자색여부")
                    End If
                    dt글자굵게(h) = Trim$(rs.Item("f_글자굵게"))
                    If IsDBNull(rs.Item("f_알람예고일")) Then
                        dt알람예고일(h) = "9999"
                    Else
                        dt알람예고일(h) = Trim$(rs.Item("f_알람예고일"))
                    End If
                    '양음보기 수정
                    vstrCategory = rs.Item("f_카테고리") '카테고리
                    vstrName1 = "특기"
                    vstrName2 = " "
                    vstrCategoryAll = " "
                    vstrComment = " "
                    Call fun카테고리조회(vstrCategory, vstrName1, vstrName2, vstrCategoryAll, vstrComment)
                    dt양음보기(h) = vstrCategory
                    If vstrCategory = "t1" Then
                        dt휴일근거(h) = "1"
                    Else
                        dt휴일근거(h) = vstrComment
                    End If
                    dt카테고리아이디(h) = vstrCategory
                    dt카테고리BackColor(h) = vstrName2
                    dt카테고리색상(h) = vstrCategoryAll
                    dt음력(h) = Trim$(rs.Item("f_음력"))

                    For i = 0 To num - 1
                        If dt음력(h) = "1" Then
                            If Mid$(aWeekdt(0, i), 5, 4) = Mid$(dt년월일(h), 5, 4) Then
                                dt년월일(h) = aWeekdt(1, i)
                                Exit For
                            End If
                        Else
                            If Mid$(aWeekdt(1, i), 5, 4) = Mid$(dt년월일(h), 5, 4) Then
                                dt년월일(h) = aWeekdt(1, i)
                                Exit For
                            End If
                        End If

                    Next
                    h += 1
                End If
            Loop
            rs.Close()


            ' ChkDateExist now records whether any entry was gathered. It has to be taken here,
            ' because the display loop reuses h as its loop variable.
            If h = 0 Then
                ChkDateExist = False
            Else
                ChkDateExist = True
            End If

            ' Each shown day i fills grid MyGrdArray(i), so the grid order must match the column
            ' order of aWeekdt.
            For i = 0 To num - 1

                g = MyGrdArray(i)

                ' The grid whose calendar date equals WeekCalen.Tag becomes SelectedGrid.
                If aWeekdt(1, i) = WeekCalen.Tag Then
                    SelectedGrid = g
                End If
                g.AllowDrop = True
                ' Row 0 is the day header. The first of a month shows month/day, other days show
                ' only the day number, and the last cell keeps the day's full yyyyMMdd.
                If Mid$(aWeekdt(1, i), 7, 2) = "01" Then
                    g.Rows.Add("", CStr(Val(Mid(aWeekdt(1, i), 5, 2))) & "/" & CStr(Val(Mid(aWeekdt(1, i), 7, 2))), "", "", "", aWeekdt(1, i))
                Else
                    g.Rows.Add("", Val(Mid(aWeekdt(1, i), 7, 2)), "", "", "", aWeekdt(1, i))
                End If

                ' The tooltip starts with the full date and a blank line. Each entry added later
                ' appends up to 50 characters of its text.
                ToolTip1.SetToolTip(g, "[ " & Mid(aWeekdt(1, i), 1, 4) & "년 " & Mid(aWeekdt(1, i), 5, 2) & "월 " & Mid(aWeekdt(1, i), 7, 2) & "일 전체자료 ]")
                ToolTip1.SetToolTip(g, ToolTip1.GetToolTip(g) & vbCrLf & "              ")
                g.Rows(0).Frozen = True
                ' With MnuLunarView checked, every header shows the converted month/day from row
                ' 0. Otherwise only days whose converted day is 01, 11 or 21 show it. A flagged
                ' day shows "(윤)" before the value instead of parentheses.
                If MnuLunarView.Checked Then
                    If aWeekdt(2, i) = "1" Then
                        g.Rows(0).Cells(1).Value = g.Rows(0).Cells(1).Value & "    (윤)" & Format(Val(Mid(aWeekdt(0, i), 5, 2)), "##") & "/" & Format(Val(Mid(aWeekdt(0, i), 7, 2)), "##")
                    Else
                        g.Rows(0).Cells(1).Value = g.Rows(0).Cells(1).Value & "    (" & Format(Val(Mid(aWeekdt(0, i), 5, 2)), "##") & "/" & Format(Val(Mid(aWeekdt(0, i), 7, 2)), "##") & ")"
                    End If
                ElseIf Mid$(aWeekdt(0, i), 7, 2) = "01" Or Mid$(aWeekdt(0, i), 7, 2) = "11" Or Mid$(aWeekdt(0, i), 7, 2) = "21" Then
                    If aWeekdt(2, i) = "1" Then
                        g.Rows(0).Cells(1).Value = g.Rows(0).Cells(1).Value & "    (윤)" & Format(Val(Mid(aWeekdt(0, i), 5, 2)), "##") & "/" & Format(Val(Mid(aWeekdt(0, i), 7, 2)), "##")
                    Else
                        g.Rows(0).Cells(1).Value = g.Rows(0).Cells(1).Value & "    (" & Format(Val(Mid(aWeekdt(0, i), 5, 2)), "##") & "/" & Format(Val(Mid(aWeekdt(0, i), 7, 2)), "##") & ")"
                    End If
                End If
                ' Every gathered entry is scanned for every day, so the work grows with the number
                ' of shown days times the number of entries. With nothing gathered, the loop exits
                ' at once.
                For h = 0 To dt년월일.Length - 1
                    If ChkDateExist = False Then
                        Exit For
                    End If
                    ' Lunar entries on a flagged day add nothing. Otherwise an entry passes when
                    ' the option filter is off, or when the filter is on and the entry's holiday
                    ' basis is "1".
                    If (dt음력(h) = "1" And aWeekdt(2, i) = "1") Then

                    ElseIf (StrSelect = "0") Or (StrSelect = "1" And dt휴일근거(h) = "1") Then
                        If aWeekdt(1, i) = dt년월일(h) Then
                            ' Every special-day row gets "01" plus its date in column 2 and "0" in
                            ' column 3. With MnuTimeView checked the text is indented, by less for
                            ' bold entries.
                            If MnuTimeView.Checked Then
                                If dt글자굵게(h) = "1" Then
                                    g.Rows.Add(dt특기아이디(h), strLunar & dt특기내용(h), "01" & dt년월일(h), "0", "", "")
                                Else
                                    g.Rows.Add(dt특기아이디(h), strNoneLunar & dt특기내용(h), "01" & dt년월일(h), "0", "", "")
                                End If
                            Else
                                g.Rows.Add(dt특기아이디(h), dt특기내용(h), "01" & dt년월일(h), "0", "", "")
                            End If

                            Dim style As New DataGridViewCellStyle
                            ' The row style is bold when dt글자굵게 is "1". The text color comes from
                            ' the entry's own value when dt글자색여부 is "1", otherwise from the
                            ' category. The back color comes from the category unless the category
                            ' is t0 or its back color text is "-1". The color strings are
                            ' converted implicitly for Color.FromArgb.
                            If dt글자굵게(h) = "1" Then
                                style.Font = New Font(g.DefaultCellStyle.Font, FontStyle.Bold)
                            End If
                            If Trim$(dt글자색여부(h)) = "1" Then
                                style.ForeColor = Color.FromArgb(dt글자색(h))
                                If dt카테고리아이디(h) <> "t0" AndAlso dt카테고리BackColor(h) <> "-1" Then
                                    style.BackColor = Color.FromArgb(dt카테고리BackColor(h))
                                End If
                            Else
                                style.ForeColor = Color.FromArgb(dt카테고리색상(h))
                                If dt카테고리아이디(h) <> "t0" AndAlso dt카테고리BackColor(h) <> "-1" Then
                                    style.BackColor = Color.FromArgb(dt카테고리BackColor(h))
                                End If
                            End If
                            g.Rows(g.Rows.Count - 1).DefaultCellStyle = style
                            style = Nothing
                            ToolTip1.SetToolTip(g, ToolTip1.GetToolTip(g) & vbCrLf & Microsoft.VisualBasic.Left(g.Rows(g.Rows.Count - 1).Cells(1).Value, 50))

                            ' Only entries on today's date whose alarm value is below 9999 join
                            ' msg특기사항알림, one line each, prefixed with ▷.
                            If aWeekdt(1, i) = Format(Now.Date, "yyyyMMdd") Then
                                If Val(dt알람예고일(h)) < 9999 Then
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & dt특기내용(h)
                                End If
                            End If

                            ' A t1 entry marks the day as a holiday for the coloring that follows.
                            If dt카테고리아이디(h) = "t1" Then
                                booWeeklyHoliday = True
                            End If

                        End If
                    End If

                Next h

                ' With mnuStartSunday checked, grids whose Tag is 0, 7, 14 or 21 get the holiday
                ' coloring; otherwise grids tagged 6, 13, 20 or 27 do. A t1 entry colors any day
                ' the same way. Holiday days get the holiday text color and a bold header, other
                ' days only the bold header. booWeeklyHoliday is cleared here so it does not carry
                ' into the next grid.
                If mnuStartSunday.Checked Then
                    '0,7,14,21
                    If booWeeklyHoliday Or g.Tag = 0 Or g.Tag = 7 Or g.Tag = 14 Or g.Tag = 21 Then
                        g.BackgroundColor = Color.FromArgb(iM일요일배경색)
                        g.DefaultCellStyle.BackColor = g.BackgroundColor
                        Dim style As New DataGridViewCellStyle
                        style.ForeColor = Color.FromArgb(str휴일글자색)
                        g.Rows(0).DefaultCellStyle = style
                        style.Font = New Font(g.DefaultCellStyle.Font, FontStyle.Bold)
                        g.Rows(0).DefaultCellStyle = style
                        style = Nothing
                        booWeeklyHoliday = False
                    Else
                        g.BackgroundColor = Color.FromArgb(iM평일배경색)
                        g.DefaultCellStyle.BackColor = g.BackgroundColor
                        Dim style As New DataGridViewCellStyle
                        style.Font = New Font(g.DefaultCellStyle.Font, FontStyle.Bold)
                        g.Rows(0).DefaultCellStyle = style
                        style = Nothing
                    End If
                Else
                    '6,13,20,27
                    If booWeeklyHoliday Or g.Tag = 6 Or g.Tag = 13 Or g.Tag = 20 Or g.Tag = 27 Then
                        g.BackgroundColor = Color.FromArgb(iM일요일배경색)
                        g.DefaultCellStyle.BackColor = g.BackgroundColor
                        Dim style As New DataGridViewCellStyle
                        style.ForeColor = Color.FromArgb(str휴일글자색)
                        g.Rows(0).DefaultCellStyle = style
                        style.Font = New Font(g.DefaultCellStyle.Font, FontStyle.Bold)
                        g.Rows(0).DefaultCellStyle = style
                        style = Nothing
                        booWeeklyHoliday = False
                    Else
                        g.BackgroundColor = Color.FromArgb(iM평일배경색)
                        g.DefaultCellStyle.BackColor = g.BackgroundColor
                        Dim style As New DataGridViewCellStyle
                        style.Font = New Font(g.DefaultCellStyle.Font, FontStyle.Bold)
                        g.Rows(0).DefaultCellStyle = style
                        style = Nothing
                    End If
                End If
                ' Today's grid gets the today background last, so it overrides the weekday or
                ' holiday color.
                If aWeekdt(1, i) = Format(Now.Date, "yyyyMMdd") Then
                    g.BackgroundColor = Color.FromArgb(str주월오늘배경색)
                    g.DefaultCellStyle.BackColor = g.BackgroundColor
                End If
                ' The grid lines take the background color so they do not show.
                g.GridColor = g.BackgroundColor
                g.DefaultCellStyle.BackColor = g.BackgroundColor
                g.GridColor = g.BackgroundColor
                ' Leaves no cell selected in the filled grid.
                g.ClearSelection()
            Next i
        Catch ex As Exception
            ' On any failure the open reader is closed and the message is shown. Grids filled
            ' before the failure keep their rows.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
End Class
