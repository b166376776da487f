' Drives the to-do grid GrdTodo on the monthly form: hover tooltips, double-click and context-menu
' actions, link launching and display options, plus picture-box shortcuts for the form's filter
' checkboxes. Column 0 of each grid row holds the record code, and every database action finds its
' T_TodoTask row by comparing str(f_id) with Str of that code. A right-button release reads
' T_Option and T_Link to set up the context menu, and the link items' Tag values are later read by
' the shared link Click handler. The multi-row actions (delete, 완료표시, 글자굵게) first gather the
' selected row indices, then update each record, then call Save_DateHourUpdate and GrdTodoQuery
' once to reload the grid. bln삭제중 is shared with the LostFocus handler so the selection survives
' while the delete confirmation box has focus.
Imports System.Data.OleDb
Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the hovered row's f_추진내용 as the grid tooltip, passing it through SetWidth with the
    ''' grid font, 630 and the form's screen name.
    ''' </summary>
    Private Sub GrdTodo_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdTodo.CellMouseEnter
        Dim intCol As Integer
        Dim intRow As Integer
        Dim objRecordset As OleDbDataReader
        Dim strQuery As String
        Dim strCode As String

        intCol = e.ColumnIndex
        intRow = e.RowIndex

        ' RowIndex is -1 on the column header row, so the tooltip is cleared before any
        ' Item(intCol, intRow) access.
        If intRow = -1 Then
            Me.ToolTipCell.SetToolTip(Me.GrdTodo, "")
            Exit Sub
        End If

        ' An empty (DBNull) hovered cell shows no tooltip, even when column 0 of that row still
        ' holds a code.
        If IsDBNull(GrdTodo.Item(intCol, intRow).Value) = True Then
            Me.ToolTipCell.SetToolTip(Me.GrdTodo, "")
            Exit Sub
        End If


        ToolTipCell.Active = True

        ' The code is always taken from column 0, whatever column the pointer is over.
        strCode = Trim(CStr(GrdTodo.Item(0, intRow).Value)) 'TODO 코드

        If Db_Open_Plag = False Then DbOpen()

        ' Both sides are compared as text; Str puts a leading space before a positive number, e.g.
        ' code "12" becomes " 12".
        objRecordset = db.ExecuteReader("Select f_추진내용 from T_TodoTask where str(f_id) = '" & Str(strCode) & "'")
        ' If no record matches, the tooltip keeps whatever text it already had.
        If objRecordset.Read = True Then
            Me.ToolTipCell.SetToolTip(Me.GrdTodo, SetWidth(objRecordset!f_추진내용, GrdTodo.Font, 630, "월별화면"))
        End If
        objRecordset.Close()
    End Sub

    ''' <summary>
    ''' Clearing on leave makes the next CellMouseEnter build the text fresh for the new cell.
    ''' </summary>
    Private Sub GrdTodo_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdTodo.CellMouseLeave
        Me.ToolTipCell.SetToolTip(Me.GrdTodo, "")
    End Sub

    ''' <summary>
    ''' With no row selected a double-click opens the add dialog; otherwise it edits the first
    ''' selected row.
    ''' </summary>
    Private Sub GrdTodo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdTodo.DoubleClick
        If Me.GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected) < 1 Then
            AddTodo()
        Else
            EditTodo()
        End If
    End Sub

    ''' <summary>
    ''' While a delete is running the selection must stay, because the delete loop reads rows by
    ''' their selected indices.
    ''' </summary>
    Private Sub GrdTodo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdTodo.LostFocus
        If bln삭제중 = False Then
            GrdTodo.ClearSelection()
        End If
    End Sub

    Private Sub Mnu추진추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진추가.Click
        AddTodo()
    End Sub

    ''' <summary>
    ''' Add mode passes False and an empty code, while EditTodo passes True and the row's code to
    ''' the same dialog.
    ''' </summary>
    Public Sub AddTodo()
        frmTodoadd.ShowDialog(Me, False, "")
    End Sub

    Private Sub Mnu추진수정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진수정.Click
        EditTodo()
    End Sub

    Public Sub EditTodo()
        Dim strCode As String

        ' The count is compared after conversion, so any grid with at least one row passes.
        If Me.GrdTodo.Rows.Count.ToString <> 0 Then
            ' GetFirstRow returns -1 when nothing is selected; with several rows selected only the
            ' first one is edited.
            If Me.GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected) <> -1 Then
                strCode = Trim(CStr(GrdTodo(0, Me.GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))


                frmTodoadd.ShowDialog(Me, True, strCode)
            End If
        End If
    End Sub

    Private Sub GrdTodo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdTodo.MouseDown

    End Sub

    ''' <summary>
    ''' Only the right button does anything here: it refreshes the context menu's check states,
    ''' enabled items and link entries before the menu appears.
    ''' </summary>
    Private Sub GrdTodo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdTodo.MouseUp
        Dim objRecordset As OleDbDataReader
        Dim r As Short
        Dim strFileName As String
        Dim strLinkFile() As String
        Dim strQuery As String
        Dim strCode As String

        ' This flag is reset on every mouse-button release, whichever button it was.
        Grd추진헤더클릭 = False

        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                If Db_Open_Plag = False Then DbOpen()
                ' Only the first T_Option row is read; its three fields set the two check marks
                ' and the day count in the hide-completed caption.
                objRecordset = db.ExecuteReader("Select f_추진내용한줄,f_완료추진숨김,f_완료추진숨김일 from T_Option")
                If objRecordset.Read = True Then
                    ' Only a trimmed value of "1" checks the item; any other value unchecks it.
                    Mnu추진내용한줄.Checked = IIf(Trim(objRecordset!f_추진내용한줄) = "1", True, False)
                    Mnu완료숨김.Checked = IIf(Trim(objRecordset!f_완료추진숨김) = "1", True, False)
                    Mnu완료숨김.Text = "추진사항 완료시 숨김(완료 " & objRecordset!f_완료추진숨김일 & "일후 부터)"
                End If
                objRecordset.Close()
                ' The link submenu starts disabled and is enabled further down only when the
                ' selected row has link text in column 2.
                Mnu추진링크연결.Enabled = False

                ' With nothing selected, the row actions are disabled and the link items are left
                ' as they were, since their parent item is already disabled.
                If Me.GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected) < 1 Then
                    Mnu추진수정.Enabled = False
                    Mnu추진삭제.Enabled = False
                    Mnu추진완료표시.Enabled = False
                    Mnu추진글자굵게.Enabled = False
                Else
                    Mnu추진수정.Enabled = True
                    Mnu추진삭제.Enabled = True
                    Mnu추진완료표시.Enabled = True
                    Mnu추진글자굵게.Enabled = True

                    ' All five link items are hidden before refilling, so links from a previously
                    ' selected row do not linger.
                    Mnu추진링크1.Visible = False
                    Mnu추진링크2.Visible = False
                    Mnu추진링크3.Visible = False
                    Mnu추진링크4.Visible = False
                    Mnu추진링크5.Visible = False
                    Dim index As Short = Me.GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                    If Me.GrdTodo.Rows(index).Cells(2).Value <> "" Then
                        r = 0
                        Mnu추진링크연결.Enabled = True

                        If Db_Open_Plag = False Then DbOpen()
                        strCode = CStr(GrdTodo.Rows(index).Cells(0).Value)
                        ' Links for this record with f_구분 '추진' are read in f_순서 order; the first
                        ' five fill items 1 to 5 in turn and any further rows are read but not
                        ' shown.
                        objRecordset = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strCode) & "' and  f_구분 = '추진' order by f_순서")
                        Do While objRecordset.Read = True
                            r = r + 1
                            If r = 1 Then
                                ' The caption is the text after the last backslash, e.g.
                                ' "C:\docs\plan.xls" shows "plan.xls"; a link with no backslash
                                ' shows in full, and the Tag keeps the full trimmed path.
                                strLinkFile = Split(Trim(objRecordset.Item("f_링크")), "\")
                                strFileName = strLinkFile(UBound(strLinkFile))
                                Mnu추진링크1.Text = strFileName
                                Mnu추진링크1.Tag = Trim(objRecordset.Item("f_링크"))
                                Mnu추진링크1.Visible = True
                            ElseIf r = 2 Then
                                strLinkFile = Split(Trim(objRecordset.Item("f_링크")), "\")
                                strFileName = strLinkFile(UBound(strLinkFile))
                                Mnu추진링크2.Text = strFileName
                                Mnu추진링크2.Tag = Trim(objRecordset.Item("f_링크"))
                                Mnu추진링크2.Visible = True
                            ElseIf r = 3 Then
                                strLinkFile = Split(Trim(objRecordset.Item("f_링크")), "\")
                                strFileName = strLinkFile(UBound(strLinkFile))
                                Mnu추진링크3.Text = strFileName
                                Mnu추진링크3.Tag = Trim(objRecordset.Item("f_링크"))
                                Mnu추진링크3.Visible = True
                            ElseIf r = 4 Then
                                strLinkFile = Split(Trim(objRecordset.Item("f_링크")), "\")
                                strFileName = strLinkFile(UBound(strLinkFile))
                                Mnu추진링크4.Text = strFileName
                                Mnu추진링크4.Tag = Trim(objRecordset.Item("f_링크"))
                                Mnu추진링크4.Visible = True
                            ElseIf r = 5 Then
                                strLinkFile = Split(Trim(objRecordset.Item("f_링크")), "\")
                                strFileName = strLinkFile(UBound(strLinkFile))
                                Mnu추진링크5.Text = strFileName
                                Mnu추진링크5.Tag = Trim(objRecordset.Item("f_링크"))
                                Mnu추진링크5.Visible = True
                            End If
                        Loop
                        objRecordset.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure while building the menu is reported in a message box titled with the
            ' form's caption.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected records to the trash by writing a timestamp into f_삭제여부 instead of
    ''' removing the rows.
    ''' </summary>
    Private Sub Mnu추진삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진삭제.Click
        Dim strQuery As String
        Dim i As Integer
        Dim strCode As String
        Dim strFromDate As String
        Dim strToDate As String

        Try

            i = Me.GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim MySelectedRowIndex As Integer = Me.GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim SelectedRowcount = Me.GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ' Set before the confirmation box opens, so the focus loss it causes does not clear
            ' the selection.
            bln삭제중 = True
            Dim RowsArray(1) As Integer
            ' The array is sized to the selected count; with none selected i is 0, sc falls below
            ' bc and the collecting loop does not run.
            ReDim RowsArray(i - 1)
            Dim intCount As Short
            intCount = 0
            Dim cnt As Short = -1
            Dim bc As Short
            Dim sc As Short
            bc = MySelectedRowIndex

            sc = MySelectedRowIndex + i - 1
            ' The loop runs once per selected row, and bc and sc only count the passes. cnt starts
            ' at -1 so GetNextRow yields the first selected index and then each following one,
            ' e.g. rows 1, 4 and 5 selected give RowsArray = {1, 4, 5}.
            For bc = bc To sc
                If intCount = -1 Then
                    Exit For
                Else
                    cnt = GrdTodo.Rows.GetNextRow(cnt, DataGridViewElementStates.Selected)
                    RowsArray(intCount) = cnt
                    intCount = intCount + 1
                End If
            Next
            If i > 0 Then
                ' Only Yes continues; No leaves the records and the grid untouched.
                Select Case MsgBox("선택하신 " & i & "개의 추진사항을 휴지통에 버리겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    Case MsgBoxResult.Yes
                        If Db_Open_Plag = False Then DbOpen()
                        bc = 0
                        For bc = 0 To i - 1
                            strCode = Trim(CStr(Me.GrdTodo(0, RowsArray(bc)).Value))
                            ' The stamp is the date as yyyyMMdd followed by two-digit hour, minute
                            ' and second, e.g. 14:05:09 ends in "140509".
                            strToDate = Format$(Now.Date, "yyyyMMdd") & Format$(Now.Hour, "00") & Format$(Now.Minute, "00") & Format$(Now.Second, "00")
                            ' Any stamp other than '0' keeps the record out of the print query,
                            ' which selects only f_삭제여부 = '0'.
                            strQuery = "Update T_Todotask set f_삭제여부 = '" & strToDate & "'" & "where str(f_id) = '" & Str(strCode) & "'"
                            db.ExecuteNonQuery(strQuery)
                        Next
                        ' The save and the grid reload run once after all updates, not once per
                        ' row.
                        Save_DateHourUpdate()
                        GrdTodoQuery()
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        Finally
            ' Runs on success, on No and after an error, so LostFocus always goes back to clearing
            ' the selection.
            bln삭제중 = False
        End Try
    End Sub

    ''' <summary>
    ''' Toggles completion for every selected record: a state of "100" is set back to "0" with an
    ''' empty completion time, and any other state becomes "100" with the current time.
    ''' </summary>
    Private Sub Mnu추진완료표시_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진완료표시.Click
        Dim strTodo As String = ""
        Dim objRecordset As OleDbDataReader
        Dim strCode As String
        Dim strDelQuery As String

        Dim strNowDateHour As String
        Dim intCount As Integer
        Dim CellsCount As Integer
        Dim intRow As Integer
        Dim MySelectedRowIndex As Integer
        Dim RowsArray(1) As Integer
        Dim cnt As Short
        Dim intCnt As Short

        Try
            CellsCount = Me.GrdTodo.Rows.Count
            ' An empty grid stops here; rows present but none selected give an empty array, so no
            ' record changes, yet the save, the reload and the main form's alarm refresh still
            ' run.
            If CellsCount.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            intRow = Me.GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
            MySelectedRowIndex = Me.GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim SelectedRowcount = Me.GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ReDim RowsArray(intRow - 1)
            cnt = 0
            intCnt = -1
            Dim bc As Integer
            Dim sc As Integer
            bc = MySelectedRowIndex


            sc = MySelectedRowIndex + intRow - 1

            ' Same index collection as in the delete handler: RowsArray ends up holding the
            ' selected row indices in grid order.
            For bc = bc To sc
                If cnt = -1 Then
                    Exit For
                Else
                    intCnt = GrdTodo.Rows.GetNextRow(intCnt, DataGridViewElementStates.Selected)
                    RowsArray(cnt) = intCnt
                    cnt = cnt + 1
                End If
            Next

            If Db_Open_Plag = False Then DbOpen()

            For intCount = 0 To intRow - 1
                strCode = Trim(CStr(GrdTodo.Item(0, RowsArray(intCount)).Value))
                ' The current state is read from the database, not from the grid, before deciding
                ' which way to toggle.
                objRecordset = db.ExecuteReader("Select f_id, f_상태 from T_TodoTask where str(f_id) = '" & Str(strCode) & "'")
                If objRecordset.Read = True Then
                    strTodo = Trim(objRecordset!f_상태)
                End If
                objRecordset.Close()

                ' Any state other than "100", e.g. "0" or "50", marks the record complete.
                If strTodo <> "100" Then
                    ' Same 14-digit stamp as in the delete handler, built here from year, month
                    ' and day fields.
                    strNowDateHour = Format$(Now.Year, "0000") & Format$(Now.Month, "00") & Format$(Now.Day, "00") & Format$(Now.Hour, "00") & Format$(Now.Minute, "00") & Format$(Now.Second, "00")

                    strDelQuery = "Update T_TodoTask set f_상태 = '100', " & _
                     "f_완료 = '1', " & _
                    "f_완료일시 = '" & strNowDateHour & "'" & " where str(f_id) = '" & Str(strCode) & "'"
                    db.ExecuteNonQuery(strDelQuery)
                Else
                    strDelQuery = "Update T_TodoTask set f_상태 = '0', " & _
                     "f_완료 = '0', " & _
                    "f_완료일시 = ''" & " where str(f_id) = '" & Str(strCode) & "'"
                    db.ExecuteNonQuery(strDelQuery)

                End If
            Next

            Save_DateHourUpdate()
            GrdTodoQuery()

            ' Refreshes the main form's alarm grid as well, after this form's grid reload.
            FrmMain.Grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Opens the RptTodo.rdlc report through frmReport, which receives the query, a title and an
    ''' empty memo.
    ''' </summary>
    Private Sub Mnu추진사항인쇄_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진사항인쇄.Click
        Dim strQUERY_STRING As String
        Dim strReportTitle As String
        Dim strReportMemo As String

        Try
            If Me.GrdTodo.Rows.Count.ToString = 0 Then
                MsgBox("조회된 추진사항이 없습니다.")
                Exit Sub
            End If

            ' The report covers every record not moved to the trash, ordered by f_추진내용, not only
            ' the rows now shown in the grid; QUERY_STRING and DATATABLE_NAME are set as
            ' form-level values rather than locals.
            QUERY_STRING = "Select * from T_TodoTask where f_삭제여부 = '0' order by f_추진내용"
            DATATABLE_NAME = "T_TodoTask"

            strReportTitle = "추진사항 자료"
            strReportMemo = ""
            frmReport.Show(Me, QUERY_STRING, strReportTitle, strReportMemo, "RptTodo.rdlc")
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves all five link items; the sender's Name picks which Tag to read, and a
    ''' name matching none of them leaves an empty path.
    ''' </summary>
    Private Sub Mnu추진링크1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진링크1.Click, Mnu추진링크2.Click, Mnu추진링크3.Click, Mnu추진링크4.Click, Mnu추진링크5.Click
        Dim strLinkFile As String

        Try
            strLinkFile = ""

            If CType(sender, ToolStripMenuItem).Name = "Mnu추진링크1" Then
                strLinkFile = Mnu추진링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크2" Then
                strLinkFile = Mnu추진링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크3" Then
                strLinkFile = Mnu추진링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크4" Then
                strLinkFile = Mnu추진링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크5" Then
                strLinkFile = Mnu추진링크5.Tag
            End If

            ' The trimmed full path saved in the Tag during the right-click setup is passed on to
            ' Process_Start_Link.
            Process_Start_Link((Trim(strLinkFile)))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Toggles bold text for each selected record, using the same index collection as the
    ''' completion handler.
    ''' </summary>
    Private Sub Mnu추진글자굵게_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진글자굵게.Click
        Dim strTodo As String = ""
        Dim objRecordset As OleDbDataReader
        Dim strCode As String
        Dim strDelQuery As String

        Dim intCount As Integer
        Dim CellsCount As Integer
        Dim intRow As Integer
        Dim MySelectedRowIndex As Integer
        Dim RowsArray(1) As Integer
        Dim cnt As Short
        Dim intCnt As Short

        Try
            CellsCount = Me.GrdTodo.Rows.Count
            If CellsCount.ToString = 0 Then
                MsgBox("선택된 추진사항이 없습니다.")
                Exit Sub
            End If

            intRow = Me.GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
            MySelectedRowIndex = Me.GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim SelectedRowcount = Me.GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ReDim RowsArray(intRow - 1)
            cnt = 0
            intCnt = -1
            Dim bc As Integer
            Dim sc As Integer
            bc = MySelectedRowIndex


            sc = MySelectedRowIndex + intRow - 1

            For bc = bc To sc
                If cnt = -1 Then
                    Exit For
                Else
                    intCnt = GrdTodo.Rows.GetNextRow(intCnt, DataGridViewElementStates.Selected)
                    RowsArray(cnt) = intCnt
                    cnt = cnt + 1
                End If
            Next

            If Db_Open_Plag = False Then DbOpen()

            For intCount = 0 To intRow - 1
                strCode = Trim(CStr(GrdTodo.Item(0, RowsArray(intCount)).Value))
                objRecordset = db.ExecuteReader("Select f_id, f_글자굵게 from T_TodoTask where str(f_id) = '" & Str(strCode) & "'")
                If objRecordset.Read = True Then
                    strTodo = Trim(objRecordset!f_글자굵게)
                End If
                objRecordset.Close()

                ' Only a stored "0" turns bold on; any other value, including an empty one, is
                ' written back as "0".
                If strTodo = "0" Then
                    strDelQuery = "Update T_TodoTask set f_글자굵게 = '1' where str(f_id) = '" & Str(strCode) & "'"
                    db.ExecuteNonQuery(strDelQuery)
                Else
                    strDelQuery = "Update T_TodoTask set f_글자굵게 = '0' where str(f_id) = '" & Str(strCode) & "'"
                    db.ExecuteNonQuery(strDelQuery)
                End If
            Next

            Save_DateHourUpdate()
            GrdTodoQuery()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Saves the item's check state as "1" or "0"; the Update has no Where clause, so it applies to
    ''' every T_Option row, and the value is read back on the next right-click.
    ''' </summary>
    Private Sub Mnu추진내용한줄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진내용한줄.Click
        Dim strQUERY_STRING As String
        Dim strView As String
        Try
            If Db_Open_Plag = False Then DbOpen()
            strView = IIf(Mnu추진내용한줄.Checked = True, "1", "0")

            strQUERY_STRING = "Update T_Option set f_추진내용한줄 = '" & strView & "'"
            db.ExecuteNonQuery(strQUERY_STRING)
            Save_DateHourUpdate()
            GrdTodoQuery()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the one-line option, stored in f_완료추진숨김, followed by a grid reload.
    ''' </summary>
    Private Sub Mnu완료숨김_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu완료숨김.Click
        Dim strQUERY_STRING As String
        Dim strView As String
        Try
            If Db_Open_Plag = False Then DbOpen()

            strView = IIf(Mnu완료숨김.Checked = True, "1", "0")

            strQUERY_STRING = "Update T_Option set f_완료추진숨김 = '" & strView & "'"
            db.ExecuteNonQuery(strQUERY_STRING)
            Save_DateHourUpdate()
            GrdTodoQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the picture flips its checkbox and then calls ChkDayMemo_Click directly; setting
    ''' Checked from code does not raise the checkbox's Click event.
    ''' </summary>
    Private Sub PicDayMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDayMemo.Click
        If Me.chkDayMemo.Checked = True Then
            chkDayMemo.Checked = False
        Else
            chkDayMemo.Checked = True
        End If
        ChkDayMemo_Click(Me.chkDayMemo, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Passes chkMonthMemo as the sender so the shared ChkDayMemo_Click handler can tell which box
    ''' changed.
    ''' </summary>
    Private Sub PicMonthMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMonthMemo.Click
        If Me.chkMonthMemo.Checked = True Then
            chkMonthMemo.Checked = False
        Else
            chkMonthMemo.Checked = True
        End If
        ChkDayMemo_Click(Me.chkMonthMemo, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same flip-and-call pattern, with chkTodo as the sender.
    ''' </summary>
    Private Sub PicTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTodo.Click
        If Me.chkTodo.Checked = True Then
            chkTodo.Checked = False
        Else
            chkTodo.Checked = True
        End If
        ChkDayMemo_Click(Me.chkTodo, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same flip-and-call pattern, with chkCategoryiLjung as the sender.
    ''' </summary>
    Private Sub PicCategoryiLjung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCategoryiLjung.Click
        If Me.chkCategoryiLjung.Checked = True Then
            chkCategoryiLjung.Checked = False
        Else
            chkCategoryiLjung.Checked = True
        End If
        ChkDayMemo_Click(Me.chkCategoryiLjung, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same flip-and-call pattern, with chkCategoriHoliday as the sender.
    ''' </summary>
    Private Sub PinCategoryHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pinCategoryHoliday.Click
        If Me.chkCategoriHoliday.Checked = True Then
            chkCategoriHoliday.Checked = False
        Else
            chkCategoriHoliday.Checked = True
        End If
        ChkDayMemo_Click(Me.chkCategoriHoliday, EventArgs.Empty)
    End Sub


End Class
