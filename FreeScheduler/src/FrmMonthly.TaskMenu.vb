' Handles the monthly view's day grids and their context menu. Double-click and right-click decide
' from the first selected row whether a task can be edited, and the menu commands add, edit,
' soft-delete, or toggle completion of tasks in T_Task. Every handler works on SelectedGrid. Only
' rows whose third cell starts with "02" are treated as editable tasks; other rows are only
' displayed. Data changes go through the shared db object, which is opened on demand when
' Db_Open_Plag is False. Delete and completion end with Save_DateHourUpdate, a Calender_build of
' the DtpMdate date and a refresh of FrmMain's alarm grid, while DayClick_plag and str다른달날짜선택
' decide when date changes rebuild the calendar.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

#Region "Grd이벤트"
    ''' <summary>
    ''' Double-click adds a task when nothing is selected or the selected row is not a "02" task
    ''' row, and edits the task when it is one. An empty grid does nothing.
    ''' </summary>
    Private Sub GrdDay_DoubleClick(sender As Object, e As EventArgs)
        Dim rowcount0 As Integer '선택된 로우수
        Dim GrdDayRowcount As Integer '그리드에 로우

        rowcount0 = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

        GrdDayRowcount = SelectedGrid.Rows.Count.ToString
        If GrdDayRowcount <> 0 Then

            If rowcount0 < 1 Then
                Add일정() '일정추가 프로세스 실행
            Else
                ' Only the first selected row decides, even when several rows are selected. Its
                ' cell at index 2 is trimmed and its first two characters are compared.
                If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) = "02" Then
                    Edit일정() '일정수정 프로세스 실행
                Else
                    Add일정() '일정추가 프로세스 실행
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Right-click sets the context menu state: view options come from the ini file and T_Option,
    ''' then the task commands and link entries are set to match the current selection.
    ''' </summary>
    Private Sub GrdDay_MouseUp(sender As Object, e As MouseEventArgs)
        Try
            ' The first test is implied by the second, so only the right button passes.
            If _
                e.Button <> MouseButtons.Left AndAlso e.Button = MouseButtons.Right Then

                ' Month_SatSum_Width values "1", "2" and "3" check the matching weekend-width
                ' item. Any other value, such as the "9" given as ReadIni's default argument,
                ' checks the equal-width item, so exactly one of the four items ends up checked.
                If ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "1" Then
                    Mnu토일칸_숨김.Checked = True
                    Mnu토일칸1_2.Checked = False
                    Mnu토일칸1_3.Checked = False
                    Mnu토일칸_동일.Checked = False
                ElseIf ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "2" Then
                    Mnu토일칸_숨김.Checked = False
                    Mnu토일칸1_2.Checked = True
                    Mnu토일칸1_3.Checked = False
                    Mnu토일칸_동일.Checked = False
                ElseIf ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "3" Then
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
                ' The one-line-content option comes from the first T_Option row. If the table has
                ' no rows, the menu item keeps its current check state.
                Dim DB_reader0 As OleDbDataReader = db.ExecuteReader("Select f_월간일정내용한줄 from T_Option")
                If DB_reader0.Read Then
                    Mnu내용한줄.Checked = IIf(Trim(DB_reader0("f_월간일정내용한줄")) = "1", True, False)
                End If
                DB_reader0.Close()

                ' mnuLeftHide is checked as the inverse of blnLeftView.
                If blnLeftView = True Then
                    mnuLeftHide.Checked = False
                Else
                    mnuLeftHide.Checked = True
                End If

                ' The link submenu starts disabled and is enabled only if at least one link row is
                ' found below.
                Mnu링크연결.Enabled = False
                Dim rowcount0 As Integer '선택된 로우수
                ' If SelectedGrid cannot be queried, the grid that raised the event becomes
                ' SelectedGrid and the count is retried. A second failure reaches the outer
                ' handler's message box.
                Try
                    rowcount0 = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                Catch ex As Exception
                    SelectedGrid = sender
                    rowcount0 = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                End Try

                ' With no selection, or with a non-"02" first row, all task commands are disabled.
                ' Exit Sub here also skips the other-month calendar rebuild at the end of the
                ' handler.
                If rowcount0 < 1 Then

                    Mnu일정수정.Enabled = False
                    Mnu일정복사.Enabled = False
                    Mnu일정이동및복사.Enabled = False
                    Mnu일정삭제.Enabled = False
                    Mnu완료표시.Enabled = False
                    Mnu글자굵게.Enabled = False
                    Exit Sub

                Else
                    If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                        Mnu일정수정.Enabled = False
                        Mnu일정복사.Enabled = False
                        Mnu일정이동및복사.Enabled = False
                        Mnu일정삭제.Enabled = False
                        Mnu완료표시.Enabled = False
                        Mnu글자굵게.Enabled = False
                        Exit Sub
                    Else
                        Mnu일정수정.Enabled = True
                        Mnu일정복사.Enabled = True
                        Mnu일정이동및복사.Enabled = True
                        Mnu일정삭제.Enabled = True
                        Mnu완료표시.Enabled = True
                        Mnu글자굵게.Enabled = True

                        ' All five link slots are hidden first so that links from a previously
                        ' selected task do not remain visible.
                        Mnu링크1.Visible = False
                        Mnu링크2.Visible = False
                        Mnu링크3.Visible = False
                        Mnu링크4.Visible = False
                        Mnu링크5.Visible = False
                        Dim Grdrow As Short = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                        Dim i As Short = 0
                        ' Cell 0 holds the task code used to look up its links.
                        Dim str코드 As String = SelectedGrid.Rows.Item(Grdrow).Cells(0).Value
                        Dim strLink() As String
                        Dim strtext As String
                        Dim DB_reader As OleDbDataReader

                        ' Both sides of the comparison pass through Str, so f_코드 and the grid code
                        ' are compared as identically formatted text. Only links of type 일정 are
                        ' read, in f_순서 order.
                        DB_reader = db.ExecuteReader("Select f_id, f_링크 from T_Link where str(f_코드) = '" & Str(str코드) & _
                                                     "' and  f_구분 = '일정' order by f_순서")
                        ' Only the first five link rows fill menu slots; any further rows are read
                        ' and ignored. Each item shows the last backslash-separated part of the
                        ' path, e.g. "C:\docs\plan.xlsx" shows "plan.xlsx", while Tag keeps the
                        ' full trimmed path.
                        Do While DB_reader.Read()
                            i = i + 1
                            If i = 1 Then
                                strLink = Split(Trim(DB_reader("f_링크")), "\")
                                strtext = strLink(UBound(strLink))
                                Mnu링크1.Text = strtext
                                Mnu링크1.Tag = Trim(DB_reader("f_링크"))
                                Mnu링크연결.Enabled = True
                                Mnu링크1.Visible = True
                            ElseIf i = 2 Then
                                strLink = Split(Trim(DB_reader("f_링크")), "\")
                                strtext = strLink(UBound(strLink))
                                Mnu링크2.Text = strtext
                                Mnu링크2.Tag = Trim(DB_reader("f_링크"))
                                Mnu링크연결.Enabled = True
                                Mnu링크2.Visible = True
                            ElseIf i = 3 Then
                                strLink = Split(Trim(DB_reader("f_링크")), "\")
                                strtext = strLink(UBound(strLink))
                                Mnu링크3.Text = strtext
                                Mnu링크3.Tag = Trim(DB_reader("f_링크"))
                                Mnu링크연결.Enabled = True
                                Mnu링크3.Visible = True
                            ElseIf i = 4 Then
                                strLink = Split(Trim(DB_reader("f_링크")), "\")
                                strtext = strLink(UBound(strLink))
                                Mnu링크4.Text = strtext
                                Mnu링크4.Tag = Trim(DB_reader("f_링크"))
                                Mnu링크연결.Enabled = True
                                Mnu링크4.Visible = True
                            ElseIf i = 5 Then
                                strLink = Split(Trim(DB_reader("f_링크")), "\")
                                strtext = strLink(UBound(strLink))
                                Mnu링크5.Text = strtext
                                Mnu링크5.Tag = Trim(DB_reader("f_링크"))
                                Mnu링크연결.Enabled = True
                                Mnu링크5.Visible = True
                            End If
                        Loop
                        DB_reader.Close()

                    End If
                End If
            End If
            ' A pending date chosen in another month is applied by rebuilding the calendar once,
            ' after which the flag is cleared.
            If str다른달날짜선택 = True Then
                Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
                str다른달날짜선택 = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub
#End Region

#Region "일정 추가/수정/삭제"
    ''' <summary>
    ''' Focusing the picker marks the next value change as one made in the picker rather than by a
    ''' day click.
    ''' </summary>
    Private Sub DtpMdate_GotFocus(sender As Object, e As EventArgs) Handles DtpMdate.GotFocus
        DayClick_plag = False
    End Sub

    ''' <summary>
    ''' Ignored until the form has loaded. A change flagged as a day click only reruns the day memo
    ''' query, and only when the left panel is shown and the memo box is checked. Any other change
    ''' rebuilds the whole calendar. The flag is then reset, so the next change counts as a picker
    ''' change unless something sets it again.
    ''' </summary>
    Private Sub DtpMdate_ValueChanged(sender As Object, e As EventArgs) Handles DtpMdate.ValueChanged
        If frmload_plag = True Then
            If DayClick_plag = True Then
                If blnLeftView = True Then

                    If chkDayMemo.Checked = True Then
                        Call DayMemoQuery()
                    End If
                End If
            Else
                Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
            End If
            DayClick_plag = False
        End If
    End Sub

    ''' <summary>
    ''' 선택 삭제
    ''' </summary>
    Private Sub Mnu일정삭제_Click(sender As Object, e As EventArgs) Handles Mnu일정삭제.Click
        Dim rowcount1 As Integer '선택된 로우수
        Dim GrdDayRowcount As Integer '그리드에 로우

        Dim idno As String
        Dim strsql As String
        Dim str삭제문자 As String
        Dim i As Integer
        Dim intDelroe As Integer
        Dim r, c As Integer


        ' Deleting moves tasks to the trash by writing a timestamp into f_삭제여부 instead of removing
        ' rows. bln삭제중 stays raised for the whole operation and is cleared in Finally on every
        ' exit path.
        Try
            GrdDayRowcount = SelectedGrid.Rows.Count
            If GrdDayRowcount.ToString = 0 Then Exit Sub
            bln삭제중 = True
            rowcount1 = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            intDelroe = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) '첫번째 로우
            c = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ' Only the first selected row's type is checked; in a multi-delete the other rows are
            ' not tested for "02".
            If Strings.Left(Trim(SelectedGrid.Item(2, intDelroe).Value), 2) <> "02" Then
                Exit Sub
            End If

            ' Collects the grid indices of all selected rows in ascending order, because
            ' GetNextRow from -1 returns the first selected row and then each following one. With
            ' rows 3, 5 and 6 selected, the array becomes 3, 5, 6.
            Dim 선택된갯수() As Integer
            ReDim 선택된갯수(1)
            ReDim 선택된갯수(rowcount1 - 1)

            Dim 선택순서 As Short = 0
            Dim 다음선택로우 As Short = -1

            For i = intDelroe To intDelroe + rowcount1 - 1
                If 선택순서 = -1 Then Exit For '선택된 로우의 첫번째 or 마지막 로우
                다음선택로우 = SelectedGrid.Rows.GetNextRow(다음선택로우, DataGridViewElementStates.Selected)
                선택된갯수(선택순서) = 다음선택로우
                선택순서 += 1
            Next

            If rowcount1 = 1 Then

                ' A "Y" in cell 4 marks the last task of a repeat series, which needs an extra
                ' confirmation. Answering No cancels with nothing changed.
                If Trim(SelectedGrid(4, intDelroe).Value) = "Y" Then '마지막 로우면
                    If MsgBox(Strings.Left(SelectedGrid(1, intDelroe).Value, 20) & _
                    vbCrLf + vbCrLf + "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf +
                        vbCrLf + "위의 일정을 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제") = vbNo Then Exit Sub
                End If

                idno = Trim(SelectedGrid.Item(0, intDelroe).Value)

                If Db_Open_Plag = False Then DbOpen()
                ' A non-empty f_연결문자 means the task is linked to others. In that case the choice
                ' of what to delete is handed to frmdeletemove, with the link text, a 20-character
                ' title, the id and the picker date. The reader is closed before the dialog opens.
                Dim DB_reader As OleDbDataReader = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(idno) & "'")
                If DB_reader.Read Then
                    If Trim(DB_reader("f_연결문자")) <> "" Then
                        Dim strcn문자 As String
                        strcn문자 = Trim(DB_reader("f_연결문자"))
                        DB_reader.Close()
                        Dim strTaskText As String = Strings.Left(SelectedGrid(1, intDelroe).Value, 20)
                        frmdeletemove.ShowDialog(Me, strcn문자, "일정삭제", strTaskText, idno, DtpMdate.Value)
                    Else
                        DB_reader.Close()
                        If MsgBox("선택한 일정을 휴지통에 버립니다." + vbCrLf + vbCrLf + "휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제") = vbYes Then
                            ' The stamp is the yyyyMMdd date followed by a two-digit hour, minute
                            ' and second, 14 digits in all; at 09:05:07 the time part is "090507".
                            str삭제문자 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                            strsql = "Update T_Task set f_삭제여부 = '" + str삭제문자 + "'where str(f_id) = '" & Str(idno) & "'"
                            db.ExecuteNonQuery(strsql)

                        Else
                            Exit Sub
                        End If
                    End If
                Else
                    ' If no T_Task row matches the id, nothing is deleted and nothing is
                    ' refreshed.
                    DB_reader.Close()
                    Exit Sub

                End If

            ElseIf rowcount1 > 1 Then
                ' Multi-delete marks only the selected rows themselves; linked repeat tasks are
                ' not followed.
                If MsgBox("다중삭제를 선택하셨습니다." +
                        vbCrLf + "다중삭제는 반복된 이전 이후의 다른 일정은 함께 삭제할 수 없습니다." +
                        vbCrLf + "반복된 이전 이후의 다른 일정을 휴지통에 버릴려면 일정 1건을 선택해 휴지통에 버려야 합니다." +
                        vbCrLf + vbCrLf + "선택하신  " & rowcount1 & "개의 일정을 휴지통에 버립니다." + vbCrLf + vbCrLf + "휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제") = vbYes Then
                    If Db_Open_Plag = False Then DbOpen()
                    For i = 0 To rowcount1 - 1 Step 1
                        idno = Trim(SelectedGrid.Item(0, 선택된갯수(i)).Value)

                        '마지막 로우면
                        If Trim(SelectedGrid(4, 선택된갯수(i)).Value) = "Y" Then
                            ' The first "Y" row stops the whole loop. Rows before it stay in the
                            ' trash, so when i > 0 the save runs here, and the calendar and alarms
                            ' are refreshed before leaving.
                            MsgBox(Strings.Left(SelectedGrid(1, 선택된갯수(i)).Value, 20) & _
                                vbCrLf + vbCrLf + "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf +
                                 vbCrLf + "마지막 일정은 개별적으로 휴지통에 버리십시오. 삭제가 종료됩니다.")

                            If i > 0 Then Save_DateHourUpdate()
                            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
                            FrmMain.Grd오늘알람조회()
                            Exit Sub

                        End If

                        str삭제문자 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                        strsql = "Update T_Task set f_삭제여부 = '" + str삭제문자 + "'where str(f_id) = '" & Str(idno) & "'"
                        db.ExecuteNonQuery(strsql)
                    Next
                Else
                    Exit Sub
                End If
            End If


            ' Reached after a single or multi delete, including after the frmdeletemove dialog
            ' returns. The calendar is rebuilt for the picker's date and the main form's
            ' today-alarm grid is refreshed.
            Save_DateHourUpdate()
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)

            FrmMain.Grd오늘알람조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            bln삭제중 = False

        End Try
    End Sub

    Private Sub Mnu완료표시_Click(sender As Object, e As EventArgs) Handles Mnu완료표시.Click
        Dim r As Integer
        Dim rowcount1 As Integer '선택된 로우수
        Dim GrdDayRowcount As Integer '그리드에 로우

        Dim idno As String
        Dim strsql, strcompleted As String
        Dim intDelroe, i As Integer
        strcompleted = ""

        ' Toggles completion for each selected task: an f_완료 value of "0" becomes today's date as
        ' yyyyMMdd, and any other value becomes "0". For example, a task stamped with a date goes
        ' back to "0" on a second toggle.
        Try
            GrdDayRowcount = SelectedGrid.Rows.Count
            If GrdDayRowcount.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            intDelroe = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            ' GetFirstRow returns -1 when no row is selected.
            If intDelroe = -1 Then '첫번째 로우
                Exit Sub
            End If

            If Strings.Left(Trim(SelectedGrid.Item(2, intDelroe).Value), 2) <> "02" Then
                Exit Sub
            End If

            rowcount1 = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim start As Integer = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            r = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)
            Dim 선택된갯수() As Integer
            ReDim 선택된갯수(1)
            ReDim 선택된갯수(rowcount1 - 1)

            Dim 선택순서 As Short = 0
            Dim 다음선택로우 As Short = -1

            ' Uses the same ascending collection of selected row indices as the delete handler.
            For i = start To start + rowcount1 - 1
                If 선택순서 = -1 Then Exit For '선택된 로우의 첫번째 or 마지막 로우
                다음선택로우 = SelectedGrid.Rows.GetNextRow(다음선택로우, DataGridViewElementStates.Selected)
                선택된갯수(선택순서) = 다음선택로우
                선택순서 += 1
            Next
            If Db_Open_Plag = False Then DbOpen()
            For i = 0 To rowcount1 - 1 Step 1
                idno = Trim(SelectedGrid.Item(0, 선택된갯수(i)).Value)

                '마지막 로우면
                If Trim(SelectedGrid(4, 선택된갯수(i)).Value) = "Y" Then
                    ' A last-of-series row is toggled only on Yes; No skips just that row and the
                    ' loop continues with the next one.
                    If MsgBox(Strings.Left(SelectedGrid(1, 선택된갯수(i)).Value, 20) & _
                        vbCrLf + vbCrLf + "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf +
                        vbCrLf + "위의 마지막 일정을 완료표시 및 해제 하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "완료표시") = vbYes Then
                        ' The current value is read first so that the update can flip it.
                        Dim DB_reader As OleDbDataReader = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(idno) & "'")
                        If DB_reader.Read Then
                            strcompleted = Trim(DB_reader("f_완료"))
                        End If
                        DB_reader.Close()
                        If strcompleted = "0" Then
                            strsql = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(idno) & "'"
                            db.ExecuteNonQuery(strsql)
                        Else
                            strsql = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(idno) & "'"
                            db.ExecuteNonQuery(strsql)
                        End If
                    End If
                Else
                    Dim DB_reader As OleDbDataReader = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(idno) & "'")
                    If DB_reader.Read Then
                        strcompleted = Trim(DB_reader("f_완료"))
                    End If
                    DB_reader.Close()
                    If strcompleted = "0" Then
                        strsql = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(idno) & "'"
                        db.ExecuteNonQuery(strsql)
                    Else
                        strsql = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(idno) & "'"
                        db.ExecuteNonQuery(strsql)
                    End If

                End If
            Next
            ' The save and refreshes run once after all rows, even if every row was skipped.
            Save_DateHourUpdate()
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)

            FrmMain.Grd오늘알람조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' The menu command shares Add일정 with the double-click path.
    ''' </summary>
    Private Sub Mnu일정추가_Click(sender As Object, e As EventArgs) Handles Mnu일정추가.Click
        Add일정()
    End Sub

    ''' <summary>
    ''' Opens the add dialog with empty code and text arguments, seeded with the picker date.
    ''' </summary>
    Private Sub Add일정()


        Try
            frmTaskadd.ShowDialog(Me, String.Empty, String.Empty, String.Empty, DtpMdate.Value)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' 일정수정, 단일로우 선택일경우
    ''' </summary>
    Private Sub Mnu일정수정_Click(sender As Object, e As EventArgs) Handles Mnu일정수정.Click
        Edit일정()

    End Sub
    Private Sub Edit일정()
        ' Editing needs a selected row whose type starts with "02". Its cell 0 code is passed to
        ' Edit일정frmTaskAddShow, which opens the editor.
        Try
            Dim rowcount0 As Integer '선택된 로우수
            rowcount0 = SelectedGrid.Rows.Count.ToString
            If rowcount0 = 0 Then Exit Sub
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub '첫번째 로우

            If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) _
                <> "02" Then Exit Sub '그외 문자가 들어 있으면 정보만 표시함
            Dim strCode As String
            strCode = Trim(SelectedGrid(0, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)

            Edit일정frmTaskAddShow(strCode)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

#End Region


End Class
