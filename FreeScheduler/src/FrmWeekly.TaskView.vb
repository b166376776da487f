' Loads the tasks in a date range from T_Task into the weekly view's per-day grids, and handles
' mouse-down selection in those grids. View_일정 first reads display options from T_Option: the
' filter switches, one-line summary, sort order and completed-text colour. It then picks one of
' several SELECT statements from the toolbar filter text and the filter switches, and copies each
' row into parallel arrays. Finally it walks the day list and adds each matching task to that
' day's grid, styled by completion, bold flag, category and link state. The grid for day j is
' MyGrdArray.Item(j), so that list must hold at least as many grids as the chosen number of days.
' GrdDay_CellMouseDown records the clicked grid in SelectedGrid and keeps a right-clicked row as
' the only selection.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strsqlYmd1 and strsqlYmd2 are compared as text against f_년월일, with both bounds inclusive.
    ''' Only the first eight characters of strsqlYmd1 are parsed, as yyyyMMdd, to find the first day
    ''' shown.
    ''' </summary>
    Private Sub View_일정(ByVal strsqlYmd1 As String, ByVal strsqlYmd2 As String)
        Dim rs As OleDbDataReader = Nothing, rs2 As OleDbDataReader = Nothing
        Dim str필터유무 As String = ""
        Dim str필터유유F As String = ""
        Dim str필터유유N As String = ""
        Dim str요약내용 As String = ""
        Dim str일정정렬 As String = ""
        Dim str완료시글자색 As String = ""

        Dim GrdDay As DataGridView
        Dim i, j As Integer
        Dim blnDataYN As Boolean
        Dim dtmTempday, dtmTarget As Date

        Dim remark1, remark2, remark3, remark4, str요약내용1 As String
        Dim intNday As Integer
        Dim strArrNday() As String

        ' Each task row gets one slot in these parallel arrays, and every array uses the same
        ' index i. If no rows are read, they keep their initial two empty slots, which is why the
        ' day loop below checks blnDataYN before using them.
        Dim ArrDataDay(1) As String
        Dim ArrData시분초(1) As String
        Dim ArrData시간(1) As String
        Dim ArrDataTime(1) As String
        Dim ArrData요일(1) As String

        Dim ArrData완료(1) As String
        Dim ArrData일정내용(1) As String

        Dim ArrData글자굵게(1) As String
        Dim ArrData글자색(1) As String
        Dim Arr카테고리(1) As String
        Dim Arr카테고리보기(1) As String
        Dim Arr카테고리배경색(1) As String

        Dim Arr카테고리글자색(1) As String
        Dim Arr카테고리색(1) As String
        Dim Arr우선순위(1) As String
        Dim Arr연결문자(1) As String

        Dim ArrDataID(1) As String
        Dim Arr연결문자마지막(1) As String
        Dim Arr글자색여부(1) As String
        Dim ArrDataDay_sort(1) As String

        ' i is still 0 here, so arrDate starts with one slot and is resized once the number of
        ' days is known.
        Dim arrDate(i) As String
        Try
            ' The week radio buttons set 7, 14, 21 or 28 days. If none is checked, intNday stays
            ' 0, arrDate becomes empty and no grid is filled.
            If rbtnW1.Checked = True Then
                intNday = 7
            ElseIf rbtnW2.Checked = True Then
                intNday = 14
            ElseIf rbtnW3.Checked = True Then
                intNday = 21
            ElseIf rbtnW4.Checked = True Then
                intNday = 28
            End If
            ReDim Preserve arrDate(0 To intNday - 1)
            ' Parses the yyyyMMdd start key into a Date so that DateAdd can step across month and
            ' year ends.
            dtmTempday = CDate(Mid(strsqlYmd1, 1, 4) + "-" + Mid(strsqlYmd1, 5, 2) + "-" + Mid(strsqlYmd1, 7, 2))
            For i = 0 To intNday - 1
                dtmTarget = DateAdd(DateInterval.Day, i, dtmTempday)
                ' Rebuilds each day as an eight-digit yyyyMMdd key, the same text form as f_년월일,
                ' so the plain string match in the day loop finds that day's tasks.
                arrDate(i) = Format(dtmTarget.Year, "0000") + Format(dtmTarget.Month, "00") + Format(dtmTarget.Day, "00")
            Next

            ' f_필터유무 is read one character at a time: character 1 turns filtering on, character 2
            ' means completed only and character 3 means incomplete only. f_주간일정내용한줄 and f_일정정렬
            ' are taken as whole values.
            rs2 = db.ExecuteReader2("Select f_필터유무,f_주간일정내용한줄,f_일정정렬 from T_Option")
            If rs2.Read Then
                '아래 3줄은 필터 사용 시 일정 보이는 것 설정 - 일정완료,일정미완료,하루종일(날짜없음)일정,일반일정,D-day일정
                If Mid(Trim(rs2.Item("f_필터유무")), 1, 1) = "1" Then '필터사용
                    str필터유무 = "1"
                Else
                    str필터유무 = "0"
                End If
                If Mid(Trim(rs2.Item("f_필터유무")), 2, 1) = "1" Then '일정 완료 필터
                    str필터유유F = "1"
                Else
                    str필터유유F = "0"
                End If
                If Mid(Trim(rs2.Item("f_필터유무")), 3, 1) = "1" Then '일정 미완료 필터
                    str필터유유N = "1"
                Else
                    str필터유유N = "0"
                End If
                str요약내용 = Trim(rs2.Item("f_주간일정내용한줄")) '요약일정
                str일정정렬 = Trim(rs2.Item("f_일정정렬")) '일정 정렬 순서
            Else
                ' With no option row, filtering is off. str요약내용 and str일정정렬 stay empty, which
                ' selects the default sort and wrapped text.
                str필터유무 = "0"
                str필터유유F = "0"
            End If
            rs2.Close()

            str완료시글자색 = ""
            rs2 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
            If rs2.Read Then
                ' The stored value is the text of an ARGB integer and is later passed to
                ' Color.FromArgb. When it is empty, completed tasks are shown with strikeout
                ' instead of a colour.
                str완료시글자색 = rs2.Item("f_완료시글자색")
            End If
            rs2.Close()

            Dim strOrderBy As String
            '정렬방식
            If str일정정렬 = "1" Then
                strOrderBy = " order by f_년월일, f_완료, f_시분초, f_우선순위"
            ElseIf str일정정렬 = "2" Then
                strOrderBy = " order by f_년월일, f_완료, f_우선순위, f_시분초"
            ElseIf str일정정렬 = "3" Then
                strOrderBy = " order by f_년월일, f_완료, f_시분초, f_일정내용"
            ElseIf str일정정렬 = "4" Then
                strOrderBy = " order by f_년월일, f_완료, f_일정내용"
            Else
                strOrderBy = " order by f_년월일, f_완료, f_시분초, f_우선순위"
            End If

            ' Single quotes are doubled so the filter text can sit inside the quoted LIKE pattern.
            Dim strFilterText As String = Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''")
            If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                If str필터유무 = "1" Then
                    ' The completion condition is added only when exactly one of the two switches
                    ' is set. When both or neither are set, all non-deleted tasks in range are
                    ' returned, as when filtering is off.
                    If str필터유유F = "1" And str필터유유N = "0" Then 'F: 완료만 체크 N: 미완료만 체크
                        rs = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료" +
                                        ", f_글자굵게, f_글자색" +
                                        ", f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" + strsqlYmd1 + "' and f_년월일 <= '" + strsqlYmd2 + "' and f_완료 <> '0' and f_삭제여부 = '0'" + strOrderBy)
                    ElseIf str필터유유F = "0" And str필터유유N = "1" Then
                        rs = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료" +
                                        ", f_글자굵게, f_글자색" +
                                        ", f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" + strsqlYmd1 + "' and f_년월일 <= '" + strsqlYmd2 + "' and f_완료 = '0' and f_삭제여부 = '0'" + strOrderBy)
                    Else
                        rs = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료" +
                                        ", f_글자굵게, f_글자색" +
                                        ", f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" + strsqlYmd1 + "' and f_년월일 <= '" + strsqlYmd2 + "' and f_삭제여부 = '0'" + strOrderBy)
                    End If
                Else
                    rs = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료" +
                                        ", f_글자굵게, f_글자색" +
                                        ", f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" + strsqlYmd1 + "' and f_년월일 <= '" + strsqlYmd2 + "' and f_삭제여부 = '0'" + strOrderBy)
                End If
            Else
                ' Same four query variants as above, each with a substring match on the task text
                ' added.
                If str필터유무 = "1" Then
                    If str필터유유F = "1" And str필터유유N = "0" Then 'F: 완료만 체크 N: 미완료만 체크
                        rs = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료" +
                                        ", f_글자굵게, f_글자색" +
                                        ", f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" + strsqlYmd1 + "' and f_년월일 <= '" + strsqlYmd2 + "' and f_일정내용 Like '%" + strFilterText + "%' and f_완료 <> '0' and f_삭제여부 = '0'" + strOrderBy)
                    ElseIf str필터유유F = "0" And str필터유유N = "1" Then
                        rs = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료" +
                                        ", f_글자굵게, f_글자색" +
                                        ", f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" + strsqlYmd1 + "' and f_년월일 <= '" + strsqlYmd2 + "' and f_일정내용 Like '%" + strFilterText + "%' and f_완료 = '0' and f_삭제여부 = '0'" + strOrderBy)
                    Else
                        rs = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료" +
                                        ", f_글자굵게, f_글자색" +
                                        ", f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" + strsqlYmd1 + "' and f_년월일 <= '" + strsqlYmd2 + "' and f_일정내용 Like '%" + strFilterText + "%' and f_삭제여부 = '0'" + strOrderBy)
                    End If
                Else
                    rs = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료" +
                                        ", f_글자굵게, f_글자색" +
                                        ", f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" + strsqlYmd1 + "' and f_년월일 <= '" + strsqlYmd2 + "' and f_일정내용 Like '%" + strFilterText + "%' and f_삭제여부 = '0'" + strOrderBy)
                End If
            End If

            ' Each row read grows every parallel array by one slot with ReDim Preserve, so all
            ' arrays end with length i.
            i = 0
            While rs.Read()
                ReDim Preserve ArrDataDay(0 To i)
                ReDim Preserve ArrDataTime(0 To i)
                ReDim Preserve ArrData시분초(0 To i)
                ReDim Preserve ArrData시간(0 To i)
                ReDim Preserve ArrData요일(0 To i)
                ReDim Preserve Arr연결문자마지막(0 To i)
                ReDim Preserve Arr연결문자(0 To i)
                ReDim Preserve ArrData일정내용(0 To i)
                ReDim Preserve Arr우선순위(0 To i)
                ReDim Preserve ArrData완료(0 To i)
                ReDim Preserve Arr카테고리(0 To i)
                ReDim Preserve Arr카테고리보기(0 To i)
                ReDim Preserve Arr카테고리배경색(0 To i)
                ReDim Preserve Arr카테고리색(0 To i)
                ReDim Preserve Arr카테고리글자색(0 To i)
                ReDim Preserve ArrDataID(0 To i)
                ReDim Preserve ArrData글자굵게(0 To i)
                ReDim Preserve ArrData글자색(0 To i)
                ReDim Preserve Arr글자색여부(0 To i)
                ReDim Preserve ArrDataDay_sort(0 To i)


                ArrDataDay(i) = rs.Item("f_년월일")
                ArrDataID(i) = rs.Item("f_id")
                ArrData글자굵게(i) = rs.Item("f_글자굵게")
                ArrData글자색(i) = rs.Item("f_글자색")
                ' A null per-task colour flag is treated as "0", so the category colours are used.
                If IsDBNull(rs.Item("f_글자색여부")) Then
                    Arr글자색여부(i) = "0"
                Else
                    Arr글자색여부(i) = rs.Item("f_글자색여부")
                End If

                ' All-day tasks get no time, only padding. For a timed task whose f_시분초 starts
                ' "0930", ArrDataTime becomes "09:30" plus three spaces (8 characters) and
                ' ArrDataDay_sort becomes "09:30" plus one space.
                If Trim(rs.Item("f_하루종일")) = "1" Then
                    ArrData시분초(i) = ""
                    ArrDataTime(i) = "          "
                    ArrDataDay_sort(i) = "        "
                Else
                    ArrData시분초(i) = rs.Item("f_시분초")
                    ArrDataTime(i) = Mid(rs.Item("f_시분초"), 1, 2) & ":" & Mid(rs.Item("f_시분초"), 3, 2) + "   "
                    ArrDataDay_sort(i) = Mid(rs.Item("f_시분초"), 1, 2) & ":" & Mid(rs.Item("f_시분초"), 3, 2) + " "
                End If
                ' In one-line summary mode, CR and LF are each replaced by a space, so a CRLF
                ' break becomes two spaces.
                If str요약내용 = "1" Then
                    ArrData일정내용(i) = Replace(rs.Item("f_일정내용"), vbCr, " ")
                    ArrData일정내용(i) = Replace(ArrData일정내용(i), vbLf, " ")
                Else
                    ArrData일정내용(i) = rs.Item("f_일정내용")
                End If

                ' A priority of "9" is displayed as blank.
                If Trim(rs.Item("f_우선순위")) = "9" Then
                    Arr우선순위(i) = ""
                Else
                    Arr우선순위(i) = Trim(rs.Item("f_우선순위"))
                End If
                ' Any completion value other than "0" counts as completed.
                If Trim(rs.Item("f_완료")) <> "0" Then
                    ArrData완료(i) = "Yes"
                Else
                    ArrData완료(i) = ""
                End If
                remark1 = rs.Item("f_카테고리")
                remark2 = "일정"
                remark3 = " "
                remark4 = " "
                str요약내용1 = " "
                ' After the call, remark1 is stored as both the category and the background
                ' marker, remark3 as the category background colour and remark4 as the category
                ' text colour. str요약내용1 becomes the show flag that is checked when filtering is
                ' on.
                fun카테고리조회(remark1, remark2, remark3, remark4, str요약내용1)
                Arr카테고리(i) = remark1
                Arr카테고리보기(i) = str요약내용1
                Arr카테고리배경색(i) = remark1
                Arr카테고리색(i) = remark3
                Arr카테고리글자색(i) = remark4
                Arr연결문자(i) = ""
                Arr연결문자마지막(i) = ""

                If Trim(rs.Item("f_연결문자")) <> "" Then
                    ' Characters 23 to 28 of the link string are joined in pairs with dots. For
                    ' example, "abcdef" at those positions gives "ab.cd.ef".
                    Arr연결문자(i) = Mid(rs.Item("f_연결문자"), 23, 2) + "." + Mid(rs.Item("f_연결문자"), 25, 2) + "." + Mid(rs.Item("f_연결문자"), 27, 2)

                    ' Looks for a later, non-deleted task with the same link string. If none
                    ' exists, this task is the last one of its linked series and is marked "Y".
                    ' That mark makes it use the last-task background colour and is shown in the
                    ' grid's fifth column.
                    rs2 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + Replace(rs.Item("f_년월일"), "'", "''") + "' and f_연결문자 = '" + Replace(rs.Item("f_연결문자"), "'", "''") + "' and f_삭제여부 = '" + "0" + "'")
                    If rs2.Read Then
                        Arr연결문자마지막(i) = ""
                    Else
                        Arr연결문자마지막(i) = "Y"
                    End If
                    rs2.Close()
                End If
                i = i + 1
            End While
            ' blnDataYN distinguishes "no rows read" from the two empty starting slots in the
            ' arrays.
            If i = 0 Then
                blnDataYN = False
            Else
                blnDataYN = True
            End If


            ' Every task row is rescanned for each day, matching on the yyyyMMdd key.
            For j = 0 To intNday - 1
                GrdDay = MyGrdArray.Item(j)
                For i = 0 To ArrDataDay.Length - 1
                    If blnDataYN = False Then
                        Exit For
                    End If

                    If arrDate(j) = ArrDataDay(i) Then
                        ' With filtering on, a task is added only if its category's show flag is
                        ' "1".
                        If str필터유무 = "0" Or (str필터유무 = "1" And Arr카테고리보기(i) = "1") Then
                            ' With the time view on, the time prefix goes before the text, and
                            ' bold rows use the shorter one-space prefix. The third cell always
                            ' holds "02" followed by the raw time, or just "02" for all-day tasks.
                            If MnuTimeView.Checked = True Then
                                If Trim(ArrData글자굵게(i)) = "1" Then
                                    GrdDay.Rows.Add(ArrDataID(i), ArrDataDay_sort(i) + ArrData일정내용(i), "02" + ArrData시분초(i), Arr우선순위(i), Arr연결문자마지막(i), "")
                                Else
                                    GrdDay.Rows.Add(ArrDataID(i), ArrDataTime(i) + ArrData일정내용(i), "02" + ArrData시분초(i), Arr우선순위(i), Arr연결문자마지막(i), "")
                                End If
                            Else
                                GrdDay.Rows.Add(ArrDataID(i), ArrData일정내용(i), "02" + ArrData시분초(i), Arr우선순위(i), Arr연결문자마지막(i), "")
                            End If

                            ' Appends the first 50 characters of the new row's text to the grid's
                            ' existing tooltip on a new line. Because nothing here clears the
                            ' tooltip, entries from earlier calls stay.
                            ToolTip1.SetToolTip(GrdDay, ToolTip1.GetToolTip(GrdDay) + vbCrLf + VB.Left(GrdDay.Rows(GrdDay.Rows.Count - 1).Cells(1).Value, 50))
                            Dim cellStyle1 As New DataGridViewCellStyle()
                            ' Bold and completion together decide the font. For completed tasks, a
                            ' configured completed colour replaces strikeout. Rows that are
                            ' neither bold nor completed keep the default style.
                            If Trim(ArrData글자굵게(i)) = "1" And ArrData완료(i) = "Yes" Then
                                If str완료시글자색 = "" Then
                                    cellStyle1.Font = New Font(GrdDay.DefaultCellStyle.Font, FontStyle.Bold Or FontStyle.Strikeout)
                                Else
                                    cellStyle1.ForeColor = Color.FromArgb(str완료시글자색)
                                    cellStyle1.Font = New Font(GrdDay.DefaultCellStyle.Font, FontStyle.Bold)
                                End If

                            ElseIf Trim(ArrData글자굵게(i)) = "1" And ArrData완료(i) = "" Then
                                cellStyle1.Font = New Font(GrdDay.DefaultCellStyle.Font, FontStyle.Bold)

                            ElseIf Trim(ArrData글자굵게(i)) = "0" And ArrData완료(i) = "Yes" Then
                                If str완료시글자색 = "" Then
                                    cellStyle1.Font = New Font(GrdDay.DefaultCellStyle.Font, FontStyle.Strikeout)
                                Else
                                    cellStyle1.ForeColor = Color.FromArgb(str완료시글자색)
                                End If

                            ElseIf Trim(ArrData글자굵게(i)) = "0" And ArrData완료(i) = "" Then
                            End If

                            ' With flag "1", the task's own text colour is used, otherwise the
                            ' category's. In both cases the completed colour wins when the task is
                            ' done and that colour is set.
                            If Trim(Arr글자색여부(i)) = "1" Then '개별 글자색 선택
                                If Not (ArrData완료(i) = "Yes" And str완료시글자색 <> "") Then
                                    cellStyle1.ForeColor = Color.FromArgb(ArrData글자색(i))
                                End If

                                ' Background priority: the last-in-series colour first, then "i0"
                                ' for the grid's own background, then the category colour. A
                                ' category colour of "-1" leaves the default background.
                                If Arr연결문자마지막(i) = "Y" Then
                                    cellStyle1.BackColor = Color.FromArgb(str마지막일정배경색)
                                Else
                                    If Arr카테고리배경색(i) = "i0" Then
                                        cellStyle1.BackColor = GrdDay.BackgroundColor
                                    Else
                                        If Arr카테고리색(i) <> "-1" Then
                                            cellStyle1.BackColor = Color.FromArgb(Arr카테고리색(i))
                                        End If
                                    End If
                                End If

                            Else
                                If Not (ArrData완료(i) = "Yes" And str완료시글자색 <> "") Then
                                    cellStyle1.ForeColor = Color.FromArgb(Arr카테고리글자색(i))
                                End If
                                If Arr연결문자마지막(i) = "Y" Then
                                    cellStyle1.BackColor = Color.FromArgb(str마지막일정배경색)
                                Else
                                    If Arr카테고리배경색(i) = "i0" Then
                                        cellStyle1.BackColor = GrdDay.BackgroundColor
                                    Else
                                        If Arr카테고리색(i) <> "-1" Then
                                            cellStyle1.BackColor = Color.FromArgb(Arr카테고리색(i))
                                        End If
                                    End If
                                End If
                            End If

                            ' The new row is always the last one, so the style goes on Rows.Count
                            ' - 1.
                            GrdDay.Rows(GrdDay.Rows.Count - 1).DefaultCellStyle = cellStyle1
                            cellStyle1 = Nothing
                        End If

                        ' Wrap mode applies to the whole text column. It is set again for each
                        ' matching task, so a grid with no matching tasks keeps whatever mode it
                        ' had.
                        If str요약내용 = "1" Then
                            GrdDay.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.False
                        Else
                            GrdDay.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        End If
                        GrdDay.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
                    End If
                Next
                GrdDay.ClearSelection()
            Next
            ' Only the main reader needs closing here, because rs2 is closed right after each use.
            ' The Catch block closes whichever readers are still open.
            rs.Close()
        Catch ex As Exception
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            If rs2 IsNot Nothing AndAlso Not rs2.IsClosed Then rs2.Close()
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Stores the clicked grid in SelectedGrid and the first row's sixth cell in WeekCalen.Tag
    ''' before any selection change.
    ''' </summary>
    Private Sub GrdDay_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            SelectedGrid = sender
            ' An empty grid exits here, before Rows(0) would fail.
            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
            WeekCalen.Tag = SelectedGrid.Rows(0).Cells(5).Value
            ' When several rows are already selected, the handler returns so that right-clicking
            ' keeps the multi-selection.
            If SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected) > 1 Then Return

            If e.Button = MouseButtons.Right Then
                ' RowIndex is -1 for header clicks, which leave the selection unchanged.
                If e.RowIndex >= 0 Then
                    SelectedGrid.ClearSelection()
                    SelectedGrid.Rows(e.RowIndex).Selected = True
                    SelectedGrid.Select()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub

    Private Sub GrdDay_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub GrdDay_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)

    End Sub


End Class
