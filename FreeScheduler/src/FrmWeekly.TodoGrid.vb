' Drives the to-do grid GrdTodo on the weekly form, its right-click menu items, and the picture
' boxes that toggle the filter check boxes. A right-button mouse-up reads T_Option and T_Link to
' set check marks, enable row actions and fill up to five link items. The row action handlers act
' on the grid's current selection: each collects the selected row indices first, looks up records
' by the id in column 0, writes to T_TodoTask, and only then calls Save_DateHourUpdate and
' GrdTodoQuery to reload the grid. The link items keep the full path in Tag at menu-open time, and
' the shared click handler reads it back from there.
Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    Private Sub GrdTodo_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GrdTodo.MouseUp

        ' Cleared on every mouse-up before any early exit, so it is reset whichever button was
        ' released.
        Grd추진헤더클릭 = False

        Try
            ' Only a right-button release goes on to prepare the menu. Left and every other button
            ' leave here.
            If e.Button = Windows.Forms.MouseButtons.Left Then Exit Sub
            If e.Button <> Windows.Forms.MouseButtons.Right Then
                Exit Sub
            End If

            If Db_Open_Plag = False Then DbOpen()
            Dim sqlReader As OleDb.OleDbDataReader

            ' Only the first T_Option record is read. Its two flags set the check marks, and
            ' f_완료추진숨김일 goes into the caption of Mnu완료숨김, so the menu shows the stored options
            ' each time it opens.
            sqlReader = db.ExecuteReader("Select f_추진내용한줄,f_완료추진숨김,f_완료추진숨김일 from T_Option")
            If sqlReader.Read() Then
                If Trim(sqlReader!f_추진내용한줄) = "1" Then Mnu추진내용한줄.Checked = True Else Mnu추진내용한줄.Checked = False
                If Trim(sqlReader!f_완료추진숨김) = "1" Then Mnu완료숨김.Checked = True Else Mnu완료숨김.Checked = False
                Mnu완료숨김.Text = "추진사항 완료시 숨김(완료 " & sqlReader!f_완료추진숨김일 & "일후 부터)"
            End If
            sqlReader.Close()

            ' The link item stays disabled unless column 2 of the selected row holds a value, as
            ' checked below.
            Mnu추진링크연결.Enabled = False

            ' With nothing selected, the row actions are disabled and the exit comes before the
            ' link items below are hidden or refilled.
            If GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected) < 1 Then
                Mnu추진수정.Enabled = False
                Mnu추진삭제.Enabled = False
                Mnu추진완료표시.Enabled = False
                Mnu추진글자굵게.Enabled = False
                Exit Sub
            Else
                Mnu추진수정.Enabled = True
                Mnu추진삭제.Enabled = True
                Mnu추진완료표시.Enabled = True
                Mnu추진글자굵게.Enabled = True
            End If

            ' All five link items are hidden first. Otherwise entries from a previously selected
            ' row would stay visible when the current row has fewer links.
            Mnu추진링크1.Visible = False
            Mnu추진링크2.Visible = False
            Mnu추진링크3.Visible = False
            Mnu추진링크4.Visible = False
            Mnu추진링크5.Visible = False
            Dim strLink As String
            ' Only the first selected row decides the links, even when several rows are selected.
            Dim shtX As Short = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If GrdTodo.Rows(shtX).Cells(2).Value <> "" Then
                Dim intIndex As Short = 0
                Mnu추진링크연결.Enabled = True
                If Db_Open_Plag = False Then DbOpen()
                Dim strCode As String = GrdTodo.Rows(shtX).Cells(0).Value
                ' Links are matched to the row's code from column 0 with f_구분 '추진', in f_순서 order.
                ' The n-th record fills Mnu추진링크n.
                sqlReader = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strCode) & "' and  f_구분 = '추진' order by f_순서")
                ' Records after the fifth are read but not shown. If column 2 is filled but no
                ' record matches, the link item is enabled with all five entries hidden.
                Do Until sqlReader.Read = False
                    intIndex = intIndex + 1
                    If intIndex = 1 Then
                        ' Text shows only the part after the last backslash, while Tag keeps the
                        ' full trimmed path for the click handler. For example,
                        ' 'C:\Docs\plan.xlsx' displays as 'plan.xlsx'. A value with no backslash
                        ' is shown whole.
                        Dim value As String() = Split(Trim(sqlReader!f_링크), "\")
                        strLink = value(UBound(value))
                        Mnu추진링크1.Text = strLink
                        Mnu추진링크1.Tag = Trim(sqlReader!f_링크)
                        Mnu추진링크1.Visible = True
                    ElseIf intIndex = 2 Then
                        Dim value As String() = Split(Trim(sqlReader!f_링크), "\")
                        strLink = value(UBound(value))
                        Mnu추진링크2.Text = strLink
                        Mnu추진링크2.Tag = Trim(sqlReader!f_링크)
                        Mnu추진링크2.Visible = True
                    ElseIf intIndex = 3 Then
                        Dim value As String() = Split(Trim(sqlReader!f_링크), "\")
                        strLink = value(UBound(value))
                        Mnu추진링크3.Text = strLink
                        Mnu추진링크3.Tag = Trim(sqlReader!f_링크)
                        Mnu추진링크3.Visible = True
                    ElseIf intIndex = 4 Then
                        Dim value As String() = Split(Trim(sqlReader!f_링크), "\")
                        strLink = value(UBound(value))
                        Mnu추진링크4.Text = strLink
                        Mnu추진링크4.Tag = Trim(sqlReader!f_링크)
                        Mnu추진링크4.Visible = True
                    ElseIf intIndex = 5 Then
                        Dim value As String() = Split(Trim(sqlReader!f_링크), "\")
                        strLink = value(UBound(value))
                        Mnu추진링크5.Text = strLink
                        Mnu추진링크5.Tag = Trim(sqlReader!f_링크)
                        Mnu추진링크5.Visible = True
                    End If
                Loop
                sqlReader.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub Mnu추진삭제_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진삭제.Click
        Try
            Dim shtX As String

            Dim intSelectedRowCount = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim intFirstRow = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim intLastRow = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ' Raised for the whole deletion and lowered in Finally, so it is cleared after a
            ' cancel, the zero-selection exit, or an error alike.
            bln삭제중 = True
            Dim intRow(1) As Int32
            ReDim intRow(intSelectedRowCount - 1)

            'Row를 배열에 저장
            Dim intCount As Int16 = 0
            Dim intArrCount As Int16 = 0
            Dim newintCount As Int16 = -1
            ' Walks the selection with GetNextRow starting from -1, once per selected row, so
            ' intRow holds the selected indices in ascending order even when the selection has
            ' gaps. For example, with rows 2, 5 and 7 selected there are three passes, yielding 2,
            ' then 5, then 7. With nothing selected, GetFirstRow gives -1, the range -1 to -2 is
            ' empty, and no pass runs.
            For intCount = intFirstRow To intFirstRow + intSelectedRowCount - 1
                If intArrCount = -1 Then Exit For
                newintCount = GrdTodo.Rows.GetNextRow(newintCount, DataGridViewElementStates.Selected)
                intRow(CInt(intArrCount)) = newintCount
                intArrCount = intArrCount + 1
            Next

            If intSelectedRowCount <= 0 Then Exit Sub
            ' The confirmation quotes the selected count. Only Yes writes anything.
            If MsgBox("선택하신 " & intSelectedRowCount & "개의 추진사항을 휴지통에 버리겠습니까?", vbYesNo + vbQuestion, "삭제") = MsgBoxResult.Yes Then
                If Db_Open_Plag = False Then DbOpen()
                Dim SqlString As String
                For intArrCount = 0 To intSelectedRowCount - 1
                    shtX = Trim(GrdTodo.Item(0, intRow(intArrCount)).Value)
                    ' The timestamp is built per row in yyyyMMddHHmmss form; for example, 14:05:09
                    ' ends in 140509. Rows in one batch can therefore differ if the clock passes a
                    ' second.
                    Dim strTime As String = Format(Now.Date, "yyyyMMdd") &
                        Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                    ' This is a soft delete. The record stays in T_TodoTask with f_삭제여부 set to the
                    ' timestamp, so queries that require f_삭제여부 = '0', like the print query below,
                    ' no longer return it.
                    SqlString = "Update T_Todotask set f_삭제여부 = '" & strTime & "'where str(f_id) = '" & Str(shtX) & "'"
                    db.ExecuteNonQuery(SqlString)
                Next
                ' The grid is reloaded only after every update, because the indices in intRow
                ' refer to the rows as they were before GrdTodoQuery runs.
                Call Save_DateHourUpdate()
                Call GrdTodoQuery()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            bln삭제중 = False
        End Try
    End Sub

    Private Sub Mnu추진완료표시_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진완료표시.Click

        Try
            Dim intArrCount As Int32
            Dim shtX As String
            Dim strStep As String = ""
            Dim sqlReader As OleDb.OleDbDataReader
            Dim sqlString As String
            Dim int전체건수 = GrdTodo.Rows.Count
            ' An empty grid stops here with a message. A filled grid with no selection passes, the
            ' loops below run zero times, and only the refresh calls run.
            If int전체건수.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.", vbOKOnly)
                Exit Sub
            End If

            Dim intSelectedRowCount = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim intFirstRow = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim intLastRow = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)

            Dim intRow(1) As Int32
            ReDim intRow(intSelectedRowCount - 1)

            'Row를 배열에 저장
            Dim intNewArrCount As Int16 = 0
            Dim newintCount As Int16 = -1
            For intArrCount = intFirstRow To intFirstRow + intSelectedRowCount - 1
                If intNewArrCount = -1 Then Exit For
                newintCount = GrdTodo.Rows.GetNextRow(newintCount, DataGridViewElementStates.Selected)

                intRow(CInt(intNewArrCount)) = newintCount
                intNewArrCount = intNewArrCount + 1
            Next

            If Db_Open_Plag = False Then DbOpen()

            For intArrCount = 0 To intSelectedRowCount - 1
                shtX = Trim(GrdTodo.Item(0, intRow(intArrCount)).Value)

                ' The current f_상태 is read from the database rather than the grid, so each row
                ' toggles from its stored state.
                sqlReader = db.ExecuteReader("Select f_id, f_상태 from T_TodoTask where str(f_id) = '" & Str(shtX) & "'")
                If sqlReader.Read() Then
                    strStep = Trim(sqlReader!f_상태)
                End If
                sqlReader.Close()

                ' Each row toggles on its own. Anything other than '100' becomes complete ('100',
                ' f_완료 '1', a timestamp), while '100' reverts to '0' with the completion time
                ' cleared. For example, a selection holding one finished row and one at '40' ends
                ' with the first reopened and the second finished.
                If strStep <> "100" Then
                    Dim str일시 As String = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

                    sqlString = "Update T_TodoTask set f_상태 = '100', f_완료 = '1', f_완료일시 = '" & str일시 & "' where str(f_id) = '" & Str(shtX) & "'"
                    Call db.ExecuteNonQuery(sqlString)
                Else
                    sqlString = "Update T_TodoTask set f_상태 = '0', f_완료 = '0', f_완료일시 = '' where str(f_id) = '" & Str(shtX) & "'"
                    Call db.ExecuteNonQuery(sqlString)
                End If

            Next

            Call Save_DateHourUpdate()
            Call GrdTodoQuery()
            ' Of the row actions here, only this one also calls FrmMain.Grd오늘알람조회.
            Call FrmMain.Grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub Mnu추진사항인쇄_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진사항인쇄.Click
        Try

            If GrdTodo.Rows.Count.ToString = 0 Then
                MsgBox("조회된 추진사항이 없습니다.", vbOKOnly)
                Exit Sub
            End If

            ' The report ignores the grid's selection and display options. It takes every
            ' T_TodoTask record whose f_삭제여부 is '0', ordered by f_추진내용, so soft-deleted records
            ' are left out.
            QUERY_STRING = "Select * from T_TodoTask where f_삭제여부 = '0' order by f_추진내용"
            ' DATATABLE_NAME is set before frmReport.Show, which receives QUERY_STRING as an
            ' argument but not the table name.
            DATATABLE_NAME = "T_TodoTask"

            Dim strReportTitle As String = "추진사항 자료"
            Dim strSubTitle As String = ""

            ' RptTodo.rdlc is the layout file passed for this report. The subtitle is left empty.
            frmReport.Show(Me, QUERY_STRING, strReportTitle, strSubTitle, "RptTodo.rdlc")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five link items, and the sender's Name picks which Tag to use. The
    ''' Tags were filled by GrdTodo_MouseUp, so they belong to the row selected when the menu was
    ''' last opened.
    ''' </summary>
    Private Sub Mnu추진링크1_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진링크1.Click, Mnu추진링크2.Click, Mnu추진링크3.Click, Mnu추진링크4.Click, Mnu추진링크5.Click
        Try
            Dim strLink As String = ""
            If CType(sender, ToolStripMenuItem).Name = "Mnu추진링크1" Then
                strLink = Mnu추진링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크2" Then
                strLink = Mnu추진링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크3" Then
                strLink = Mnu추진링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크4" Then
                strLink = Mnu추진링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크5" Then
                strLink = Mnu추진링크5.Tag
            End If
            ' If no name matches, strLink stays an empty string and that is what gets passed.
            Process_Start_Link(Trim(strLink))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu추진글자굵게_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진글자굵게.Click
        Try
            Dim intArrCount As Int32
            Dim shtX As String
            Dim strState As String = ""
            Dim sqlReader As OleDb.OleDbDataReader
            Dim sqlString As String
            Dim int전체건수 = GrdTodo.Rows.Count
            If int전체건수.ToString = 0 Then
                MsgBox("선택된 추진사항이 없습니다.", vbOKOnly)
                Exit Sub
            End If

            Dim intSelectedRowCount = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim intFirstRow = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim intLastRow = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)

            Dim intRow(1) As Int32
            ReDim intRow(intSelectedRowCount - 1)

            'Row를 배열에 저장
            Dim intNewArrCount As Int16 = 0
            Dim newintCount As Int16 = -1
            For intArrCount = intFirstRow To intFirstRow + intSelectedRowCount - 1
                If intNewArrCount = -1 Then Exit For
                newintCount = GrdTodo.Rows.GetNextRow(newintCount, DataGridViewElementStates.Selected)
                intRow(CInt(intNewArrCount)) = newintCount
                intNewArrCount = intNewArrCount + 1
            Next

            If Db_Open_Plag = False Then DbOpen()

            For intArrCount = 0 To intSelectedRowCount - 1
                shtX = Trim(GrdTodo.Item(0, intRow(intArrCount)).Value)

                ' The stored f_글자굵게 value decides the toggle for each row.
                sqlReader = db.ExecuteReader("Select f_id, f_글자굵게 from T_TodoTask where str(f_id) = '" & Str(shtX) & "'")
                If sqlReader.Read() Then
                    strState = Trim(sqlReader!f_글자굵게)
                End If
                sqlReader.Close()

                ' Only '0' switches to '1'. Any other stored value, including '1' or blank, is set
                ' to '0'.
                If strState = "0" Then
                    sqlString = "Update T_TodoTask set f_글자굵게 = '1' where str(f_id) = '" & Str(shtX) & "'"
                    Call db.ExecuteNonQuery(sqlString)
                Else
                    sqlString = "Update T_TodoTask set f_글자굵게 = '0' where str(f_id) = '" & Str(shtX) & "'"
                    Call db.ExecuteNonQuery(sqlString)
                End If

            Next
            Call Save_DateHourUpdate()
            Call GrdTodoQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub Mnu추진내용한줄_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진내용한줄.Click
        Try
            If Db_Open_Plag = False Then DbOpen()
            ' The current Checked state is saved as '1' or '0'. The update has no WHERE clause, so
            ' every T_Option record gets the value, and GrdTodo_MouseUp reads it back the next
            ' time the menu opens.
            Dim strTodo한줄 As String = IIf(Mnu추진내용한줄.Checked = True, "1", "0")
            Dim sqlString As String
            sqlString = "Update T_Option set f_추진내용한줄 = '" & strTodo한줄 & "'"
            db.ExecuteNonQuery(sqlString)
            Call Save_DateHourUpdate()
            Call GrdTodoQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub Mnu완료숨김_Click(sender As System.Object, e As System.EventArgs) Handles Mnu완료숨김.Click
        Try
            If Db_Open_Plag = False Then DbOpen()
            ' This is the same pattern as Mnu추진내용한줄_Click. Only the on/off flag is written, and
            ' the day count in f_완료추진숨김일 is left unchanged.
            Dim str완료숨김 As String = IIf(Mnu완료숨김.Checked = True, "1", "0")
            Dim sqlString As String
            sqlString = "Update T_Option set f_완료추진숨김 = '" & str완료숨김 & "'"
            db.ExecuteNonQuery(sqlString)
            Call Save_DateHourUpdate()
            Call GrdTodoQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub PicDayMemo_Click(sender As System.Object, e As System.EventArgs) Handles picDayMemo.Click
        ' Clicking the picture flips its check box. Setting Checked in code does not raise the
        ' check box's Click event, so the shared ChkDayMemo_Click handler is called directly, with
        ' the box as sender so it can tell which one changed.
        If chkDayMemo.Checked = True Then chkDayMemo.Checked = False Else chkDayMemo.Checked = True
        ChkDayMemo_Click(chkDayMemo, EventArgs.Empty)
    End Sub

    Private Sub PicMonthMemo_Click(sender As System.Object, e As System.EventArgs) Handles picMonthMemo.Click
        ' This follows the same flip-then-call pattern as PicDayMemo_Click, for chkMonthMemo.
        If chkMonthMemo.Checked = True Then chkMonthMemo.Checked = False Else chkMonthMemo.Checked = True
        ChkDayMemo_Click(chkMonthMemo, EventArgs.Empty)
    End Sub

    Private Sub PicTodo_Click(sender As System.Object, e As System.EventArgs) Handles picTodo.Click
        ' The same pattern applies to chkTodo, again routed through ChkDayMemo_Click.
        If chkTodo.Checked = True Then chkTodo.Checked = False Else chkTodo.Checked = True
        ChkDayMemo_Click(chkTodo, EventArgs.Empty)
    End Sub

    Private Sub PicCategoryiLjung_Click(sender As System.Object, e As System.EventArgs) Handles picCategoryiLjung.Click
        ' The same pattern applies to chkCategoryiLjung.
        If chkCategoryiLjung.Checked = True Then chkCategoryiLjung.Checked = False Else chkCategoryiLjung.Checked = True
        ChkDayMemo_Click(chkCategoryiLjung, EventArgs.Empty)
    End Sub

    Private Sub PinCategoryHoliday_Click(sender As System.Object, e As System.EventArgs) Handles pinCategoryHoliday.Click
        ' The same pattern applies to chkCategoriHoliday, triggered from pinCategoryHoliday.
        If chkCategoriHoliday.Checked = True Then chkCategoriHoliday.Checked = False Else chkCategoriHoliday.Checked = True
        ChkDayMemo_Click(chkCategoriHoliday, EventArgs.Empty)
    End Sub

End Class
