' Copies a scheduled task, together with its alarm, links and participants, into new database
' rows, starts the move/copy dialog for the rows selected in the task grid, and handles the form's
' tooltips, memo display options and calendar jumps. The copy reads one T_Task row and its child
' rows from T_Halalarm, T_Link and T_TaskJuso, writes a new T_Task row, and then attaches child
' rows to the highest f_id in T_Task. Tooltip handlers look up the full text in the database only
' for certain columns or rows and pass it through SetWidth with the grid font and 630. The
' word-wrap and scroll-bar handlers apply the menu item's Checked state to a memo box, and only
' word wrap is saved to the INI file.
Imports System.Data.OleDb

Partial Friend Class FrmDaily
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    ''' <summary>
    ''' 일정복사 
    ''' </summary>
    ''' <param name="strid"></param>
    ''' <param name="selectGrd"></param>
    ''' <remarks></remarks>
    Public Sub SUB일정복사(strid As String, selectGrd As DataGridView)
        ' Declared outside the Try so the Catch block can close a reader that an exception left
        ' open.
        Dim dr As OleDbDataReader = Nothing
        Try
            Dim strInsert As String, strSelect As String = ""
            Dim strContent As String = "", strNalja As String = "", strSinalja As String
            Dim strlink1 As String = "", strLink2 As String = "", strLink3 As String = "", strLink4 As String = "", strLink5 As String = ""
            Dim strYedo As String = "", strHuduk As String = "", strTime As String = "", strChungcode As String = "", strHalalarm As String = ""
            Dim Change_Alarm_Time As String = "", strHalalarmMin As String = "", strsound As String = ""
            Dim strCategory As String = "", strToday As String = "", strImportance As String = "", strComplet As String = ""
            Dim strTime종료 As String = "", strTimeHalf As String = "", strLink As String = "", str인명참여여부 As String = ""
            Dim 원본날짜 As Date, 새로운날짜 As Date, 이동날짜 As Date

            Dim strBold As String = ""
            Dim strcolor As String = ""
            Dim strcolorchk As String = ""

            ' Opens the shared connection only when the flag shows it is closed.
            If Db_Open_Plag = False Then DbOpen()

            Me.Cursor = Cursors.WaitCursor


            'T_Task에서 자료 조회
            dr = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(strid) & "'")
            ' If no row matches strid, every field stays empty, so strYedo is not "0" and the date
            ' parse below throws into the Catch.
            If dr.Read Then
                strContent = dr("f_일정내용")
                strNalja = dr("f_년월일")
                strTime = dr("f_시분초")
                strYedo = dr("f_이전예고일")
                strHuduk = dr("f_이후예고일")
                strHalalarm = dr("f_알람유무")
                strChungcode = dr("f_연결문자")
                strCategory = dr("f_카테고리")
                strToday = dr("f_입력일시")

                strBold = dr("f_글자굵게")
                strcolor = dr("f_글자색")
                ' A null colour flag is stored as "0" so the insert below always gets a value.
                If IsDBNull(dr("f_글자색여부")) Then
                    strcolorchk = "0"
                Else
                    strcolorchk = Trim(dr("f_글자색여부"))
                End If

                strImportance = dr("f_우선순위")
                strComplet = dr("f_완료")
                strTime종료 = dr("f_종료시간")
                strTimeHalf = dr("f_하루종일")
                strLink = dr("f_링크유무")

                ' A null participant flag becomes "0", which also skips the participant copy
                ' further down.
                If IsDBNull(dr("f_인명참여여부")) Then
                    str인명참여여부 = "0"
                Else
                    str인명참여여부 = Trim(dr("f_인명참여여부"))
                End If
            End If
            dr.Close()

            ' The copy keeps the source date, so source and target dates are the same string.
            strSinalja = strNalja

            ' "0" means no before-notice date. Any other value is read as yyyyMMdd by slicing
            ' characters 1-4, 5-6 and 7-8.
            If strYedo <> "0" Then

                원본날짜 = CDate(Mid(strSinalja, 1, 4) & "-" & Mid(strSinalja, 5, 2) & "-" & Mid(strSinalja, 7, 2))
                새로운날짜 = CDate(Mid(strNalja, 1, 4) & "-" & Mid(strNalja, 5, 2) & "-" & Mid(strNalja, 7, 2))
                이동날짜 = CDate(Mid(strYedo, 1, 4) & "-" & Mid(strYedo, 5, 2) & "-" & Mid(strYedo, 7, 2))

                Dim intGap2 As Integer
                ' Day gap from target to source. Both come from the same string, so the gap is 0
                ' and the shift below leaves the date unchanged.
                intGap2 = DateDiff(DateInterval.Day, 새로운날짜, 원본날짜)
                새로운날짜 = DateAdd(DateInterval.Day, intGap2, 이동날짜)
                ' Rebuilds the yyyyMMdd string with zero padding so it keeps the stored
                ' eight-digit form.
                strYedo = Format(새로운날짜.Year, "0000") & Format(새로운날짜.Month, "00") & Format(새로운날짜.Day, "00")
            End If

            ' The after-notice date goes through the same zero-gap shift as the before-notice
            ' date.
            If strHuduk <> "0" Then

                원본날짜 = CDate(Mid(strSinalja, 1, 4) & "-" & Mid(strSinalja, 5, 2) & "-" & Mid(strSinalja, 7, 2))
                새로운날짜 = CDate(Mid(strNalja, 1, 4) & "-" & Mid(strNalja, 5, 2) & "-" & Mid(strNalja, 7, 2))
                이동날짜 = CDate(Mid(strHuduk, 1, 4) & "-" & Mid(strHuduk, 5, 2) & "-" & Mid(strHuduk, 7, 2))

                Dim intGap3 As Integer
                intGap3 = DateDiff(DateInterval.Day, 새로운날짜, 원본날짜)
                새로운날짜 = DateAdd(DateInterval.Day, intGap3, 이동날짜)
                strHuduk = Format(새로운날짜.Year, "0000") & Format(새로운날짜.Month, "00") & Format(새로운날짜.Day, "00")
            End If

            If strHalalarm <> "0" Then
                ' Alarm rows are linked to the task through f_일정코드.
                dr = db.ExecuteReader("Select * from T_Halalarm where str(f_일정코드) = '" & Str(strid) & "'")
                Do While dr.Read

                    ' Rows marked "000n" are skipped. Each other row overwrites the three alarm
                    ' variables, so only the last qualifying row reaches the insert.
                    If dr("f_알람몇분전") <> "000n" Then

                        원본날짜 = CDate(Mid(strSinalja, 1, 4) & "-" & Mid(strSinalja, 5, 2) & "-" & Mid(strSinalja, 7, 2))
                        새로운날짜 = CDate(Mid(strNalja, 1, 4) & "-" & Mid(strNalja, 5, 2) & "-" & Mid(strNalja, 7, 2))
                        이동날짜 = CDate(Mid(dr("f_알람시간"), 1, 4) & "-" & Mid(dr("f_알람시간"), 5, 2) & "-" & Mid(dr("f_알람시간"), 7, 2))

                        Dim intGap4 As Integer
                        intGap4 = DateDiff(DateInterval.Day, 새로운날짜, 원본날짜)
                        새로운날짜 = DateAdd(DateInterval.Day, intGap4, 이동날짜)
                        ' The date part is rebuilt and characters 9 onward of the stored alarm
                        ' time, the part after the eight date digits, are appended unchanged.
                        Change_Alarm_Time = Format(새로운날짜.Year, "0000") & Format(새로운날짜.Month, "00") & Format(새로운날짜.Day, "00") & Mid(dr("f_알람시간"), 9, 14)
                        strHalalarmMin = dr("f_알람몇분전")
                        strsound = dr("f_알람소리")
                    End If
                Loop
                dr.Close()
            End If

            ' Trim allows for padded flag values such as "1 ".
            If Trim(strLink) = "1" Then
                Dim 順序 As Int16 = 0
                dr = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strid) & "' and  f_구분 = '일정' order by f_순서")
                ' Rows are read in f_순서 order. The first five fill strlink1..strLink5 and any
                ' later rows are ignored. A null link becomes "", and empty slots are skipped when
                ' inserting.
                Do While dr.Read
                    順序 += 1
                    If 順序 = 1 Then
                        strlink1 = IIf(IsDBNull(dr("f_링크")), "", Trim(dr("f_링크")))
                    ElseIf 順序 = 2 Then
                        strLink2 = IIf(IsDBNull(dr("f_링크")), "", Trim(dr("f_링크")))
                    ElseIf 順序 = 3 Then
                        strLink3 = IIf(IsDBNull(dr("f_링크")), "", Trim(dr("f_링크")))
                    ElseIf 順序 = 4 Then
                        strLink4 = IIf(IsDBNull(dr("f_링크")), "", Trim(dr("f_링크")))
                    ElseIf 順序 = 5 Then
                        strLink5 = IIf(IsDBNull(dr("f_링크")), "", Trim(dr("f_링크")))
                    End If
                Loop
                dr.Close()
            End If

            'T_Task에 삽입
            strInsert = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" & _
                      "values " & "('" & strNalja & "','" & strTime & "','" & strContent.Replace("'", "''") & "','" & strCategory.Replace("'", "''") & "','" & strChungcode.Replace("'", "''") & "','" & strComplet & "','" & strYedo & "','" & strHuduk & "','" & strBold & "','" & strcolor & "','" & strcolorchk & "','" & strHalalarm & "','" & strLink & "','" & strTime종료 & "','" & strTimeHalf & "','" & strImportance & "','" & strToday & "','0','" & str인명참여여부 & "')"
            ' The copy is inserted with f_삭제여부 = '0'. Single quotes in the content, category and
            ' connection text are doubled so the string literal stays valid.
            db.ExecuteNonQuery(strInsert)

            If Trim(strLink) = "1" Then
                ' The new task's id is taken as the largest f_id, which assumes the insert above
                ' produced it.
                strSelect = "select max(f_id) from T_Task"
                Dim intTaskId As Integer = db.ExecuteScalar(strSelect)

                'T_link에 삽입
                If strlink1 <> "" Then
                    ' The slot number is written as the order, so a copy whose links fill slots 1
                    ' and 3 gets orders 1 and 3.
                    strInsert = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & "values ('{0}','{1}','{2}','{3}')", intTaskId, Replace(strlink1, "'", "''"), "1", "일정")
                    db.ExecuteNonQuery(strInsert)
                End If
                'T_link에 삽입
                If strLink2 <> "" Then
                    strInsert = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & "values ('{0}','{1}','{2}','{3}')", intTaskId, Replace(strLink2, "'", "''"), "2", "일정")
                    db.ExecuteNonQuery(strInsert)
                End If
                'T_link에 삽입
                If strLink3 <> "" Then
                    strInsert = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & "values ('{0}','{1}','{2}','{3}')", intTaskId, Replace(strLink3, "'", "''"), "3", "일정")
                    db.ExecuteNonQuery(strInsert)
                End If
                'T_link에 삽입
                If strLink4 <> "" Then
                    strInsert = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & "values ('{0}','{1}','{2}','{3}')", intTaskId, Replace(strLink4, "'", "''"), "4", "일정")
                    db.ExecuteNonQuery(strInsert)
                End If
                'T_link에 삽입
                If strLink5 <> "" Then
                    strInsert = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & "values ('{0}','{1}','{2}','{3}')", intTaskId, Replace(strLink5, "'", "''"), "5", "일정")
                    db.ExecuteNonQuery(strInsert)
                End If

            End If

            ' Only an exact "1" creates an alarm row, while the read above ran for any value other
            ' than "0".
            If strHalalarm = "1" Then
                strSelect = "select max(f_id) from T_Task"
                Dim intTaskId2 As Integer = db.ExecuteScalar(strSelect)

                'T_Halalarm에 삽입
                strInsert = String.Format("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)" & "values ('{0}','{1}','{2}','{3}')", intTaskId2, Change_Alarm_Time, strHalalarmMin, Replace(strsound, "'", "''"))
                ' If no alarm row qualified, Change_Alarm_Time and the other alarm values are
                ' still "" when inserted.
                db.ExecuteNonQuery(strInsert)
            End If

            If str인명참여여부 = "1" Then

                strSelect = "select max(f_id) from T_Task"
                Dim intTaskId3 As Integer = db.ExecuteScalar(strSelect)

                ' Each participant of the source task is reinserted under the new id, with quotes
                ' doubled in the name and group.
                dr = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(strid) & "' and f_구분 = '일정'")
                Do While dr.Read
                    strInsert = String.Format("insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)" & "values ('{0}','{1}','{2}','{3}','{4}')", intTaskId3, dr("f_주소록코드"), dr("f_이름").ToString.Replace("'", "''"), dr("f_그룹").ToString.Replace("'", "''"), "일정")
                    db.ExecuteNonQuery(strInsert)
                Loop
                dr.Close()
            End If

            ' Both branches refresh the task grid and the main form's alarm list for today.
            If Trim(strChungcode) = "" Then
                Grd할일조회()
                FrmMain.Grd오늘알람조회()
            Else
                Grd할일조회()
                FrmMain.Grd오늘알람조회()
            End If


            ' Runs after the grids are reloaded, as the last database step of the copy.
            Save_DateHourUpdate()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Restores the cursor and closes any open reader before showing the error, so a failed
            ' copy does not leave the wait cursor or a reader open.
            Me.Cursor = Cursors.Default
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try

    End Sub


    Private Sub Mnu일정이동및복사_Click(sender As Object, e As EventArgs) Handles Mnu일정이동및복사.Click
        Try

            ' Stops when the grid is empty or nothing is selected, so the array below is never
            ' sized from a count of 0.
            If CDbl(Grd할일.Rows.Count.ToString) = 0 Then Exit Sub
            If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            Dim rowcount As Integer
            Dim loopIndex As Int16

            Dim intDeleteCnt As Int16 = 0
            Dim intBf_Row As Int16
            Dim IRow1 As Int16, iRow2 As Int16

            rowcount = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
            '선택된 첫번째 줄
            IRow1 = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            '선택된 마지막 줄
            iRow2 = Grd할일.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' One row per selected grid row. Column 0 holds the task id and column 1 the content,
            ' and index 2 is left unset here. frmMove reads this shared array.
            ReDim strMoveidArr((rowcount - 1), 2)


            intBf_Row = -1
            ' loopIndex only counts rowcount passes. The actual rows come from GetNextRow.
            For loopIndex = IRow1 To IRow1 + rowcount - 1
                If intDeleteCnt = -1 Then Exit For
                ' Starting from -1, GetNextRow returns the first selected row and then each
                ' following one, so non-adjacent selections are collected in grid order.
                intBf_Row = Grd할일.Rows.GetNextRow(intBf_Row, DataGridViewElementStates.Selected)
                strMoveidArr(intDeleteCnt, 0) = Grd할일.Item(0, intBf_Row).Value '일정코드
                strMoveidArr(intDeleteCnt, 1) = Grd할일.Item(5, intBf_Row).Value '일정내용
                intDeleteCnt += 1
            Next loopIndex

            ' Passes the calendar's selected date and the number of collected rows. The dialog
            ' works from strMoveidArr.
            frmMove.ShowDialog(Me, Me.MCalen.SelectionStart.Date, rowcount)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Tooltip for the special-notes grid. Header rows clear it and row 0 turns it off. A row is
    ''' looked up in T_Task only when column 6 is "Y"; otherwise column 1 is shown directly.
    ''' </summary>
    Private Sub Grd특기사항_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grd특기사항.CellMouseEnter
        Dim selects As Int32 = e.ColumnIndex
        Dim nowLine As Int32 = e.RowIndex

        ' RowIndex -1 is the header row, so the tooltip is cleared.
        If nowLine = -1 Then ToolTipCell.SetToolTip(Grd특기사항, "") : Exit Sub
        If IsDBNull(Grd특기사항.Item(selects, nowLine).Value) Then ToolTipCell.SetToolTip(Grd특기사항, "") : Exit Sub

        ' Deactivating in row 0 and reactivating on any later row keeps the tooltip from showing
        ' over the first row.
        If nowLine = 0 Then
            ToolTipCell.Active = False
            Exit Sub
        Else
            ToolTipCell.Active = True
        End If

        If Trim(Grd특기사항.Item(6, nowLine).Value) <> "Y" Then
            ToolTipCell.SetToolTip(Grd특기사항, Grd특기사항.Item(1, nowLine).Value)
            Exit Sub
        End If

        Dim strGubun As String = Trim(Grd특기사항.Item(0, nowLine).Value)
        Dim dr As OleDbDataReader

        If Db_Open_Plag = False Then DbOpen()
        dr = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(strGubun) & "'")
        If dr.Read Then
            ' The task content with the grid font and 630 goes to SetWidth, and its result becomes
            ' the tooltip.
            ToolTipCell.SetToolTip(Grd특기사항, SetWidth(dr("f_일정내용"), Grd특기사항.Font, 630, "일별화면"))
        End If
        dr.Close()

    End Sub


    ''' <summary>
    ''' Clearing on leave stops the previous cell's text from showing over the next cell.
    ''' </summary>
    Private Sub Grd특기사항_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Grd특기사항.CellMouseLeave
        ToolTipCell.SetToolTip(Grd특기사항, "")
    End Sub

    ''' <summary>
    ''' Only column 5 queries the database, using the id in column 0. Other columns keep whatever
    ''' tooltip is set.
    ''' </summary>
    Private Sub Grd할일_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grd할일.CellMouseEnter
        Dim selects As Int32 = e.ColumnIndex
        Dim nowLine As Int32 = e.RowIndex

        If nowLine = -1 Then ToolTipCell.SetToolTip(Grd할일, "") : Exit Sub
        If IsDBNull(Grd할일.Item(selects, nowLine).Value) Then ToolTipCell.SetToolTip(Grd할일, "") : Exit Sub

        ToolTipCell.Active = True

        If selects = 5 Then
            Dim strGubun As String = Trim(Grd할일.Item(0, nowLine).Value)
            Dim dr As OleDbDataReader

            If Db_Open_Plag = False Then DbOpen()
            dr = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(strGubun) & "'")
            If dr.Read Then
                ToolTipCell.SetToolTip(Grd할일, SetWidth(dr("f_일정내용"), Grd할일.Font, 630, "일별화면"))
            End If
            dr.Close()
        End If

    End Sub

    Private Sub Grd할일_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Grd할일.CellMouseLeave
        ToolTipCell.SetToolTip(Grd할일, "")
    End Sub

    ''' <summary>
    ''' Only column 3 shows a tooltip. Its text is f_추진내용 from T_TodoTask, looked up by the id in
    ''' column 0.
    ''' </summary>
    Private Sub Grd추진사항_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Grd추진사항.CellMouseEnter
        Dim selects As Int32 = e.ColumnIndex
        Dim nowLine As Int32 = e.RowIndex

        If nowLine = -1 Then ToolTipCell.SetToolTip(Grd추진사항, "") : Exit Sub
        If IsDBNull(Grd추진사항.Item(selects, nowLine).Value) Then ToolTipCell.SetToolTip(Grd추진사항, "") : Exit Sub

        If selects = 3 Then
            ToolTipCell.Active = True

            Dim strGubun As String = Trim(Grd추진사항.Item(0, nowLine).Value)
            Dim dr As OleDbDataReader

            If Db_Open_Plag = False Then DbOpen()
            dr = db.ExecuteReader("Select f_추진내용 from T_TodoTask where str(f_id) = '" & Str(strGubun) & "'")
            If dr.Read Then
                ToolTipCell.SetToolTip(Grd추진사항, SetWidth(dr("f_추진내용"), Grd추진사항.Font, 630, "일별화면"))
            End If
            dr.Close()
        End If

    End Sub


    Private Sub Grd추진사항_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Grd추진사항.CellMouseLeave
        ToolTipCell.SetToolTip(Grd추진사항, "")
    End Sub

    ''' <summary>
    ''' Wrap follows the menu's current Checked state. The Checked value is saved as "True" or
    ''' "False" under fsched/blnDayWordWrap.
    ''' </summary>
    Private Sub MnuDayWordWrap_Click(sender As Object, e As EventArgs) Handles mnuDayWordWrap.Click
        If Not mnuDayWordWrap.Checked Then
            txt일별메모.WordWrap = False
        Else
            txt일별메모.WordWrap = True
        End If
        WriteIni(IniFileName, "fsched", "blnDayWordWrap", CStr(mnuDayWordWrap.Checked))
    End Sub

    ''' <summary>
    ''' Same as the daily memo, but for the monthly memo box and the blnMonthWordWrap key.
    ''' </summary>
    Private Sub MnuMonthWordWrap_Click(sender As Object, e As EventArgs) Handles mnuMonthWordWrap.Click
        If Not mnuMonthWordWrap.Checked Then
            txt월별메모.WordWrap = False
        Else
            txt월별메모.WordWrap = True
        End If
        WriteIni(IniFileName, "fsched", "blnMonthWordWrap", CStr(mnuMonthWordWrap.Checked))
    End Sub

    ''' <summary>
    ''' Shows only a vertical scroll bar when checked. Unlike word wrap, this setting is not written
    ''' to the INI file.
    ''' </summary>
    Private Sub MnuDayMemoScrollBar_Click(sender As Object, e As EventArgs) Handles MnuDayMemoScrollBar.Click
        If MnuDayMemoScrollBar.Checked Then
            txt일별메모.ScrollBars = ScrollBars.Vertical
        Else
            txt일별메모.ScrollBars = ScrollBars.None
        End If
    End Sub

    Private Sub MnuMonthMemoScrollBar_Click(sender As Object, e As EventArgs) Handles MnuMonthMemoScrollBar.Click
        If MnuMonthMemoScrollBar.Checked Then
            txt월별메모.ScrollBars = ScrollBars.Vertical
        Else
            txt월별메모.ScrollBars = ScrollBars.None
        End If
    End Sub

    ''' <summary>
    ''' Column 4 of the first selected row holds a day offset. The calendar moves that many days
    ''' from its current start, so 3 moves three days ahead and -2 moves two days back; non-numeric
    ''' text gives Val = 0, so the date stays the same. All five views are then reloaded for the new
    ''' date.
    ''' </summary>
    Private Sub Grd특기사항_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd특기사항.CellDoubleClick
        If Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then Exit Sub
        Me.MCalen.SetDate(DateAdd("d", Val(Grd특기사항.Rows.Item(Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Cells(4).Value), MCalen.SelectionStart))

        Grd할일조회()
        Grd특기사항조회()
        MonthMemo조회()
        DayMemo조회()
        Grd추진사항조회()

    End Sub

    ''' <summary>
    ''' The main form's filter box is disabled whenever this form loses focus.
    ''' </summary>
    Private Sub FrmDaily_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        FrmMain.TsTxtFilter.Enabled = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components holds designer-created parts and is disposed only on an explicit Dispose
        ' call, before the base form is released.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
