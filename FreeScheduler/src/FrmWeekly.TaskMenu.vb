' Provides the week view's right-click context menu and the task commands behind it: trash,
' completion toggle, add and edit. GrdDay_MouseUp prepares the menu before it opens. It sets check
' marks from the INI file and T_Option, enables item commands only for a task row, and fills up to
' five link entries from T_Link. Every handler works on the shared SelectedGrid and reads fixed
' columns: 0 is the task id, 1 the content, 2 a type code where "02" marks a task, 4 a "Y" flag,
' and 5 of row 0 the week date as yyyyMMdd. Each handler that writes calls Save_DateHourUpdate,
' Calender_build and FrmMain.Grd오늘알람조회 in that order, and the connection is opened on demand
' whenever Db_Open_Plag is False.
Imports System.Data.OleDb

Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only a right click does anything here. It refreshes check states and enabled items from
    ''' storage and from the current selection so the popup reflects them when it appears.
    ''' </summary>
    Private Sub GrdDay_MouseUp(sender As Object, e As MouseEventArgs)
        Try
            '오른쪽 버튼 클릭 > 메뉴 팝업
            If e.Button <> MouseButtons.Left Then
                If e.Button = MouseButtons.Right Then
                    ' Weekly_SatSum_Width is read with default "9". The values "1", "2" and "3"
                    ' check Mnu토일칸_숨김, Mnu토일칸1_2 and Mnu토일칸1_3. Any other value, including the
                    ' default when the key is absent, checks Mnu토일칸_동일. Every branch sets all four
                    ' items, so exactly one ends up checked.
                    If ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "1" Then
                        Mnu토일칸_숨김.Checked = True
                        Mnu토일칸1_2.Checked = False
                        Mnu토일칸1_3.Checked = False
                        Mnu토일칸_동일.Checked = False
                    ElseIf ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "2" Then
                        Mnu토일칸_숨김.Checked = False
                        Mnu토일칸1_2.Checked = True
                        Mnu토일칸1_3.Checked = False
                        Mnu토일칸_동일.Checked = False
                    ElseIf ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "3" Then
                        Mnu토일칸_숨김.Checked = False
                        Mnu토일칸1_2.Checked = False
                        Mnu토일칸1_3.Checked = True
                        Mnu토일칸_동일.Checked = False
                    Else
                        Mnu토일칸_숨김.Checked = False
                        Mnu토일칸1_2.Checked = False
                        Mnu토일칸1_3.Checked = False
                        Mnu토일칸_동일.Checked = True
                    End If

                    If Db_Open_Plag = False Then DbOpen()
                    ' Only the first T_Option row is used. Mnu내용한줄 is checked when its trimmed
                    ' value is "1"; if the table has no row, the check keeps its previous state.
                    Dim DbTOption As OleDbDataReader = db.ExecuteReader("Select f_주간일정내용한줄" _
                                                             & " from T_Option")
                    If DbTOption.Read = True Then
                        Mnu내용한줄.Checked = IIf(Trim(DbTOption("f_주간일정내용한줄")) = "1", True, False)
                    End If
                    DbTOption.Close()

                    ' mnuLeftHide shows the inverse of blnLeftView: it is checked when the left
                    ' pane is not shown.
                    If blnLeftView = True Then
                        mnuLeftHide.Checked = False
                    Else
                        mnuLeftHide.Checked = True
                    End If

                    ' The link command starts disabled and is re-enabled only when at least one
                    ' T_Link row is found below. Any early exit therefore leaves it off.
                    Me.Mnu링크연결.Enabled = False

                    Dim Selectcnt As Integer
                    ' If using SelectedGrid throws, for example because no grid has been assigned
                    ' yet, the grid that raised the click becomes SelectedGrid. If no exception
                    ' occurs, the previously selected grid is kept even when another grid was
                    ' clicked.
                    Try
                        Selectcnt = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                    Catch ex As Exception
                        SelectedGrid = CType(sender, DataGridView)
                        Selectcnt = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                    End Try

                    ' With nothing selected, all six item commands are disabled. The method exits
                    ' before the link slots are reset, so Mnu링크1 to Mnu링크5 keep the Text and
                    ' visibility from the previous popup.
                    If Selectcnt < 1 Then
                        Me.Mnu일정수정.Enabled = False
                        Me.Mnu일정복사.Enabled = False
                        Me.Mnu일정이동및복사.Enabled = False
                        Me.Mnu일정삭제.Enabled = False
                        Me.Mnu완료표시.Enabled = False
                        Me.Mnu글자굵게.Enabled = False
                        Exit Sub
                    End If

                    ' Only the first selected row is checked. If its column 2 does not start with
                    ' "02", the same six commands are disabled.
                    If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                        Me.Mnu일정수정.Enabled = False
                        Me.Mnu일정복사.Enabled = False
                        Me.Mnu일정이동및복사.Enabled = False
                        Me.Mnu일정삭제.Enabled = False
                        Me.Mnu완료표시.Enabled = False
                        Me.Mnu글자굵게.Enabled = False
                        Exit Sub
                    End If

                    Me.Mnu일정수정.Enabled = True
                    Me.Mnu일정복사.Enabled = True
                    Me.Mnu일정이동및복사.Enabled = True
                    Me.Mnu일정삭제.Enabled = True
                    Me.Mnu완료표시.Enabled = True
                    Me.Mnu글자굵게.Enabled = True

                    ' All five link slots are hidden first so that only the ones filled from this
                    ' task's links show.
                    Me.Mnu링크1.Visible = False
                    Me.Mnu링크2.Visible = False
                    Me.Mnu링크3.Visible = False
                    Me.Mnu링크4.Visible = False
                    Me.Mnu링크5.Visible = False

                    Dim int_row As Int16 = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    Dim int_cnt As Int16 = 0
                    Dim iMid2 As String = SelectedGrid.Rows(int_row).Cells(0).Value
                    Dim 링크string As String

                    ' Selects this task's links, where f_코드 matches the row's id compared as text
                    ' through str()/Str$, restricted to f_구분 '일정' and ordered by f_순서.
                    DbTOption = db.ExecuteReader("Select f_id, f_링크" _
                                                       & " from T_Link where str(f_코드) = '" _
                                                       & Str$(iMid2) & "' and  f_구분 = '일정' order by f_순서")
                    ' Rows fill slots 1 to 5 in f_순서 order; a sixth or later row is read but has
                    ' no slot. Each slot's Text is the part after the last backslash, while Tag
                    ' keeps the full trimmed path. For example, "C:\docs\plan.xlsx" shows
                    ' "plan.xlsx", and a value without a backslash is shown whole.
                    Do While DbTOption.Read
                        int_cnt = int_cnt + 1
                        If int_cnt = 1 Then
                            Dim 링크split() As String = Split(Trim(DbTOption("f_링크")), "\")
                            링크string = 링크split(UBound(링크split))
                            Me.Mnu링크1.Text = 링크string
                            Me.Mnu링크1.Tag = Trim(DbTOption("f_링크"))
                            Me.Mnu링크연결.Enabled = True
                            Me.Mnu링크1.Visible = True
                        ElseIf int_cnt = 2 Then
                            Dim 링크split() As String = Split(Trim(DbTOption("f_링크")), "\")
                            링크string = 링크split(UBound(링크split))
                            Me.Mnu링크2.Text = 링크string
                            Me.Mnu링크2.Tag = Trim(DbTOption("f_링크"))
                            Me.Mnu링크연결.Enabled = True
                            Me.Mnu링크2.Visible = True
                        ElseIf int_cnt = 3 Then
                            Dim 링크split() As String = Split(Trim(DbTOption("f_링크")), "\")
                            링크string = 링크split(UBound(링크split))
                            Me.Mnu링크3.Text = 링크string
                            Me.Mnu링크3.Tag = Trim(DbTOption("f_링크"))
                            Me.Mnu링크연결.Enabled = True
                            Me.Mnu링크3.Visible = True
                        ElseIf int_cnt = 4 Then
                            Dim 링크split() As String = Split(Trim(DbTOption("f_링크")), "\")
                            링크string = 링크split(UBound(링크split))
                            Me.Mnu링크4.Text = 링크string
                            Me.Mnu링크4.Tag = Trim(DbTOption("f_링크"))
                            Me.Mnu링크연결.Enabled = True
                            Me.Mnu링크4.Visible = True
                        ElseIf int_cnt = 5 Then
                            Dim 링크split() As String = Split(Trim(DbTOption("f_링크")), "\")
                            링크string = 링크split(UBound(링크split))
                            Me.Mnu링크5.Text = 링크string
                            Me.Mnu링크5.Tag = Trim(DbTOption("f_링크"))
                            Me.Mnu링크연결.Enabled = True
                            Me.Mnu링크5.Visible = True
                        End If
                    Loop
                    DbTOption.Close()
                End If
            End If
        Catch ex As Exception
            ' Any failure, including a database error, is reported in a message box titled with
            ' the form caption instead of propagating.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' The calendar is rebuilt only when both frmload_plag and DateChange_plag are set. The new
    ''' start date is stored in WeekCalen.Tag as yyyyMMdd before Calender_build runs.
    ''' </summary>
    Private Sub WeekCalen_DateChanged(sender As Object, e As DateRangeEventArgs) Handles WeekCalen.DateChanged

        If frmload_plag = True Then
            If DateChange_plag = True Then
                WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")
                Calender_build()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Trashing does not remove rows. It writes a yyyyMMddHHmmss timestamp into f_삭제여부. bln삭제중
    ''' stays True for the duration and is cleared in Finally.
    ''' </summary>
    Private Sub Mnu일정삭제_Click(sender As Object, e As EventArgs) Handles Mnu일정삭제.Click
        Try
            Dim iMid2 As String, int_row1 As Int32
            Dim sqlstring As String = "", Datestring As String
            Dim selectcnt As Integer
            Dim intline As Integer

            Dim gridrow As Integer = SelectedGrid.Rows.Count
            ' The Integer-to-string comparison converts back to a number, so an empty grid exits
            ' before bln삭제중 is set.
            If gridrow.ToString = 0 Then Exit Sub
            bln삭제중 = True

            selectcnt = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            int_row1 = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim int_rowtail As Int32 = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

            If Strings.Left(Trim(SelectedGrid.Item(2, int_row1).Value), 2) <> "02" Then Exit Sub

            ' GetNextRow starting from -1 walks the selected rows in index order. int_row
            ' therefore collects every selected row index, even when the selection is not
            ' contiguous; intline only counts selectcnt iterations.
            Dim int_row(1) As Integer
            ReDim int_row(selectcnt - 1)
            Dim IntCount1 As Int16 = 0, intRowAfter As Int16 = -1
            For intline = int_row1 To int_row1 + selectcnt - 1
                If IntCount1 = -1 Then Exit For
                intRowAfter = SelectedGrid.Rows.GetNextRow(intRowAfter, DataGridViewElementStates.Selected)
                int_row(IntCount1) = intRowAfter
                IntCount1 = IntCount1 + 1
            Next intline

            ' For a single selection, a "Y" in column 4 triggers a prompt describing the item as
            ' the last of a repeat series. Answering No leaves without any change.
            If selectcnt = 1 Then
                If Trim(SelectedGrid.Item(4, int_row1).Value) = "Y" Then
                    If MsgBox(Strings.Left(SelectedGrid.Item(1, int_row1).Value, 20) _
                         & "" & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf _
                         & "위의 일정을 휴지통에 버리겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") _
                         = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
                iMid2 = Trim((SelectedGrid.Item(0, int_row1).Value))

                If Db_Open_Plag = False Then DbOpen()
                Dim DbTask As OleDbDataReader = db.ExecuteReader("Select f_id, f_연결문자" _
                                                    & " from T_Task where str(f_id) = '" _
                                                    & Str$(iMid2) & "'")

                ' If no T_Task row matches the id, the method leaves without writing and without
                ' refreshing the view.
                If DbTask.Read Then
                    ' A non-blank f_연결문자 links the task to a series. In that case the choice of
                    ' what to trash is handed to frmdeletemove together with the first 20
                    ' characters of the content, the id and the date; afterwards the view is still
                    ' refreshed.
                    If Trim(DbTask("f_연결문자")) <> "" Then
                        Dim 연결문자 As String = Trim(DbTask("f_연결문자"))
                        DbTask.Close()
                        Dim 내용 As String = Strings.Left(SelectedGrid.Item(1, int_row1).Value, 20)
                        ' The date comes from column 5 of row 0, not from the selected row. Its
                        ' yyyyMMdd text is rearranged into yyyy-MM-dd so that CDate can parse it.
                        Dim 일정날짜 As String = Trim(SelectedGrid.Item(5, 0).Value)
                        Dim TaskDate As Date = CDate(Mid$(일정날짜, 1, 4) & "-" & Mid$(일정날짜, 5, 2) & "-" & Mid$(일정날짜, 7, 2))
                        frmdeletemove.ShowDialog(Me, 연결문자, "일정삭제", 내용, iMid2, TaskDate)
                    Else
                        DbTask.Close()
                        If MsgBox("선택한 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf _
                             & "휴지통에 버리겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") _
                             = MsgBoxResult.Yes Then
                            ' The timestamp is the date as yyyyMMdd followed by zero-padded hour,
                            ' minute and second, giving 14 digits.
                            Datestring = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                            sqlstring = "Update T_Task set f_삭제여부 = '" & Datestring & "'where str(f_id) = '" & Str$(iMid2) & "'"
                            db.ExecuteNonQuery(sqlstring)
                        Else
                            Exit Sub
                        End If
                    End If
                Else
                    DbTask.Close()
                    Exit Sub
                End If

            Else
                ' Several selected rows get one combined confirmation. A "Y" row in the batch
                ' stops processing, as explained below.
                If selectcnt > 1 Then
                    If MsgBox("다중삭제를 선택하셨습니다." & vbCrLf & _
                              "다중삭제는 반복된 이전 이후의 다른 일정은 함께 삭제할 수 없습니다." & vbCrLf & _
                              "반복된 이전 이후의 다른 일정을 휴지통에 버릴려면 일정 1건을 선택해 휴지통에 버려야 합니다." & vbCrLf & vbCrLf & _
                              "선택하신  " & selectcnt & "개의 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf & _
                              "휴지통에 버리겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.Yes Then
                        If Db_Open_Plag = False Then DbOpen()

                        ' A "Y" row stops the whole batch, but rows before it in the loop are
                        ' already trashed. This path saves the change time when earlier rows
                        ' were processed, then rebuilds the view.
                        For i As Integer = 0 To (selectcnt - 1)
                            iMid2 = Trim((SelectedGrid.Item(0, int_row(i)).Value))

                            If Trim(SelectedGrid.Item(4, int_row(i)).Value) = "Y" Then
                                MsgBox(Strings.Left(SelectedGrid.Item(1, int_row(i)).Value, 20) _
                                 & "" & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf _
                                       & "마지막 일정은 개별적으로 휴지통에 버리십시오. 삭제가 종료됩니다.")
                                If i > 0 Then Save_DateHourUpdate()
                                Calender_build()
                                FrmMain.Grd오늘알람조회()
                                Exit Sub
                            End If
                            ' The timestamp is rebuilt on each pass, so rows trashed in one batch
                            ' can carry different seconds.
                            Datestring = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                            sqlstring = "Update T_Task set f_삭제여부 = '" & Datestring & "'where str(f_id) = '" & Str$(iMid2) & "'"
                            db.ExecuteNonQuery(sqlstring)
                        Next i
                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' This refresh sequence runs after the single-item path and after a completed batch.
            Save_DateHourUpdate()
            Calender_build()
            FrmMain.Grd오늘알람조회()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' Runs on every exit from the Try, including Exit Sub and exceptions, so the flag
            ' never stays True.
            Me.bln삭제중 = False
        End Try
    End Sub

    ''' <summary>
    ''' Toggles completion for every selected row. An f_완료 of "0" means open, and marking done
    ''' stores today's date as yyyyMMdd.
    ''' </summary>
    Private Sub Mnu완료표시_Click(sender As Object, e As EventArgs) Handles Mnu완료표시.Click
        Try
            Dim iMid2 As String, gridrow As Integer = SelectedGrid.Rows.Count
            Dim sqlstring As String, int_val As String = "", selectcnt As Integer, intLine As Integer
            If gridrow.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            ' Nothing changes unless a row is selected and the first selected row's column 2
            ' starts with "02"; the other selected rows are not checked.
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub
            If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then Exit Sub

            selectcnt = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim int_row1 As Integer = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim int_rowtail As Integer = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)
            Dim int_row(1) As Integer
            ReDim int_row(selectcnt - 1)
            ' The same GetNextRow walk as in deletion builds the list of selected row indexes in
            ' order.
            Dim IntCount1 As Int16 = 0, intRowAfter As Int16 = -1
            For intLine = int_row1 To int_row1 + selectcnt - 1
                If IntCount1 = -1 Then Exit For
                intRowAfter = SelectedGrid.Rows.GetNextRow(intRowAfter, DataGridViewElementStates.Selected)
                int_row(IntCount1) = intRowAfter
                IntCount1 = IntCount1 + 1
            Next intLine

            If Db_Open_Plag = False Then DbOpen()

            For intLine = 0 To selectcnt - 1
                iMid2 = Trim(SelectedGrid.Item(0, int_row(intLine)).Value)

                ' A "Y" row needs its own confirmation. Answering No skips only that row, and the
                ' loop goes on with the rest, unlike deletion, which stops.
                If Trim(SelectedGrid.Item(4, int_row(intLine)).Value) = "Y" Then
                    If MsgBox(Strings.Left(SelectedGrid.Item(1, int_row(intLine)).Value, 20) _
                         & "" & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf _
                         & "위의 마지막 일정을 완료표시 및 해제 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "완료표시") _
                         = MsgBoxResult.Yes Then
                        Dim DbTask As OleDbDataReader = db.ExecuteReader("Select f_id, f_완료" _
                                                         & " from T_Task where str(f_id) = '" _
                                                         & Str$(iMid2) & "'")
                        If DbTask.Read Then
                            int_val = Trim(DbTask("f_완료"))
                        End If
                        DbTask.Close()
                        ' The toggle works on the trimmed stored value: "0" becomes today's
                        ' yyyyMMdd, and any other value, such as a stored date, becomes "0".
                        ' int_val is declared outside the loop and carries over between
                        ' iterations.
                        If int_val = "0" Then
                            sqlstring = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str$(iMid2) & "'"
                            db.ExecuteNonQuery(sqlstring)
                        Else
                            sqlstring = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str$(iMid2) & "'"
                            db.ExecuteNonQuery(sqlstring)
                        End If
                    End If
                Else
                    Dim DbTask As OleDbDataReader = db.ExecuteReader("Select f_id, f_완료" _
                                                     & " from T_Task where str(f_id) = '" _
                                                     & Str$(iMid2) & "'")
                    If DbTask.Read Then
                        int_val = Trim(DbTask("f_완료"))
                    End If
                    DbTask.Close()
                    ' This is the same toggle for rows without the "Y" flag, and it is applied
                    ' without a prompt.
                    If int_val = "0" Then
                        sqlstring = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str$(iMid2) & "'"
                        db.ExecuteNonQuery(sqlstring)
                    Else
                        sqlstring = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str$(iMid2) & "'"
                        db.ExecuteNonQuery(sqlstring)
                    End If
                End If
            Next intLine

            ' The refresh runs once after all selected rows are processed.
            Save_DateHourUpdate()
            Calender_build()
            FrmMain.Grd오늘알람조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu일정추가_Click(sender As Object, e As EventArgs) Handles Mnu일정추가.Click
        Add일정()
    End Sub
    ''' <summary>
    ''' The new task's default date is read from column 5 of row 0 of SelectedGrid, so this needs a
    ''' grid with at least one row. Otherwise the exception is shown as a message.
    ''' </summary>
    Private Sub Add일정()
        Try
            Dim 일정날짜 As String = Trim(SelectedGrid.Item(5, 0).Value)
            Dim TaskDate As Date = CDate(Mid$(일정날짜, 1, 4) & "-" & Mid$(일정날짜, 5, 2) & "-" & Mid$(일정날짜, 7, 2))
            frmTaskadd.ShowDialog(Me, "", "", "", TaskDate)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu일정수정_Click(sender As Object, e As EventArgs) Handles Mnu일정수정.Click
        Edit일정()
    End Sub
    ''' <summary>
    ''' Edits only the first selected row, and only when the grid has rows, something is selected
    ''' and that row's column 2 starts with "02".
    ''' </summary>
    Private Sub Edit일정()
        Try
            Dim int_row As Integer
            Dim iMid2 As String

            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub
            If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then Exit Sub
            int_row = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            iMid2 = Trim((SelectedGrid.Item(0, int_row).Value))
            Edit일정frmTaskAddShow(iMid2)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Public, so it can be called with any task id from outside the form. If T_Task has no row for
    ''' the id, it returns without opening a dialog.
    ''' </summary>
    Public Sub Edit일정frmTaskAddShow(iMid2 As String)
        Try
            If Db_Open_Plag = False Then DbOpen()
            Dim 연결문자 As String = "0"
            Dim DbTask As OleDbDataReader = db.ExecuteReader("Select f_연결문자" _
                                             & " from T_Task where str(f_id) = '" _
                                             & Str$(iMid2) & "'")
            If DbTask.Read Then
                ' A blank f_연결문자 is normalised to "0", meaning no series. A non-blank value is
                ' kept untrimmed.
                If Trim(DbTask("f_연결문자")) = "" Then
                    연결문자 = "0"
                Else
                    연결문자 = (DbTask("f_연결문자"))
                End If
                DbTask.Close()
            Else
                DbTask.Close()
                Exit Sub
            End If

            ' The dialog date is again taken from row 0, column 5, in yyyyMMdd form.
            Dim 일정날짜 As String = Trim(SelectedGrid.Item(5, 0).Value)
            Dim TaskDate As Date = CDate(Mid$(일정날짜, 1, 4) & "-" & Mid$(일정날짜, 5, 2) & "-" & Mid$(일정날짜, 7, 2))
            ' This is a string comparison, not a numeric one. "0" takes the plain-edit branch, and
            ' a value such as "12", which sorts after "0", asks about the series.
            If 연결문자 > "0" Then
                ' The button result is stored as a String and converted back with CInt. No opens
                ' mode "1" for this item only, Yes opens mode "2" for this item and the later
                ' repeats, and Cancel leaves.
                Dim smsg As String = MsgBox("반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf & _
                                             "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf & _
                                             "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", MsgBoxStyle.YesNoCancel)
                If CInt(smsg) = vbNo Then
                    frmTaskadd.ShowDialog(Me, 연결문자, "1", iMid2, TaskDate)
                ElseIf CInt(smsg) = vbYes Then
                    frmTaskadd.ShowDialog(Me, 연결문자, "2", iMid2, TaskDate)
                Else
                    Exit Sub
                End If
            Else
                ' A task that is not part of a series always opens in mode "0".
                frmTaskadd.ShowDialog(Me, 연결문자, "0", iMid2, TaskDate)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
End Class
