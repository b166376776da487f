Imports System.Data.OleDb

Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    Private Sub GrdDay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim str As String
        Try
            str = CType(SelectedGrid.Rows(0).Cells(5).Value, String)
        Catch ex As Exception

        End Try

        ' The clicked grid becomes SelectedGrid, and column 5 of its header row goes to
        ' WeekCalen.Tag, which DayMemoQuery and the memo menus read as yyyyMMdd.
        SelectedGrid = CType(sender, DataGridView)
        WeekCalen.Tag = SelectedGrid.Rows(0).Cells(5).Value
        Dim SelectRowIndex As Integer
        Dim intSelectedRowCount As Integer
        Dim hti As DataGridView.HitTestInfo
        If CDbl(SelectedGrid.Rows.Count.ToString) = 0 Then Exit Sub

        ' A drag can start only when at most one row is selected, so a multi-row selection is left
        ' as it is.
        intSelectedRowCount = Me.SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If intSelectedRowCount <= 1 Then
            ' With nothing selected, the header row is selected and the grid takes focus, so
            ' GrdDay_DoubleClick and the memo refresh find a current grid and row.
            If intSelectedRowCount < 1 Then
                SelectedGrid.ClearSelection()
                SelectedGrid.Rows(0).Selected = True
                SelectedGrid.Select()
            End If

            If e.Button <> MouseButtons.Right Then
                ' A second click returns without starting a drag, which leaves the double-click to
                ' GrdDay_DoubleClick for adding or editing.
                If e.Clicks = 2 Then Exit Sub
                hti = SelectedGrid.HitTest(e.X, e.Y)
                SelectRowIndex = hti.RowIndex

                ' Row 0 is the day's header and -1 is a point outside any row, so neither can be
                ' dragged.
                If SelectRowIndex <> 0 And SelectRowIndex <> -1 Then
                    ' Only rows whose column 2 begins with "02" can be dragged. GrdDay_DoubleClick
                    ' and GrdDay_CellMouseEnter apply the same test to tell these entries apart.
                    If Mid(SelectedGrid.Item(2, hti.RowIndex).Value, 1, 2) = "02" Then
                        Dim DragText As String
                        If My.Computer.Keyboard.CtrlKeyDown Then
                            ' The drag text is the grid's Tag, then a mode digit ("1" copy, "2"
                            ' move), then the id from column 0. A Tag "03" with Ctrl held and id
                            ' "125" gives "031125". GrdDay_DragDrop compares the first two
                            ' characters, and SUB일정to일정 reads character 3 and the rest.
                            DragText = SelectedGrid.Tag & "1" & SelectedGrid.Item(0, hti.RowIndex).Value
                            ' DoDragDrop does not return until the drop finishes or is cancelled.
                            SelectedGrid.DoDragDrop(DragText, DragDropEffects.Copy)
                        Else
                            DragText = SelectedGrid.Tag & "2" & SelectedGrid.Item(0, hti.RowIndex).Value
                            SelectedGrid.DoDragDrop(DragText, DragDropEffects.Move)
                        End If
                    End If

                End If

            End If
        End If
    End Sub

    Private Sub GrdDay_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)


        ' Ctrl held on entry selects Copy, matching the mode digit chosen when the drag began. Any
        ' text payload is accepted, and anything else is refused.
        If e.Data.GetDataPresent(DataFormats.Text) And My.Computer.Keyboard.CtrlKeyDown Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub GrdDay_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)

        ' A drop onto the grid it came from carries that grid's own two-character Tag prefix and
        ' is ignored. Only a drop on another day reaches the copy routine.
        If Microsoft.VisualBasic.Left(e.Data.GetData(DataFormats.Text).ToString, 2) <> CType(sender, DataGridView).Tag Then

            SUB일정to일정(e.Data.GetData(DataFormats.Text).ToString, sender)

        End If

    End Sub

    ''' <summary>
    ''' Copies one task to the day of TargetGrid, carrying along its reminder dates, alarm, links
    ''' and people, all shifted by the same number of days. In move mode it then deletes the
    ''' original and its child rows.
    ''' </summary>
    Sub SUB일정to일정(ByVal imText As String, ByVal TargetGrid As DataGridView)
        Try
            Dim strQuery As String
            Dim T_내용 As String = "", T_이전예고일 As String = "", T_이후예고일 As String = ""
            Dim T_알람유무 As String = "", T_연결문자 As String = "", T_카테고리 As String = "", T_년월일 As String = ""
            Dim imYear As String, T_알람시각 As String = "", T_알람몇분전 As String = "", T_알람소리 As String = "", T_년월일시분초 As String = ""
            Dim T_하루종일 As String = "", T_종료시간 As String = ""
            Dim dtStart As Date
            Dim dtEnd As Date
            Dim dtNextStart As Date
            Dim T_인명참여여부 As String = ""
            Dim T_우선순위 As String = ""
            Dim T_입력일시 As String = ""
            Dim T_링크유무 As String = ""
            Dim T_Link1 As String = ""
            Dim T_Link2 As String = ""
            Dim T_Link3 As String = ""
            Dim T_Link4 As String = ""
            Dim T_Link5 As String = ""
            Dim T_완료 As String = ""
            Dim T_글자굵게 As String = ""
            Dim T_글자색 As String = ""
            Dim T_글자색여부 As String = ""


            Dim SQL_QUERY As String = ""

            ' Everything after the two Tag characters and the mode digit is the task id: "031125"
            ' gives "125".
            Dim imId As String = Microsoft.VisualBasic.Right(imText, Len(imText) - 3)

            If Db_Open_Plag = False Then
                DbOpen()
            End If


            Cursor = Cursors.WaitCursor


            ' Both sides go through Str, which puts a leading space in front of a non-negative
            ' number, so the text forms of the id match.
            Dim reader = DB.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(imId) & "'")
            If reader.Read Then

                T_내용 = reader("f_일정내용")
                T_년월일 = reader("f_년월일")
                T_년월일시분초 = reader("f_시분초")
                T_이전예고일 = reader("f_이전예고일")
                T_이후예고일 = reader("f_이후예고일")
                T_알람유무 = reader("f_알람유무")
                T_연결문자 = reader("f_연결문자")
                T_카테고리 = reader("f_카테고리")
                T_입력일시 = reader("f_입력일시")
                T_글자굵게 = reader("f_글자굵게")
                T_글자색 = reader("f_글자색")

                ' A null font-colour flag or people flag is stored as "0", so the later
                ' comparisons with "1" stay false.
                If IsDBNull(reader("f_글자색여부")) Then
                    T_글자색여부 = "0"
                Else
                    T_글자색여부 = Trim(reader("f_글자색여부"))
                End If

                T_우선순위 = reader("f_우선순위")
                T_완료 = reader("f_완료")

                T_종료시간 = reader("f_종료시간")
                T_하루종일 = reader("f_하루종일")
                T_링크유무 = reader("f_링크유무")

                If IsDBNull(reader("f_인명참여여부")) Then
                    T_인명참여여부 = "0"
                Else
                    T_인명참여여부 = Trim(reader("f_인명참여여부"))
                End If


            End If
            reader.Close()

            ' The target day comes from column 5 of the target grid's header row, and the three
            ' pieces together are its first eight characters, yyyyMMdd.
            imYear = Mid(TargetGrid.Item(5, 0).Value, 1, 4) & Mid(TargetGrid.Item(5, 0).Value, 5, 2) & Mid(TargetGrid.Item(5, 0).Value, 7, 2)

            ' "0" means no reminder date. Otherwise the reminder moves by the task's own offset in
            ' days. Moving a task from 20240310 to 20240313 gives an offset of 3, so a reminder on
            ' 20240308 becomes 20240311.
            If T_이전예고일 <> "0" Then
                dtStart = Mid(imYear, 1, 4) & "-" & Mid(imYear, 5, 2) & "-" & Mid(imYear, 7, 2)
                dtEnd = Mid(T_년월일, 1, 4) & "-" & Mid(T_년월일, 5, 2) & "-" & Mid(T_년월일, 7, 2)
                dtNextStart = Mid(T_이전예고일, 1, 4) & "-" & Mid(T_이전예고일, 5, 2) & "-" & Mid(T_이전예고일, 7, 2)

                ' DateDiff returns dtStart minus dtEnd, so a move to a later day gives a positive
                ' offset and a move to an earlier day gives a negative one.
                Dim mlng_day As Integer = DateDiff(DateInterval.Day, dtEnd, dtStart, FirstDayOfWeek.Sunday)
                dtEnd = DateAdd(DateInterval.Day, mlng_day, dtNextStart)

                ' The shifted date is written back as eight digits so it matches the stored
                ' yyyyMMdd format.
                T_이전예고일 = Format(dtEnd.Year, "0000") & Format(dtEnd.Month, "00") & Format(dtEnd.Day, "00")
            End If

            ' The later reminder date is shifted with the same day offset as the earlier one.
            If T_이후예고일 <> "0" Then
                dtStart = Mid(imYear, 1, 4) & "-" & Mid(imYear, 5, 2) & "-" & Mid(imYear, 7, 2)
                dtEnd = Mid(T_년월일, 1, 4) & "-" & Mid(T_년월일, 5, 2) & "-" & Mid(T_년월일, 7, 2)
                dtNextStart = Mid(T_이후예고일, 1, 4) & "-" & Mid(T_이후예고일, 5, 2) & "-" & Mid(T_이후예고일, 7, 2)

                Dim mlng_day As Integer = DateDiff(DateInterval.Day, dtEnd, dtStart, FirstDayOfWeek.Sunday)
                dtEnd = DateAdd(DateInterval.Day, mlng_day, dtNextStart)

                T_이후예고일 = Format(dtEnd.Year, "0000") & Format(dtEnd.Month, "00") & Format(dtEnd.Day, "00")

            End If

            ' Alarm rows whose minutes-before value is "000n" are skipped. Each remaining row
            ' overwrites the three alarm fields, so with several rows the last one read supplies
            ' them.
            If T_알람유무 <> "0" Then
                reader = DB.ExecuteReader("Select * from T_Halalarm where str(f_일정코드) = '" & Str(imId) & "'")
                Do While reader.Read
                    If reader("f_알람몇분전") <> "000n" Then

                        dtStart = Mid(imYear, 1, 4) & "-" & Mid(imYear, 5, 2) & "-" & Mid(imYear, 7, 2)
                        dtEnd = Mid(T_년월일, 1, 4) & "-" & Mid(T_년월일, 5, 2) & "-" & Mid(T_년월일, 7, 2)
                        dtNextStart = Mid(reader("f_알람시간"), 1, 4) & "-" & Mid(reader("f_알람시간"), 5, 2) & "-" & Mid(reader("f_알람시간"), 7, 2)

                        Dim mlng_day As Integer = DateDiff(DateInterval.Day, dtEnd, dtStart, FirstDayOfWeek.Sunday)
                        dtEnd = DateAdd(DateInterval.Day, mlng_day, dtNextStart)

                        ' Only the date part is shifted. Characters 9 onward of the stored alarm
                        ' time are appended unchanged after the new yyyyMMdd.
                        T_알람시각 = Format(dtEnd.Year, "0000") & Format(dtEnd.Month, "00") & Format(dtEnd.Day, "00") & Mid(reader("f_알람시간"), 9, 14)

                        T_알람몇분전 = reader("f_알람몇분전")
                        T_알람소리 = reader("f_알람소리")

                    End If

                Loop
                reader.Close()
            End If

            ' Links are read in f_순서 order. The first five fill T_Link1 to T_Link5, any further
            ' rows are ignored, and a null link becomes an empty string.
            If Trim(T_링크유무) = "1" Then
                Dim iCnt As Short = 0
                reader = DB.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(imId) & "' and  f_구분 = '일정' order by f_순서")
                Do While reader.Read
                    iCnt += 1
                    If iCnt = 1 Then
                        T_Link1 = IIf(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))
                    ElseIf iCnt = 2 Then
                        T_Link2 = IIf(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))
                    ElseIf iCnt = 3 Then
                        T_Link3 = IIf(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))

                    ElseIf iCnt = 4 Then
                        T_Link4 = IIf(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))

                    ElseIf iCnt = 5 Then
                        T_Link5 = IIf(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))
                    End If

                Loop
                reader.Close()

            End If


            ' The new row takes the target date and is marked with f_삭제여부 '0'. Of the copied
            ' fields, only the content has its quotes doubled before being placed in the literal.
            strQuery = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" & _
                        "values ('" & imYear & "','" & T_년월일시분초 & "','" & T_내용.Replace("'", "''") & "','" & T_카테고리 & "','" & T_연결문자 & "','" & T_완료 & _
                        "','" & T_이전예고일 & "','" & T_이후예고일 & "','" & T_글자굵게 & "','" & T_글자색 & "','" & T_글자색여부 & "','" & T_알람유무 & "','" & T_링크유무 & "','" & T_종료시간 & "','" & T_하루종일 & "','" & T_우선순위 & "','" & T_입력일시 & "','" & "0" & "','" & T_인명참여여부 & "')"

            DB.ExecuteNonQuery(strQuery)

            If T_링크유무 = "1" Then
                SQL_QUERY = "select max(f_id) from T_Task"
                ' The highest f_id in T_Task is taken as the id of the row just inserted, and the
                ' child rows below are attached to it.
                Dim Key_ID As Integer = CInt(DB.ExecuteScalar(SQL_QUERY))
                ' Empty link slots are skipped, but each link keeps its slot number as f_순서, so
                ' the saved order can have gaps.
                If T_Link1 <> "" Then
                    strQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", Key_ID, Replace(T_Link1, "'", "''"), "1", "일정")
                    DB.ExecuteNonQuery(strQuery)
                End If
                If T_Link2 <> "" Then
                    strQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", Key_ID, Replace(T_Link2, "'", "''"), "2", "일정")
                    DB.ExecuteNonQuery(strQuery)
                End If
                If T_Link3 <> "" Then
                    strQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", Key_ID, Replace(T_Link3, "'", "''"), "3", "일정")
                    DB.ExecuteNonQuery(strQuery)
                End If
                If T_Link4 <> "" Then
                    strQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", Key_ID, Replace(T_Link4, "'", "''"), "4", "일정")
                    DB.ExecuteNonQuery(strQuery)
                End If
                If T_Link5 <> "" Then
                    strQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", Key_ID, Replace(T_Link5, "'", "''"), "5", "일정")
                    DB.ExecuteNonQuery(strQuery)
                End If
            End If
            ' Only when the flag is exactly "1" does the alarm get inserted, as one row with the
            ' shifted time read above.
            If T_알람유무 = "1" Then
                SQL_QUERY = "select max(f_id) from T_Task"
                Dim Key_ID As Integer = CInt(DB.ExecuteScalar(SQL_QUERY))

                strQuery = String.Format("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values ('{0}','{1}','{2}','{3}')", Key_ID, T_알람시각, T_알람몇분전, T_알람소리.Replace("'", "''"))
                DB.ExecuteNonQuery(strQuery)
            End If

            If T_인명참여여부 = "1" Then
                SQL_QUERY = "select max(f_id) from T_Task"
                Dim Key_ID As Integer = CInt(DB.ExecuteScalar(SQL_QUERY))
                ' The people attached to the source task are copied row by row onto the new id,
                ' with quotes doubled in the name and group.
                reader = DB.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(imId) & "' and f_구분 = '일정'")
                Do While reader.Read
                    strQuery = String.Format("insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)values ('{0}','{1}','{2}','{3}','{4}')", Key_ID, reader("f_주소록코드"), reader("f_이름").ToString.Replace("'", "''"), reader("f_그룹").ToString.Replace("'", "''"), "일정")
                    DB.ExecuteNonQuery(strQuery)

                Loop
                reader.Close()

            End If

            ' Mode "1" keeps the original task. Mode "2" deletes its alarm, link and people rows
            ' first and then the task row itself.
            If Mid(imText, 3, 1) <> "1" Then
                If Mid(imText, 3, 1) = "2" Then

                    strQuery = "delete from T_Halalarm where str(f_일정코드) = '" & Str(imId) & "'"
                    DB.ExecuteNonQuery(strQuery)
                    strQuery = "delete from T_Link where str(f_코드) = '" & Str(imId) & "' and f_구분 = '일정'"
                    DB.ExecuteNonQuery(strQuery)
                    strQuery = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(imId) & "' and f_구분 = '일정'"
                    DB.ExecuteNonQuery(strQuery)

                    strQuery = "delete from T_Task where str(f_id) = '" & Str(imId) & "'"
                    DB.ExecuteNonQuery(strQuery)
                End If

            End If

            ' For a linked series that still has live rows, the link text becomes its first 20
            ' characters plus the latest f_년월일 among those rows. Every row holding the old text is
            ' updated, whatever its f_삭제여부.
            If Trim(T_연결문자) <> "" Then
                reader = DB.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & T_연결문자.Replace("'", "''") & "' and f_삭제여부 = '0'")
                If reader.Read Then
                    Dim max_year_mnth_day As String = DB.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & T_연결문자.Replace("'", "''") & "' and f_삭제여부 = '0'")
                    Dim Update_String As String
                    Update_String = Mid(T_연결문자, 1, 20) & Mid(max_year_mnth_day, 1, 4) & Mid(max_year_mnth_day, 5, 2) & Mid(max_year_mnth_day, 7, 2)

                    strQuery = "Update T_Task set f_연결문자 = '" & Update_String.Replace("'", "''") & "'where f_연결문자 = '" & T_연결문자.Replace("'", "''") & "'"
                    DB.ExecuteNonQuery(strQuery)

                End If
                reader.Close()

            End If

            ' These run only after every write above has completed.
            Call Save_DateHourUpdate()
            Call Calender_build()
            Call FrmMain.Grd오늘알람조회()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
    Private Sub GrdDay_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectedGrid = CType(sender, DataGridView)
        WeekCalen.Tag = SelectedGrid.Rows(0).Cells(5).Value
        ' Memo panes are refreshed only when the left view is on, and only for the boxes that are
        ' checked.
        If CDbl(SelectedGrid.Rows.Count.ToString) = 0 Or blnLeftView = False Then Exit Sub
        If chkDayMemo.Checked Then
            DayMemoQuery()
        End If
        If chkMonthMemo.Checked Then
            MonthMemo조회()
        End If
    End Sub

    Private Sub GrdDay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While bln삭제중 is set, the selection stays when focus leaves, and otherwise it is cleared.
        If bln삭제중 Then
        Else
            CType(sender, DataGridView).ClearSelection()
        End If
    End Sub
    Private Sub GrdDay_CellMouseEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim intColIndex, intRowIndex As Integer
        Dim tgrid As DataGridView
        Dim reader As OleDbDataReader

        intColIndex = e.ColumnIndex
        intRowIndex = e.RowIndex

        tgrid = CType(sender, DataGridView)

        ToolTip1.Active = False

        Dim f_Count = tgrid.Rows.Count
        ' A grid holding only its header row, the column-header row (-1) and null cells all get an
        ' empty cell tooltip.
        If CDbl(f_Count.ToString) = 1 Then
            ToolTipCell.SetToolTip(tgrid, "")
        ElseIf intRowIndex = -1 Then

            ToolTipCell.SetToolTip(tgrid, "")
        ElseIf IsDBNull(tgrid(intColIndex, intRowIndex).Value) Then
            ToolTipCell.SetToolTip(tgrid, "")
            Exit Sub
        ElseIf intRowIndex = 0 Then
            ToolTip1.Active = True
            ToolTipCell.Active = False
        Else
            ToolTip1.Active = False
            ToolTipCell.Active = True

            ' For entries not marked "02", the tooltip is the cell's own text.
            If Mid(tgrid.Item(2, intRowIndex).Value, 1, 2) <> "02" Then
                ToolTipCell.SetToolTip(tgrid, tgrid(intColIndex, intRowIndex).Value)
            Else
                Dim Sid As String = Trim(tgrid.Item(0, intRowIndex).Value)
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                ' For "02" entries, the full text is read from T_Task and wrapped by SetWidth to a
                ' width of 630.
                reader = DB.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(Sid) & "'")
                If reader.Read Then
                    ToolTipCell.SetToolTip(tgrid, SetWidth(reader("f_일정내용"), tgrid.Font, 630, "주별화면"))
                End If
                reader.Close()

            End If

        End If
    End Sub

    Private Sub GrdDay_CellMouseLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

        ' Leaving a cell clears the cell tooltip and turns ToolTip1 off, so neither one remains
        ' over the next cell.
        ToolTipCell.SetToolTip(CType(sender, DataGridView), "")
        ToolTip1.Active = False

    End Sub


    Private Sub GrdDay_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intSelectedRowCount As Integer

        intSelectedRowCount = Me.SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If CDbl(SelectedGrid.Rows.Count.ToString) = 0 Then Exit Sub

        ' With no row selected, or with a selected first row not marked "02", a new entry is
        ' added. Only a selected "02" row is opened for editing.
        If intSelectedRowCount < 1 Then
            Add일정()
        Else
            If Microsoft.VisualBasic.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                Add일정()
            Else
                Edit일정()
            End If
        End If

    End Sub


End Class
