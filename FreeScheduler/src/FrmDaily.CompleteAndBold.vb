' Context-menu and form-event handlers for FrmDaily's three grids: Grd할일, Grd추진사항 and Grd특기사항.
' Each toggle handler follows the same steps. It collects the indices of the selected rows and
' opens the database if Db_Open_Plag is false. For each row it reads the current flag from T_Task
' or T_TodoTask, using the id in column 0, and writes the opposite value back. It then calls
' Save_DateHourUpdate once and reloads the affected grid. The CellMouseDown handler makes a
' right-click select only the clicked row, unless several rows are already selected, so these menu
' actions apply to the rows the user intends.
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System.Windows.Forms

Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles completion for each selected row of Grd할일. When f_완료 is "0", it is set to today's
    ''' date as eight-character yyyyMMdd text. Any other stored value is reset to "0". Rows marked
    ''' "Y" in column 11 are changed only after the user confirms.
    ''' </summary>
    Private Sub Mnu완료표시_Click(sender As Object, e As EventArgs) Handles Mnu완료표시.Click
        Try
            Dim I As Integer, str할일id As String
            Dim my상태 As String = ""
            Dim SelRowCount As Integer, strSql As String
            Dim SelCount As Short
            Dim row() As Integer

            Dim rs As OleDbDataReader
            Dim Count = Grd할일.Rows.Count
            ' Exits with a message only when the grid has no rows at all. A grid that has rows but
            ' no selection is handled by the next check instead.
            If Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            ' GetFirstRow returns -1 when no row is selected, and the handler then exits without
            ' any message.
            If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            SelRowCount = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim FirstRowIndex As Integer = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim LastRowIndex As Integer = Grd할일.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ReDim row(1)
            ' The array gets one slot per selected row and is filled by the loop below.
            ReDim row(SelRowCount - 1)

            SelCount = 0
            Dim z As Short = -1
            ' Walks the selection with GetNextRow. Starting z at -1 makes the first call return
            ' the first selected row, and the loop runs SelRowCount times. Example: if rows 2, 5
            ' and 7 are selected, SelRowCount is 3 and row becomes {2, 5, 7}, even though those
            ' rows are not next to each other.
            For I = FirstRowIndex To FirstRowIndex + SelRowCount - 1
                If SelCount = -1 Then Exit For
                z = Grd할일.Rows.GetNextRow(z, DataGridViewElementStates.Selected)
                row(SelCount) = z
                SelCount = SelCount + 1
            Next

            ' Opens the shared connection only when Db_Open_Plag shows it is not already open.
            If Not Db_Open_Plag Then DbOpen()
            For I = 0 To SelRowCount - 1

                ' Column 0 holds the task id that every query below uses as its key.
                str할일id = Trim(Grd할일.Item(0, row(I)).Value)
                ' For a "Y" row, the confirmation shows the first 20 characters of column 5. If
                ' the user answers No, that row is skipped and the loop moves on to the next one.
                If Trim(Grd할일.Item(11, row(I)).Value) = "Y" Then
                    If MsgBox(Strings.Left(Grd할일.Item(5, row(I)).Value, 20) + vbCrLf + vbCrLf +
                              "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf + vbCrLf +
                              "위의 마지막 일정을 완료표시 및 해제 하시겠습니까?", vbYesNo + vbQuestion, "완료표시") = vbYes Then

                        ' Str turns the id text into numeric text with a leading space for a
                        ' non-negative number, so "12" becomes " 12". That text is compared with
                        ' str(f_id) on the database side. The current value is read fresh from the
                        ' table, not taken from the grid.
                        rs = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(str할일id) & "'")
                        Try
                            ' The Finally closes the reader before the update runs on the same db
                            ' object, even if reading fails.
                            If rs.Read() Then my상태 = Trim(rs("f_완료"))
                        Finally
                            rs.Close()
                        End Try

                        ' "0" means not complete. Completion stores a date rather than a flag, so
                        ' undoing it means writing "0" back.
                        If my상태 = "0" Then
                            strSql = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "'" & " where str(f_id) = '" & Str(str할일id) & "'"
                            db.ExecuteNonQuery(strSql)
                        Else
                            strSql = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(str할일id) & "'"
                            db.ExecuteNonQuery(strSql)
                        End If
                    End If
                Else
                    ' Same read-then-toggle as above, for rows that need no confirmation.
                    rs = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(str할일id) & "'")
                    Try
                        If rs.Read() Then my상태 = Trim(rs("f_완료"))
                    Finally
                        rs.Close()
                    End Try

                    If my상태 = "0" Then
                        strSql = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "'" & " where str(f_id) = '" & Str(str할일id) & "'"
                        db.ExecuteNonQuery(strSql)
                    Else
                        strSql = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(str할일id) & "'"
                        db.ExecuteNonQuery(strSql)
                    End If
                End If
            Next
            ' Runs once after all rows are updated: saves through Save_DateHourUpdate, reloads
            ' Grd할일 so the change shows, and refreshes FrmMain through Grd오늘알람조회.
            Call Save_DateHourUpdate()
            Call Grd할일조회()
            FrmMain.Grd오늘알람조회()
        Catch ex As Exception
            ' An exception ends the whole loop with a message. Rows updated before the failure
            ' keep their new values.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles f_글자굵게 in T_Task for each selected row of Grd할일. "0" becomes "1", and any other
    ''' value, including "1", becomes "0". The row collection works the same way as in
    ''' Mnu완료표시_Click.
    ''' </summary>
    Private Sub Mnu글자굵게_Click(sender As Object, e As EventArgs) Handles Mnu글자굵게.Click
        Try
            Dim I As Integer, str할일id As String, strSql As String
            Dim my굵게 As String = ""
            Dim SelRowCount As Integer
            Dim SelCount As Short
            Dim row() As Integer

            Dim rs As OleDbDataReader
            Dim Count = Grd할일.Rows.Count
            If Count.ToString = 0 Then
                MsgBox("선택된 일정이 없습니다.")
                Exit Sub
            End If

            ' A grid that has rows but no selection exits silently.
            If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            SelRowCount = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim FirstRowIndex As Integer = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim LastRowIndex As Integer = Grd할일.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ReDim row(1)
            ReDim row(SelRowCount - 1)

            SelCount = 0
            Dim z As Short = -1
            ' Builds the list of selected row indices, in grid order, through GetNextRow.
            For I = FirstRowIndex To FirstRowIndex + SelRowCount - 1
                If SelCount = -1 Then Exit For
                z = Grd할일.Rows.GetNextRow(z, DataGridViewElementStates.Selected)
                row(SelCount) = z
                SelCount = SelCount + 1
            Next

            If Not Db_Open_Plag Then DbOpen()
            For I = 0 To SelRowCount - 1

                str할일id = Trim(Grd할일.Item(0, row(I)).Value)
                ' The id is matched with the same Str and str(f_id) text comparison used for
                ' completion.
                rs = db.ExecuteReader("Select f_id, f_글자굵게 from T_Task where str(f_id) = '" & Str(str할일id) & "'")
                If rs.Read() Then my굵게 = Trim(rs("f_글자굵게"))
                rs.Close()

                If my굵게 = "0" Then
                    strSql = "Update T_Task set f_글자굵게 = '1' where str(f_id) = '" & Str(str할일id) & "'"
                    db.ExecuteNonQuery(strSql)
                Else
                    strSql = "Update T_Task set f_글자굵게 = '0' where str(f_id) = '" & Str(str할일id) & "'"
                    db.ExecuteNonQuery(strSql)
                End If
            Next
            ' Only Grd할일 is reloaded here; FrmMain is not refreshed after a bold change.
            Call Save_DateHourUpdate()
            Call Grd할일조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub FrmDaily_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub

    ''' <summary>
    ''' Runs when the form is first displayed. It sets iM폼완전실행이후 to True and applies the column
    ''' setup for all three grids.
    ''' </summary>
    Private Sub FrmDaily_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        iM폼완전실행이후 = True

        Me.ResumeLayout()
        Call Grd할일칼럼넓이와보이기()
        Call Grd추진칼럼넓이와보이기()
        Call Grd특기칼럼넓이와보이기()

        ' Clears the selection each grid gets when it loads, so no row starts out highlighted.
        Grd특기사항.ClearSelection()
        Grd할일.ClearSelection()
        Grd추진사항.ClearSelection()

        Me.UpdateStyles()
        ' DoEvents processes pending paint messages so the form is drawn before SplashScreen1
        ' closes. Any exception from the close is ignored.
        Application.DoEvents()
        Try
            SplashScreen1.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves three grids, and the sender's Name decides which grid's selection is read
    ''' and changed.
    ''' </summary>
    Private Sub Grd할일_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd할일.CellMouseDown, Grd특기사항.CellMouseDown, Grd추진사항.CellMouseDown
        Dim count As Integer
        Try
            If CType(sender, DataGridView).Name = "Grd할일" Then
                count = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
            ElseIf CType(sender, DataGridView).Name = "Grd추진사항" Then
                count = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            ElseIf CType(sender, DataGridView).Name = "Grd특기사항" Then
                count = Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            End If
            ' When more than one row is selected, the click leaves the selection unchanged, so a
            ' context-menu action still applies to every selected row.
            If count > 1 Then Exit Sub

            ' RowIndex is -1 on the column header, so header clicks are ignored. A right-click on
            ' a data row makes that row the only selected row and gives the grid focus before the
            ' menu opens.
            If e.Button = System.Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then
                If CType(sender, DataGridView).Name = "Grd할일" Then
                    Grd할일.ClearSelection()
                    Grd할일.Rows(e.RowIndex).Selected = True
                    Grd할일.Select()
                ElseIf CType(sender, DataGridView).Name = "Grd특기사항" Then
                    Grd특기사항.ClearSelection()
                    Grd특기사항.Rows(e.RowIndex).Selected = True
                    Grd특기사항.Select()
                ElseIf CType(sender, DataGridView).Name = "Grd추진사항" Then
                    Grd추진사항.ClearSelection()
                    Grd추진사항.Rows(e.RowIndex).Selected = True
                    Grd추진사항.Select()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the five link items. The sender's Name picks which item's Tag supplies
    ''' the link text, which is trimmed and passed to Process_Start_Link. If no name matches, an
    ''' empty string is passed.
    ''' </summary>
    Private Sub Mnu추진링크1_Click(sender As Object, e As EventArgs) Handles Mnu추진링크1.Click, Mnu추진링크2.Click, Mnu추진링크3.Click, Mnu추진링크4.Click, Mnu추진링크5.Click
        Try
            Dim myLink As String = ""
            If CType(sender, ToolStripMenuItem).Name = "Mnu추진링크1" Then
                myLink = Mnu추진링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크2" Then
                myLink = Mnu추진링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크3" Then
                myLink = Mnu추진링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크4" Then
                myLink = Mnu추진링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크5" Then
                myLink = Mnu추진링크5.Tag
            End If
            Call Process_Start_Link(Trim(myLink))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the item's Checked state as "1" or "0" in f_일정내용한줄. The update has no Where clause,
    ''' so every row of T_Option gets the value. Grd할일 is then reloaded to apply it.
    ''' </summary>
    Private Sub Mnu일정내용한줄_Click(sender As Object, e As EventArgs) Handles Mnu일정내용한줄.Click
        Try
            Dim my상태 As String, strSql As String
            If Not Db_Open_Plag Then DbOpen()
            my상태 = IIf(Mnu일정내용한줄.Checked, "1", "0")
            strSql = "Update T_Option set f_일정내용한줄 = '" & my상태 & "'"
            db.ExecuteNonQuery(strSql)
            Call Save_DateHourUpdate()
            Call Grd할일조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the handler above, but for f_추진내용한줄, and it reloads Grd추진사항 instead.
    ''' </summary>
    Private Sub Mnu추진내용한줄_Click(sender As Object, e As EventArgs) Handles Mnu추진내용한줄.Click
        Try
            Dim my상태 As String, strSql As String
            If Not Db_Open_Plag Then DbOpen()
            my상태 = IIf(Mnu추진내용한줄.Checked, "1", "0")
            strSql = "Update T_Option set f_추진내용한줄 = '" & my상태 & "'"
            db.ExecuteNonQuery(strSql)
            Call Save_DateHourUpdate()
            Call Grd추진사항조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles completion in T_TodoTask for the selected rows of Grd추진사항. The decision depends on
    ''' f_상태, not on f_완료.
    ''' </summary>
    Private Sub Mnu추진완료표시_Click(sender As Object, e As EventArgs) Handles Mnu추진완료표시.Click
        Try
            Dim I As Integer, str할일id As String
            Dim my상태 As String = ""
            Dim SelRowCount As Integer, strSql As String
            Dim SelCount As Short
            Dim row() As Integer

            Dim rs As OleDbDataReader
            Dim Count = Grd추진사항.Rows.Count
            If Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            If Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            SelRowCount = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim FirstRowIndex As Integer = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim LastRowIndex As Integer = Grd추진사항.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ReDim row(1)
            ReDim row(SelRowCount - 1)

            SelCount = 0
            Dim z As Short = -1
            For I = FirstRowIndex To FirstRowIndex + SelRowCount - 1
                If SelCount = -1 Then Exit For
                z = Grd추진사항.Rows.GetNextRow(z, DataGridViewElementStates.Selected)
                row(SelCount) = z
                SelCount = SelCount + 1
            Next


            If Not Db_Open_Plag Then DbOpen()
            For I = 0 To SelRowCount - 1
                str할일id = Trim(Grd추진사항.Item(0, row(I)).Value)
                ' Reads f_상태 inside Try/Finally so the reader is closed before the update.
                rs = db.ExecuteReader("Select f_id, f_상태 from T_TodoTask where str(f_id) = '" & Str(str할일id) & "'")
                Try
                    If rs.Read() Then my상태 = Trim(rs("f_상태"))
                Finally
                    rs.Close()
                End Try

                ' Any status other than "100" counts as not complete. Completing sets f_상태 to
                ' "100", f_완료 to "1" and f_완료일시 to the current time.
                If Not my상태 = "100" Then
                    ' Builds a 14-character yyyyMMddHHmmss timestamp with every part zero-padded.
                    ' For example, 9:05:03 ends the string with "090503".
                    Dim my년월일시분초 As String = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") &
                                                Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                    strSql = "Update T_TodoTask set f_상태 = '100', f_완료 = '1', f_완료일시 = '" & my년월일시분초 & "'" & " where str(f_id) = '" & Str(str할일id) & "'"
                    db.ExecuteNonQuery(strSql)
                Else
                    ' Undoing completion resets status, flag and timestamp together, so the three
                    ' fields stay consistent with one another.
                    strSql = "Update T_TodoTask set f_상태 = '0', f_완료 = '0', f_완료일시 = '' where str(f_id) = '" & Str(str할일id) & "'"
                    db.ExecuteNonQuery(strSql)
                End If
            Next
            Call Save_DateHourUpdate()
            Call Grd추진사항조회()
            ' Completion changes also refresh FrmMain through Grd오늘알람조회, the same as for Grd할일.
            FrmMain.Grd오늘알람조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles f_글자굵게 in T_TodoTask for the selected rows of Grd추진사항. "0" becomes "1", and anything
    ''' else becomes "0".
    ''' </summary>
    Private Sub Mnu추진글자굵게_Click(sender As Object, e As EventArgs) Handles Mnu추진글자굵게.Click
        Try
            Dim I As Integer, str할일id As String, strSql As String
            Dim my굵게 As String = ""
            Dim SelRowCount As Integer
            Dim SelCount As Short
            Dim row() As Integer

            Dim rs As OleDbDataReader
            Dim Count = Grd추진사항.Rows.Count
            If Count.ToString = 0 Then
                MsgBox("선택된 추진사항이 없습니다.")
                Exit Sub
            End If

            If Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            SelRowCount = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim FirstRowIndex As Integer = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim LastRowIndex As Integer = Grd추진사항.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ReDim row(1)
            ReDim row(SelRowCount - 1)

            SelCount = 0
            Dim z As Short = -1
            For I = FirstRowIndex To FirstRowIndex + SelRowCount - 1
                If SelCount = -1 Then Exit For
                z = Grd추진사항.Rows.GetNextRow(z, DataGridViewElementStates.Selected)
                row(SelCount) = z
                SelCount = SelCount + 1
            Next

            If Not Db_Open_Plag Then DbOpen()
            For I = 0 To SelRowCount - 1

                str할일id = Trim(Grd추진사항.Item(0, row(I)).Value)
                ' Reads the current bold value for this id before deciding which value to write.
                rs = db.ExecuteReader("Select f_id, f_글자굵게 from T_TodoTask where str(f_id) = '" & Str(str할일id) & "'")
                If rs.Read() Then my굵게 = Trim(rs("f_글자굵게"))
                rs.Close()

                If my굵게 = "0" Then
                    strSql = "Update T_TodoTask set f_글자굵게 = '1' where str(f_id) = '" & Str(str할일id) & "'"
                    db.ExecuteNonQuery(strSql)
                Else
                    strSql = "Update T_TodoTask set f_글자굵게 = '0' where str(f_id) = '" & Str(str할일id) & "'"
                    db.ExecuteNonQuery(strSql)
                End If
            Next
            Call Save_DateHourUpdate()
            ' Reloads only Grd추진사항 so the new bold state shows.
            Call Grd추진사항조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
End Class
