' Handles the mouse events and context menus of FrmDaily for the grid Grd특기사항, the month calendar
' MCalen and the day and month memo boxes. The grid's column widths and visibility are stored as
' percentages in the T_Columnwv row whose f_name is '특기'. They are written on header clicks and
' menu toggles, and read back when the right-click menu opens. A right-click on the grid enables
' items from the first selected row's cells 4 and 6 and fills up to five link items from T_Link;
' the shared link handler later opens their Tag values. Handlers that change data open the
' database if Db_Open_Plag is False, run their SQL, call Save_DateHourUpdate, then re-run the
' query routines that refill the affected panes.
Imports System.Data.OleDb

Partial Friend Class FrmDaily
        Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A left-click outside the data rows saves the column widths. A right-click sets the state of
    ''' the grid's context menu items from the stored options and the selected row.
    ''' </summary>
    Private Sub Grd특기사항_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Grd특기사항.MouseUp
        Try
            Dim gStrSql As String
            Dim cRs As OleDbDataReader
            If e.Button = Windows.Forms.MouseButtons.Left Then '왼쪽마우스
                ' HitTest gives RowIndex -1 for points outside data rows, such as the column
                ' header, so releasing the mouse there (for example after dragging a column
                ' border) saves the widths.
                If Grd특기사항.HitTest(e.X, e.Y).RowIndex = -1 Then
                    '특기사항칼럼선택
                    If Db_Open_Plag = False Then DbOpen()
                    ' Each width is stored as a percentage of the whole grid width, rounded to two
                    ' places. For example, a 465 px column 1 in a 500 px grid gives 93 and a 35 px
                    ' column 2 gives 7. Str puts a leading space before positive numbers, which
                    ' Trim removes.
                    gStrSql = "Update T_Columnwv set f_col1w = '" & Trim(Str(Math.Round((Grd특기사항.Columns(1).Width / Grd특기사항.Width) * 100, 2))) &
                              "',f_col2w = '" & Trim(Str(Math.Round((Grd특기사항.Columns(2).Width / Grd특기사항.Width) * 100, 2))) & "'where f_name = '특기'"
                    db.ExecuteNonQuery(gStrSql)
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then   '오른쪽마우스
                ' The INI value defaults to "1" when the key is missing, so the date-right-sort
                ' item starts checked.
                Mnu날짜우측정렬.Checked = IIf(Trim(ReadIni(IniFileName, "fsched", "DailyDateRightSort", "1")) = "1", True, False)
                If Db_Open_Plag = False Then DbOpen()
                gStrSql = "Select f_col2v from T_Columnwv where f_name = '특기'"
                cRs = db.ExecuteReader(gStrSql)
                If cRs.Read Then
                    ' f_col2v is "1" when column 2 is visible, in the same form Mnu특기링크칼럼_Click
                    ' writes, so the check mark matches the stored state.
                    Me.Mnu특기링크칼럼.Checked = IIf(Trim(cRs("f_col2v")) = "1", True, False)
                End If
                cRs.Close()

                ' Both items start disabled so they stay off on every early Exit Sub below.
                Me.Mnu예고일이동.Enabled = False
                Me.Mnu특기링크.Enabled = False

                ' With no selected row the handler leaves here, and the link items keep whatever
                ' visibility they had from the last menu build.
                If Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected) < 1 Then '하나도 선택안된 경우
                    Me.Mnu일정완료표시.Enabled = False
                    Me.Mnu특기링크.Enabled = False
                    Exit Sub
                Else
                    ' Cell 4 holds the day offset that Mnu예고일이동_Click adds to the calendar date;
                    ' "0" gives no move, so that item is disabled.
                    If Trim(Grd특기사항.Rows(Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Cells(4).Value) = "0" Then
                        Me.Mnu예고일이동.Enabled = False
                    Else
                        Me.Mnu예고일이동.Enabled = True
                    End If

                    ' Only rows with "Y" in cell 6 can be marked complete or show links; any other
                    ' row exits here with both items disabled.
                    If Trim(Grd특기사항.Rows(Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Cells(6).Value) <> "Y" Then
                        Me.Mnu일정완료표시.Enabled = False
                        Me.Mnu특기링크.Enabled = False
                        Exit Sub
                    Else
                        Me.Mnu일정완료표시.Enabled = True
                        Me.Mnu특기링크.Enabled = True
                    End If

                    ' All five link items are hidden first, so entries from a row right-clicked
                    ' earlier do not stay on the menu when this row has fewer links.
                    Me.Mnu특기링크1.Visible = False
                    Me.Mnu특기링크2.Visible = False
                    Me.Mnu특기링크3.Visible = False
                    Me.Mnu특기링크4.Visible = False
                    Me.Mnu특기링크5.Visible = False

                    Dim iRowIndex As Short ' 마우스 선택된 행
                    iRowIndex = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                    ' VB compares Nothing as equal to "", so an empty or unset cell 2 both count
                    ' as having no link.
                    If Grd특기사항.Rows(iRowIndex).Cells(2).Value = "" Then
                        Me.Mnu특기링크.Enabled = False
                    Else
                        Dim iCount As Short
                        iCount = 0
                        Me.Mnu특기링크.Enabled = True
                        If Db_Open_Plag = False Then DbOpen()
                        Dim s계획코드, d링크, sStr2() As String
                        s계획코드 = Grd특기사항.Rows(iRowIndex).Cells(0).Value
                        ' Both sides go through Str so the numeric f_코드 and the grid's code
                        ' compare as the same text. Rows come in f_순서 order, so the first five
                        ' fill slots 1 to 5 and any more rows are read but not shown.
                        gStrSql = "Select * from T_Link where str(f_코드) = '" & Str(s계획코드) & "' and  f_구분 = '일정' order by f_순서"
                        cRs = db.ExecuteReader(gStrSql)
                        Do While cRs.Read
                            iCount = iCount + 1
                            If iCount = 1 Then
                                ' The menu text is the last segment after splitting on
                                ' backslashes; for example "C:\docs\plan.xlsx" shows as
                                ' "plan.xlsx". A value with no backslash shows as is, and Tag
                                ' keeps the full trimmed text for opening.
                                sStr2 = Split(Trim(cRs("f_링크")), "\")
                                d링크 = sStr2(UBound(sStr2))
                                Me.Mnu특기링크1.Text = d링크
                                Me.Mnu특기링크1.Tag = Trim(cRs("f_링크"))
                                Me.Mnu특기링크1.Visible = True
                            ElseIf iCount = 2 Then
                                sStr2 = Split(Trim(cRs("f_링크")), "\")
                                d링크 = sStr2(UBound(sStr2))
                                Me.Mnu특기링크2.Text = d링크
                                Me.Mnu특기링크2.Tag = Trim(cRs("f_링크"))
                                Me.Mnu특기링크2.Visible = True
                            ElseIf iCount = 3 Then
                                sStr2 = Split(Trim(cRs("f_링크")), "\")
                                d링크 = sStr2(UBound(sStr2))
                                Me.Mnu특기링크3.Text = d링크
                                Me.Mnu특기링크3.Tag = Trim(cRs("f_링크"))
                                Me.Mnu특기링크3.Visible = True
                            ElseIf iCount = 4 Then
                                sStr2 = Split(Trim(cRs("f_링크")), "\")
                                d링크 = sStr2(UBound(sStr2))
                                Me.Mnu특기링크4.Text = d링크
                                Me.Mnu특기링크4.Tag = Trim(cRs("f_링크"))
                                Me.Mnu특기링크4.Visible = True
                            ElseIf iCount = 5 Then
                                sStr2 = Split(Trim(cRs("f_링크")), "\")
                                d링크 = sStr2(UBound(sStr2))
                                Me.Mnu특기링크5.Text = d링크
                                Me.Mnu특기링크5.Tag = Trim(cRs("f_링크"))
                                Me.Mnu특기링크5.Visible = True
                            End If
                        Loop
                        cRs.Close()
                    End If
                End If
            End If
        Catch Ex As Exception
            ' Any failure in the database or grid access is shown in a message box titled with the
            ' form caption instead of being raised to the caller.
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the '특기' row to widths of 93 and 7 percent with both columns visible, then reapplies
    ''' the stored values to the grid.
    ''' </summary>
    Private Sub Mnu특기칼럼기본상태_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu특기칼럼기본상태.Click
        Try
            Dim gStrSql As String
            If Db_Open_Plag = False Then DbOpen()
            gStrSql = "Update T_Columnwv set f_col1w = '93',f_col2w = '7',f_col1v = '1',f_col2v = '1'where f_name = '특기'"
            db.ExecuteNonQuery(gStrSql)
            '*****읽은 마지막시간 기록
            Save_DateHourUpdate()
            ' Grd특기칼럼넓이와보이기 is called after the update and the timestamp so the grid is rebuilt
            ' from the values just written.
            Grd특기칼럼넓이와보이기()

        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides column 2 to match the menu item's Checked state, then saves both widths and
    ''' visibility, so the next right-click reads back the same state.
    ''' </summary>
    Private Sub Mnu특기링크칼럼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu특기링크칼럼.Click
        Try
            Dim gStrSql As String
            If Db_Open_Plag = False Then DbOpen()
            If CType(sender, ToolStripMenuItem).Checked Then
                If CType(sender, ToolStripMenuItem).Name = "Mnu특기링크칼럼" Then
                    Grd특기사항.Columns(2).Visible = True
                End If
            Else
                If CType(sender, ToolStripMenuItem).Name = "Mnu특기링크칼럼" Then
                    Grd특기사항.Columns(2).Visible = False
                End If
            End If
            ' Widths are saved again with the same percentage formula as the header click. Hiding
            ' or showing a column can change what the grid reports, so the stored row is kept in
            ' step.
            gStrSql = "Update T_Columnwv set f_col1w = '" & Trim(Str(Math.Round((Grd특기사항.Columns(1).Width / Grd특기사항.Width) * 100, 2))) &
                      "',f_col2w = '" & Trim(Str(Math.Round((Grd특기사항.Columns(2).Width / Grd특기사항.Width) * 100, 2))) & "'where f_name = '특기'"
            db.ExecuteNonQuery(gStrSql)
            ' Visibility is written as "1" or "0", the values the right-click handler and
            ' Grd특기칼럼넓이와보이기 read back.
            gStrSql = "Update T_Columnwv set f_col1v = '" & IIf(Grd특기사항.Columns(1).Visible = True, "1", "0") & "'," &
                      "f_col2v = '" & IIf(Grd특기사항.Columns(2).Visible = True, "1", "0") & "'" &
                      "where f_name = '특기'"
            db.ExecuteNonQuery(gStrSql)
            '*****읽은 마지막시간 기록
            Save_DateHourUpdate()
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five link items. The sender's Name picks which item's Tag, filled
    ''' with the full link text when the menu was built, is passed to Process_Start_Link.
    ''' </summary>
    Private Sub Mnu특기링크1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Mnu특기링크1.Click _
        , Mnu특기링크2.Click _
        , Mnu특기링크3.Click _
        , Mnu특기링크4.Click _
        , Mnu특기링크5.Click
        Try
            ' Starts empty, so a sender that matches none of the five names passes an empty
            ' string.
            Dim s링크 As String = ""
            If CType(sender, ToolStripMenuItem).Name = "Mnu특기링크1" Then
                s링크 = Mnu특기링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu특기링크2" Then
                s링크 = Mnu특기링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu특기링크3" Then
                s링크 = Mnu특기링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu특기링크4" Then
                s링크 = Mnu특기링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu특기링크5" Then
                s링크 = Mnu특기링크5.Tag
            End If
            Process_Start_Link(Trim(s링크))
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu예고일이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu예고일이동.Click
        ' GetFirstRow would return -1 with nothing selected, so the handler exits before indexing
        ' the rows.
        If Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then Exit Sub
        ' Moves the calendar by cell 4's value in days from the current selection; for example,
        ' the 10th with "3" becomes the 13th, and Val gives 0 for non-numeric text. The five query
        ' routines then refill every pane for the new date.
        MCalen.SetDate(DateAdd("d", Val(Grd특기사항.Rows(Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Cells(4).Value), MCalen.SelectionStart))
        Call Grd할일조회()
        Call Grd특기사항조회()
        Call MonthMemo조회()
        Call DayMemo조회()
        Call Grd추진사항조회()
    End Sub

    ''' <summary>
    ''' Marks each selected row that is flagged "Y" in cell 6 as complete by writing today's date
    ''' into T_Task.f_완료, except the last occurrence of a repeating entry.
    ''' </summary>
    Private Sub Mnu일정완료표시_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정완료표시.Click
        Try
            Dim i, iCount As Integer
            Dim s계획코드, dec반복최종여부 As String
            Dim gStrSql As String

            iCount = Grd특기사항.Rows.Count
            ' With Option Strict off, the string form of the count is converted back to a number
            ' for the comparison, so a grid with 0 or 1 rows shows the message and stops.
            If iCount.ToString <= 1 Then
                MsgBox("완료표시 할 선택된 항목이 없습니다.")
                Exit Sub
            End If

            ' GetFirstRow returns -1 when no row is selected.
            If Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If

            Dim iCount2 As Integer
            iCount2 = Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim iStart = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim iEnd As Integer = Grd특기사항.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ' Every row index from the first selected row to the last is visited, and only selected
            ' rows marked "Y" in cell 6 are changed.
            For i = iStart To iEnd '선택 행 시작행부터 끝행까지 변경
                If Grd특기사항.Rows(i).Selected AndAlso Trim(Grd특기사항(6, i).Value) = "Y" Then '일정일경우만
                    s계획코드 = Trim(Grd특기사항(0, i).Value)
                    dec반복최종여부 = Trim(Grd특기사항(5, i).Value) '반복최종여부 체크(Y-최종, N-중간)
                    ' Cell 5 "Y" marks the last occurrence of a repeating entry. It is skipped
                    ' with a message showing the first 20 characters of cell 1, so it must be
                    ' completed from its own date.
                    If dec반복최종여부 = "Y" Then '반복최종여부 체크(Y-최종, N-중간) 반복 마지막날은 해당일자에서 확인후 처리
                        MsgBox(Microsoft.VisualBasic.Left(Grd특기사항(1, i).Value, 20) & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & "반복일정의 완료표시는 해당 일자에서 확인후 완료처리 하세요.")
                    Else
                        If Db_Open_Plag = False Then DbOpen()
                        ' f_완료 receives today's date as eight digits, year then month then day,
                        ' matched by the task id in cell 0 compared as Str text.
                        gStrSql = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") &
                                  "' where str(f_id) = '" & Str(s계획코드) & "'"
                        db.ExecuteNonQuery(gStrSql)
                    End If
                End If
            Next

            '*****읽은 마지막시간 기록
            Call Save_DateHourUpdate()
            ' The refresh runs once after the loop, covering this form's two grids and the alarm
            ' list on FrmMain, which also depends on completion.
            Call Grd할일조회()
            Call Grd특기사항조회()
            Call FrmMain.Grd오늘알람조회()
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub MnuC일정추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuC일정추가.Click
        Add일정()
    End Sub

    Private Sub MnuToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuToday.Click
        ' SetDate with Now.Date drops the time part, so the selection is exactly today.
        MCalen.SetDate(Now.Date)
    End Sub

    ''' <summary>
    ''' frmDayMemo is one shared form used for both the daily and monthly memo, and its Text tells
    ''' which mode is open. If it is already open in the other mode, the user is warned and the open
    ''' form is brought forward rather than switched. The other five memo-add handlers repeat this
    ''' check.
    ''' </summary>
    Private Sub Txt일별메모_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt일별메모.DoubleClick
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            ' The form is opened non-modally with this form as owner, the mode title, and the
            ' calendar's selected date without time.
            frmDayMemo.Show(Me, "일메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    ''' <summary>
    ''' Same check as the daily memo box, with "월메모" as the mode that may simply be reactivated.
    ''' </summary>
    Private Sub Txt월별메모_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt월별메모.DoubleClick
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", MCalen.SelectionStart.Date)
        End If

    End Sub

    ''' <summary>
    ''' Menu entry that uses the same daily-memo open-or-activate logic.
    ''' </summary>
    Private Sub Mnu일메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "일메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    ''' <summary>
    ''' Menu entry that uses the same monthly-memo open-or-activate logic.
    ''' </summary>
    Private Sub Mnu월메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    Private Sub Mnu일메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모삭제.Click
        Try
            Dim s메세지, dec년월일, dec삭제여부 As String
            Dim gStrSql As String

            ' Builds the yyyyMMdd key with zero padding, so month 3 and day 5 become "03" and
            ' "05".
            dec년월일 = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")
            s메세지 = "일메모를 휴지통에 버리겠습니까?"
            If MsgBox(s메세지, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.Yes Then
                If Db_Open_Plag = False Then DbOpen()
                ' The deletion mark is a 14-digit local timestamp (date, then hour, minute and
                ' second, each two digits).
                dec삭제여부 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                ' Only rows still marked "0" are changed, so memos already in the trash keep their
                ' first deletion time. The row is updated instead of deleted, so it can be told
                ' apart by its timestamp.
                gStrSql = "Update T_Daymemo set f_삭제여부 = '" & dec삭제여부 & "'where f_년월일 = '" & dec년월일 & "' and f_삭제여부 = '0'"
                db.ExecuteNonQuery(gStrSql)
                Save_DateHourUpdate()
                Call DayMemo조회()
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Same deletion flow as the daily memo, keyed on the yyyyMM text of the selected month in
    ''' T_Monthmemo.
    ''' </summary>
    Private Sub Mnu월메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모삭제.Click
        Try
            Dim s메세지, dec년월, dec삭제여부 As String
            Dim gStrSql As String

            dec년월 = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00")
            s메세지 = "월메모를 휴지통에 버리겠습니까?"
            If MsgBox(s메세지, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.Yes Then
                If Db_Open_Plag = False Then DbOpen()
                dec삭제여부 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                gStrSql = "Update T_Monthmemo set f_삭제여부 = '" & dec삭제여부 & "'where f_년월 = '" & dec년월 & "' and f_삭제여부 = '0'"
                db.ExecuteNonQuery(gStrSql)
                Save_DateHourUpdate()
                Call MonthMemo조회()
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub MnuC추진사항추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuC추진사항추가.Click
        frmTodoadd.ShowDialog(Me, False, "")
    End Sub

    ''' <summary>
    ''' Context-menu twin of Mnu일메모추가_Click with the same mode check.
    ''' </summary>
    Private Sub MnuC일메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuC일메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "일메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    ''' <summary>
    ''' Context-menu twin of Mnu월메모추가_Click with the same mode check.
    ''' </summary>
    Private Sub MnuC월메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuC월메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    Private Sub Mnu이전달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이전달.Click
        ' DateAdd by month keeps the day when it exists and otherwise uses the last day of the
        ' target month; for example, March 31 minus one month gives the last day of February.
        MCalen.SetDate(DateAdd(DateInterval.Month, -1, MCalen.SelectionStart))
    End Sub

    Private Sub Mnu다음달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu다음달.Click
        ' Same month step forward, with the same clamping of the day to the length of the target
        ' month.
        MCalen.SetDate(DateAdd(DateInterval.Month, 1, MCalen.SelectionStart))
    End Sub

    Private Sub Mnu이전해_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이전해.Click
        ' A year step from February 29 lands on February 28 when the target year is not a leap
        ' year.
        MCalen.SetDate(DateAdd(DateInterval.Year, -1, MCalen.SelectionStart))
    End Sub

    Private Sub Mnu다음해_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu다음해.Click
        MCalen.SetDate(DateAdd(DateInterval.Year, 1, MCalen.SelectionStart))
    End Sub

    ''' <summary>
    ''' Copies the menu's check state to the calendar and stores it in T_Option, so the setting
    ''' survives the next right-click reload.
    ''' </summary>
    Private Sub Mnu주번호표시_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu주번호표시.Click
        If Mnu주번호표시.Checked = True Then
            MCalen.ShowWeekNumbers = True
        Else
            MCalen.ShowWeekNumbers = False
        End If

        If Db_Open_Plag = False Then DbOpen()
        Dim gStrSql As String
        Dim dec주표시 As String
        dec주표시 = IIf(Mnu주번호표시.Checked = True, "1", "0")
        ' The UPDATE has no WHERE clause, so every T_Option row gets the value; the right-click
        ' reload reads only the first row returned.
        gStrSql = "Update T_Option set f_일간달력주번표시 = '" & dec주표시 & "'"
        db.ExecuteNonQuery(gStrSql)
        '*****읽은 마지막시간 기록
        Call Save_DateHourUpdate()
    End Sub

    ''' <summary>
    ''' A right-click reloads the week-number option from T_Option so the menu check and the
    ''' calendar match the stored value before the menu appears; a left-click does nothing here.
    ''' </summary>
    Private Sub MCalen_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MCalen.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then '왼쪽마우스
            Exit Sub
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If Db_Open_Plag = False Then DbOpen()
            Dim zRs = db.ExecuteReader("Select f_일간달력주번표시 from T_Option")
            If zRs.Read Then
                ' Any value other than "1", including an empty field, turns week numbers off.
                If Trim(zRs("f_일간달력주번표시")) = "1" Then
                    Mnu주번호표시.Checked = True
                    MCalen.ShowWeekNumbers = True
                Else
                    Mnu주번호표시.Checked = False
                    MCalen.ShowWeekNumbers = False
                End If
            End If
            zRs.Close()
        End If
    End Sub

End Class
