' Handles mouse, drag-and-drop, click, focus and tooltip events for the per-day DataGridViews of
' the monthly calendar. In each grid, row 0 carries the day's date as yyyymmdd text in column 5,
' and later rows are entries whose column 0 holds a T_Task id. GrdDay_MouseDown stores the pressed
' grid in the shared SelectedGrid field, syncs DtpMdate to that day, and starts a drag whose text
' is the source grid's Tag, a mode character and the task id. GrdDay_DragDrop passes that text to
' SUB일정to일정 when it lands on another grid. SUB일정to일정 copies the task and its alarm, link and
' participant rows to the target day through db, deletes the originals on a move, and then redraws
' the calendar. GrdDay_CellMouseEnter and GrdDay_CellMouseLeave switch between ToolTip1 for the
' date row and ToolTipCell for entries, loading full entry text from T_Task.
Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    Private Sub GrdDay_MouseDown(sender As Object, e As MouseEventArgs)
        ' Holds the date text of the grid selected before this press, and stays empty when there
        ' was none.
        Dim str첫번째셀날짜 As String = ""
        Dim SelectedCount As Integer
        Dim info As DataGridView.HitTestInfo

        ' The Try absorbs the first press, when SelectedGrid is not yet set or the previous grid
        ' has no rows; the date then stays "" and the month test below reports a different month.
        Try
            str첫번째셀날짜 = SelectedGrid.Rows(0).Cells(5).Value
        Catch ex As Exception

        End Try

        ' From here on SelectedGrid refers to the grid just pressed, which GrdDay_Click also sets.
        SelectedGrid = DirectCast(sender, DataGridView)


        ' Compares the first six characters, year and month, of the old and new day dates, so
        ' str다른달날짜선택 is True when the pressed day lies in a different month than the one selected
        ' before.
        If Mid(str첫번째셀날짜, 1, 6) <> Mid(SelectedGrid.Rows(0).Cells(5).Value, 1, 6) Then
            str다른달날짜선택 = True
        Else
            str다른달날짜선택 = False
        End If


        ''=========================================================================
        If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
        ''=========================================================================
        SelectedCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

        ' With more than one selected row, nothing more happens and no drag starts; with none
        ' selected, the date row is selected and focused, and DtpMdate moves to that day.
        If SelectedCount > 1 Then
            Exit Sub
        ElseIf SelectedCount < 1 Then
            SelectedGrid.ClearSelection()
            SelectedGrid.Rows(0).Selected = True
            SelectedGrid.Select()

            ' DayClick_plag is raised before DtpMdate is assigned, the same order GrdDay_Click
            ' uses.
            DayClick_plag = True
            ' Characters 1-4, 5-6 and 7-8 of the yyyymmdd text become year, month and day through
            ' Val.
            DtpMdate.Value = New DateTime(Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 1, 4)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 5, 2)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 7, 2)))
        End If

        ' Right clicks and the second press of a double click never start a drag.
        If e.Button = MouseButtons.Right OrElse e.Clicks = 2 Then Exit Sub

        ' HitTest returns -1 as RowIndex outside any row, such as on the column header; together
        ' with row 0, the date row, this leaves only entry rows.
        info = SelectedGrid.HitTest(e.X, e.Y)
        ''=========================================================================
        If info.RowIndex = 0 OrElse info.RowIndex = -1 Then Exit Sub  ''스케줄항목에서 이름을 금지
        ''=========================================================================
        If Mid(SelectedGrid(2, info.RowIndex).Value, 1, 2) <> "02" Then Exit Sub


        ' Only rows whose column 2 starts with "02" can be dragged.
        Dim imText As String
        ' The drag text is the grid's Tag, then "1" for copy when Ctrl is held or "2" for move,
        ' then the id from column 0. GrdDay_DragDrop reads the first two characters as the source
        ' Tag, and SUB일정to일정 reads the third as the mode and the rest as the id, so the code
        ' expects a two-character Tag.
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            imText = SelectedGrid.Tag & "1" & SelectedGrid(0, info.RowIndex).Value
            ' DoDragDrop blocks until the drop completes or is cancelled, so the database work in
            ' SUB일정to일정 runs before this handler returns.
            SelectedGrid.DoDragDrop(imText, DragDropEffects.Copy)
        Else
            imText = SelectedGrid.Tag & "2" & SelectedGrid(0, info.RowIndex).Value
            SelectedGrid.DoDragDrop(imText, DragDropEffects.Move)
        End If
    End Sub
    ''===========================================================================================================================================
    Private Sub GrdDay_DragEnter(sender As Object, e As DragEventArgs)
        ' The effect only sets the cursor shown during the drag; whether the drop copies or moves
        ' is decided by the mode character already written into the text. Data that is not text is
        ' refused.
        If e.Data.GetDataPresent(DataFormats.Text) And My.Computer.Keyboard.CtrlKeyDown = True Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''===========================================================================================================================================
    Private Sub GrdDay_DragDrop(sender As Object, e As DragEventArgs)
        ' A drop back onto the grid that started the drag, which has the same Tag, does nothing.
        If Strings.Left(e.Data.GetData(DataFormats.Text).ToString(), 2) <> DirectCast(sender, DataGridView).Tag Then

            ''=========================================================================
            Call SUB일정to일정(e.Data.GetData(DataFormats.Text).ToString, DirectCast(sender, DataGridView))
        End If
    End Sub
    ''' <summary>
    ''' Expects imText as Tag (two characters) + mode + id, and takes the target day from column 5
    ''' of TargetGrid's first row. Steps run in this order: read the source task and its child rows,
    ''' insert the new task, insert the child rows under the new id, delete the originals on a move,
    ''' refresh the shared 연결문자, and redraw.
    ''' </summary>
    Public Sub SUB일정to일정(imText As String, TargetGrid As DataGridView)
        Try

            Dim sSql As String

            Dim tmp_f_일정내용 As String = ""
            Dim tmp_f_년월일 As String
            Dim tmp_f_카테고리 As String = ""
            Dim tmp_f_이전예고일 As String = ""
            Dim tmp_f_이후예고일 As String = ""
            Dim tmp_f_알람유무 As String = ""
            Dim tmp_f_연결문자 As String = ""
            Dim tmp_f_알람시간 As String = ""
            Dim tmp_f_알람몇분전 As String = ""
            Dim tmp_f_알람소리 As String = ""
            Dim tmp_f_하루종일 As String = ""
            Dim tmp_f_종료시간 As String = ""
            Dim tt As DateTime
            Dim ff As DateTime
            Dim ee As DateTime
            Dim tmp_f_링크유무 As String = ""
            Dim tmp_f_링크1 As String = ""
            Dim tmp_f_링크2 As String = ""
            Dim tmp_f_링크3 As String = ""
            Dim tmp_f_링크4 As String = ""
            Dim tmp_f_링크5 As String = ""
            Dim tmp_f_입력일시 As String = ""
            Dim tmp_f_글자굵게 As String = ""
            Dim tmp_f_글자색 As String = ""
            Dim tmp_f_글자색여부 As String = ""
            Dim tmp_f_우선순위 As String = ""
            Dim tmp_f_완료 As String = ""
            Dim tmp_f_시분초 As String = ""
            Dim tmp_f_입력월일 As String = ""
            Dim strMaxSql As String = ""
            Dim tmp_f_인명참여여부 As String = ""

            ' Drops the Tag and the mode character; for example, Tag + "2" + "157" gives "157".
            Dim str원속성코드 As String = Strings.Right(imText, Len(imText) - 3)
            If Db_Open_Plag = False Then Call DbOpen()
            '====================================================================

            Me.Cursor = Cursors.WaitCursor
            '====================================================================

            Dim dr As System.Data.OleDb.OleDbDataReader
            ' Both sides pass through a Str conversion, so the numeric id is compared as text in
            ' the same form; the later queries on this id use the same pattern.
            dr = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(str원속성코드) & "'")
            If dr.Read = True Then
                tmp_f_일정내용 = dr.Item("f_일정내용")
                tmp_f_입력월일 = dr.Item("f_년월일")
                tmp_f_시분초 = dr.Item("f_시분초")
                tmp_f_이전예고일 = dr.Item("f_이전예고일")
                tmp_f_이후예고일 = dr.Item("f_이후예고일")
                tmp_f_알람유무 = dr.Item("f_알람유무")
                tmp_f_연결문자 = dr.Item("f_연결문자")
                tmp_f_카테고리 = dr.Item("f_카테고리")
                tmp_f_입력일시 = dr.Item("f_입력일시")
                tmp_f_글자굵게 = dr.Item("f_글자굵게")
                tmp_f_글자색 = dr.Item("f_글자색")
                ' Null in these two columns becomes "0". The other columns are assigned to strings
                ' directly, so a null in any of them raises an exception that ends in the Catch.
                If IsDBNull(dr.Item("f_글자색여부")) Then
                    tmp_f_글자색여부 = "0"
                Else
                    tmp_f_글자색여부 = Trim(dr.Item("f_글자색여부"))
                End If
                tmp_f_우선순위 = dr.Item("f_우선순위")
                tmp_f_완료 = dr.Item("f_완료")
                tmp_f_종료시간 = dr.Item("f_종료시간")
                tmp_f_하루종일 = dr.Item("f_하루종일")
                tmp_f_링크유무 = dr.Item("f_링크유무")
                If IsDBNull(dr.Item("f_인명참여여부")) Then
                    tmp_f_인명참여여부 = "0"
                Else
                    tmp_f_인명참여여부 = Trim(dr.Item("f_인명참여여부"))
                End If

            End If
            dr.Close()
            ''============================================================
            tmp_f_년월일 = Mid(TargetGrid(5, 0).Value, 1, 4) & Mid(TargetGrid(5, 0).Value, 5, 2) & Mid(TargetGrid(5, 0).Value, 7, 2)
            ''============================================================
            If tmp_f_이전예고일 <> "0" Then
                ' The notice keeps its distance from the task: the day difference between the old
                ' task date and the target date is added to it. A task moved from the 10th to the
                ' 15th with a notice on the 8th gets a notice on the 13th. "0" means no notice and
                ' skips this block.
                tt = Mid(tmp_f_년월일, 1, 4) & "-" & Mid(tmp_f_년월일, 5, 2) & "-" & Mid(tmp_f_년월일, 7, 2)   ''변경하는날짜
                ff = Mid(tmp_f_입력월일, 1, 4) & "-" & Mid(tmp_f_입력월일, 5, 2) & "-" & Mid(tmp_f_입력월일, 7, 2) '''시작일
                ee = Mid(tmp_f_이전예고일, 1, 4) & "-" & Mid(tmp_f_이전예고일, 5, 2) & "-" & Mid(tmp_f_이전예고일, 7, 2)   '''이전예고일
                Dim intday As Integer = DateDiff(DateInterval.Day, ff, tt)
                ff = DateAdd(DateInterval.Day, intday, ee)
                tmp_f_이전예고일 = Format(ff.Year, "0000") & Format(ff.Month, "00") & Format(ff.Day, "00")
            End If
            If tmp_f_이후예고일 <> "0" Then
                ' Same day shift for the after-notice date.
                tt = Mid(tmp_f_년월일, 1, 4) & "-" & Mid(tmp_f_년월일, 5, 2) & "-" & Mid(tmp_f_년월일, 7, 2)   ''변경하는날짜
                ff = Mid(tmp_f_입력월일, 1, 4) & "-" & Mid(tmp_f_입력월일, 5, 2) & "-" & Mid(tmp_f_입력월일, 7, 2) '''시작일
                ee = Mid(tmp_f_이후예고일, 1, 4) & "-" & Mid(tmp_f_이후예고일, 5, 2) & "-" & Mid(tmp_f_이후예고일, 7, 2)   '''이후예고일
                Dim intday As Integer = DateDiff(DateInterval.Day, ff, tt)
                ff = DateAdd(DateInterval.Day, intday, ee)
                tmp_f_이후예고일 = Format(ff.Year, "0000") & Format(ff.Month, "00") & Format(ff.Day, "00")
            End If
            ''################################################################################################
            If tmp_f_알람유무 <> "0" Then
                ' Every alarm row except those with f_알람몇분전 "000n" gets its first eight characters
                ' shifted by the same day count, and characters 9 onward are kept. When several
                ' rows qualify, the variables end up holding the last row read, and only that row
                ' is inserted below.
                dr = db.ExecuteReader("Select * from T_Halalarm where str(f_일정코드) = '" & Str(str원속성코드) & "'")
                While dr.Read = True
                    If dr.Item("f_알람몇분전") <> "000n" Then
                        tt = Mid(tmp_f_년월일, 1, 4) & "-" & Mid(tmp_f_년월일, 5, 2) & "-" & Mid(tmp_f_년월일, 7, 2)   ''변경하는날짜
                        ff = Mid(tmp_f_입력월일, 1, 4) & "-" & Mid(tmp_f_입력월일, 5, 2) & "-" & Mid(tmp_f_입력월일, 7, 2) '''시작일
                        ee = Mid(dr.Item("f_알람시간"), 1, 4) & "-" & Mid(dr.Item("f_알람시간"), 5, 2) & "-" & Mid(dr.Item("f_알람시간"), 7, 2)   '''알람시간
                        Dim intday As Integer = DateDiff(DateInterval.Day, ff, tt)
                        ff = DateAdd(DateInterval.Day, intday, ee)
                        tmp_f_알람시간 = Format(ff.Year, "0000") & Format(ff.Month, "00") & Format(ff.Day, "00") & Mid(dr.Item("f_알람시간"), 9, 14)
                        tmp_f_알람몇분전 = dr.Item("f_알람몇분전")
                        tmp_f_알람소리 = dr.Item("f_알람소리")
                    End If
                End While
                dr.Close()
            End If
            ''================================================================
            If Trim(tmp_f_링크유무) = "1" Then
                Dim i As Int16 = 0
                ' Links come in f_순서 order and the first five fill tmp_f_링크1 to 5; later rows are
                ' ignored, and null links become "".
                dr = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(str원속성코드) & "' and  f_구분 = '일정' order by f_순서")
                While dr.Read = True
                    i = i + 1
                    If i = 1 Then
                        tmp_f_링크1 = IIf(IsDBNull(dr.Item("f_링크")), "", Trim(dr.Item("f_링크")))
                    ElseIf i = 2 Then
                        tmp_f_링크2 = IIf(IsDBNull(dr.Item("f_링크")), "", Trim(dr.Item("f_링크")))
                    ElseIf i = 3 Then
                        tmp_f_링크3 = IIf(IsDBNull(dr.Item("f_링크")), "", Trim(dr.Item("f_링크")))
                    ElseIf i = 4 Then
                        tmp_f_링크4 = IIf(IsDBNull(dr.Item("f_링크")), "", Trim(dr.Item("f_링크")))
                    ElseIf i = 5 Then
                        tmp_f_링크5 = IIf(IsDBNull(dr.Item("f_링크")), "", Trim(dr.Item("f_링크")))
                    End If
                End While
                dr.Close()
            End If
            ''###############################################################
            sSql = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" _
                  & "values ('" & tmp_f_년월일 & "','" & tmp_f_시분초 & "','" & tmp_f_일정내용.Replace("'", "''") & "','" & tmp_f_카테고리.Replace("'", "''") & "','" & tmp_f_연결문자.Replace("'", "''") & "','" & tmp_f_완료 & "','" & tmp_f_이전예고일 & "','" & tmp_f_이후예고일 & "','" & tmp_f_글자굵게 & "','" _
                  & tmp_f_글자색 & "','" & tmp_f_글자색여부 & "','" & tmp_f_알람유무 & "','" & tmp_f_링크유무 & "','" & tmp_f_종료시간 & "','" & tmp_f_하루종일 & "','" & tmp_f_우선순위 & "','" & tmp_f_입력일시 & "','0','" & tmp_f_인명참여여부 & "')"
            ' The new row repeats the source values except for the target date and the shifted
            ' notices, with f_삭제여부 '0'. Single quotes in free-text fields are doubled for the SQL
            ' literals.
            db.ExecuteNonQuery(sSql)
            '''''''''''''=============================================================================================================


            If tmp_f_링크유무 = "1" Then
                ' The new task's id is read as max(f_id), which relies on the row just inserted
                ' having the highest id. The link, alarm and participant inserts therefore have to
                ' follow the T_Task insert directly.
                strMaxSql = "select max(f_id) from T_Task"
                Dim mftask As Integer = db.ExecuteScalar(strMaxSql)
                ' Each non-empty link keeps its slot number 1-5 as f_순서, so an empty slot leaves a
                ' gap in the numbering.
                If tmp_f_링크1 <> "" Then
                    sSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", mftask, Replace(tmp_f_링크1, "'", "''"), "1", "일정")
                    db.ExecuteNonQuery(sSql)
                End If
                If tmp_f_링크2 <> "" Then
                    sSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", mftask, Replace(tmp_f_링크2, "'", "''"), "2", "일정")
                    db.ExecuteNonQuery(sSql)
                End If
                If tmp_f_링크3 <> "" Then
                    sSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", mftask, Replace(tmp_f_링크3, "'", "''"), "3", "일정")
                    db.ExecuteNonQuery(sSql)
                End If
                If tmp_f_링크4 <> "" Then
                    sSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", mftask, Replace(tmp_f_링크4, "'", "''"), "4", "일정")
                    db.ExecuteNonQuery(sSql)
                End If
                If tmp_f_링크5 <> "" Then
                    sSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", mftask, Replace(tmp_f_링크5, "'", "''"), "5", "일정")
                    db.ExecuteNonQuery(sSql)
                End If
            End If
            ' ''##############################################################################################
            If tmp_f_알람유무 = "1" Then
                ' One T_HalAlarm row is written for the new task, holding only the alarm values
                ' kept from the loop above.
                strMaxSql = "select max(f_id) from T_Task"
                Dim mftask As Integer = db.ExecuteScalar(strMaxSql)
                sSql = String.Format("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values ('{0}','{1}','{2}','{3}')", mftask, tmp_f_알람시간.Replace("'", "''"), tmp_f_알람몇분전.Replace("'", "''"), tmp_f_알람소리.Replace("'", "''"))
                db.ExecuteNonQuery(sSql)
            End If
            ''==================================================================================================================
            If tmp_f_인명참여여부 = "1" Then
                strMaxSql = "select max(f_id) from T_Task"
                ' Participants are read under the original id and re-inserted one by one under the
                ' new id, with the kind fixed to '일정'.
                Dim mforg As Integer = db.ExecuteScalar(strMaxSql)
                ''---------------------------------------------------------------------------------

                dr = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(str원속성코드) & "' and f_구분 = '일정'")
                While dr.Read = True
                    sSql = String.Format("insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)values ('{0}','{1}','{2}','{3}','{4}')", mforg, dr.Item("f_주소록코드").ToString().Replace("'", "''"), dr.Item("f_이름").ToString().Replace("'", "''"), dr.Item("f_그룹").ToString().Replace("'", "''"), "일정")
                    db.ExecuteNonQuery(sSql)
                End While

                dr.Close()
            End If
            ''==================================================================================================================
            If Mid(imText, 3, 1) <> "1" Then
                ' Mode "2" removes the original's alarms, links and participants first, then the
                ' T_Task row itself. Mode "1" leaves the original in place.
                If Mid(imText, 3, 1) = "2" Then
                    ''복사가 아니라  이동인경우 원래 정보를 삭제
                    sSql = "delete from T_Halalarm where str(f_일정코드) = '" & Str(str원속성코드) & "'"
                    db.ExecuteNonQuery(sSql)
                    '''------------------------------------------------------------------
                    sSql = "delete from T_Link where str(f_코드) = '" & Str(str원속성코드) & "' and f_구분 = '일정'"
                    db.ExecuteNonQuery(sSql)
                    ''''------------------------------------------------------------------
                    sSql = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(str원속성코드) & "' and f_구분 = '일정'"
                    db.ExecuteNonQuery(sSql)
                    ''-----------------------------------------------------
                    sSql = "delete from T_Task where str(f_id) = '" & Str(str원속성코드) & "'"
                    db.ExecuteNonQuery(sSql)
                End If
            End If

            ''==================================================================================================================
            If Trim(tmp_f_연결문자) <> "" Then
                ' When non-deleted tasks share this f_연결문자, the string is rebuilt from its first
                ' 20 characters plus the latest f_년월일 in that group. Every task carrying the old
                ' string, deleted or not, is then updated; for example, a 28-character string
                ' keeps its first 20 characters and gets the group's latest yyyymmdd as its last
                ' 8.
                dr = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & tmp_f_연결문자.Replace("'", "''") & "' and f_삭제여부 = '0'")
                If dr.Read = True Then
                    Dim tmp_연결문숫자 As String = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & tmp_f_연결문자.Replace("'", "''") & "' and f_삭제여부 = '0'")
                    Dim tmp_연결문자 As String = Mid(tmp_f_연결문자, 1, 20) & Mid(tmp_연결문숫자, 1, 4) & Mid(tmp_연결문숫자, 5, 2) & Mid(tmp_연결문숫자, 7, 2)
                    sSql = "Update T_Task set f_연결문자 = '" & tmp_연결문자.Replace("'", "''") & "'where f_연결문자 = '" & tmp_f_연결문자.Replace("'", "''") & "'"
                    db.ExecuteNonQuery(sSql)
                End If
                dr.Close()
            End If

            ' After all writes, Save_DateHourUpdate runs, the calendar is rebuilt around DtpMdate
            ' rather than the drop target's day, and today's alarm list on FrmMain is refreshed.
            Save_DateHourUpdate()
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
            FrmMain.Grd오늘알람조회()
            '''=====================================================================================================
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Any failure, such as a null in a directly read column or date text that cannot be
            ' converted, ends here; the cursor is restored and the message is shown.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub GrdDay_Click(sender As Object, e As EventArgs)
        SelectedGrid = DirectCast(sender, DataGridView)
        ' An empty grid changes nothing, not even DayClick_plag.
        If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
        DayClick_plag = True
        ' Moves DtpMdate to the clicked day, using the same yyyymmdd split as GrdDay_MouseDown.
        DtpMdate.Value = New DateTime(Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 1, 4)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 5, 2)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 7, 2)))
    End Sub
    Private Sub GrdDay_LostFocus(sender As Object, e As EventArgs)
        ' While bln삭제중 is True, the selection stays in place when the grid loses focus.
        If bln삭제중 = False Then
            DirectCast(sender, DataGridView).ClearSelection()
        End If
    End Sub

    Private Sub GrdDay_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs)
        Dim ColIndex, RowIndex As Integer
        ColIndex = e.ColumnIndex
        RowIndex = e.RowIndex
        Dim grd As DataGridView = DirectCast(sender, DataGridView)
        ' ToolTip1 is switched off first and is switched back on only for the date row.
        ToolTip1.Active = False
        Dim mrowcount As Integer = grd.Rows.Count
        ' A grid holding only its date row, the column header (-1) and null cells all get an empty
        ' ToolTipCell text.
        If mrowcount.ToString = 1 Then
            ToolTipCell.SetToolTip(grd, "")
            Exit Sub
        End If
        If RowIndex = -1 Then
            ToolTipCell.SetToolTip(grd, "")
            Exit Sub
        End If
        If IsDBNull(grd.Item(ColIndex, RowIndex).Value) Then
            ToolTipCell.SetToolTip(grd, "")
            Exit Sub
        End If
        ' The date row uses ToolTip1 with ToolTipCell off; entry rows use the reverse.
        If RowIndex = 0 Then
            ToolTip1.Active = True
            ToolTipCell.Active = False
            Exit Sub
        Else
            ToolTip1.Active = False
            ToolTipCell.Active = True
        End If

        ' Rows whose column 2 does not start with "02" show the cell's own value as the tooltip.
        If Mid(grd(2, RowIndex).Value, 1, 2) <> "02" Then
            ToolTipCell.SetToolTip(grd, grd(ColIndex, RowIndex).Value)
            Exit Sub
        End If

        ''==========================고유 코드로 일정내용을 가지고 온다.============================================================================================
        Dim dr As System.Data.OleDb.OleDbDataReader
        ' For "02" rows, the full f_일정내용 is fetched by the id in column 0 and passed through
        ' SetWidth with the grid's font, 630 and "월별화면" before display.
        Dim str고유코드 As String = Trim(grd(0, RowIndex).Value)
        If Db_Open_Plag = False Then Call DbOpen()
        dr = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(str고유코드) & "'")
        If dr.Read = True Then
            ToolTipCell.SetToolTip(grd, SetWidth(dr.Item("f_일정내용"), grd.Font, 630, "월별화면"))
        End If
        dr.Close()
    End Sub

    Private Sub GrdDay_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs)
        ' Leaving a cell clears ToolTipCell's text and switches ToolTip1 off, so neither tooltip
        ' carries over to the next cell.
        ToolTipCell.SetToolTip(DirectCast(sender, DataGridView), "")
        ToolTip1.Active = False
    End Sub

End Class
