' Handles the schedule list grid on the main form: soft-deleting and printing schedules, a tooltip
' that shows a schedule's full text, a delayed text filter and a six-month toggle that reload the
' grid, the left/right extend toggles, and cut/copy/paste for two memo boxes. Deleting never
' removes T_Task rows. It sets f_삭제여부 from '0' to a yyyyMMddHHmmss timestamp. Rows that share a
' non-empty f_연결문자 form a recurring series, and deleting the last live occurrence of a series
' needs an extra confirmation. Every database call goes through db, which is opened on demand
' whenever Db_Open_Plag is False.
Imports System
Imports System.Drawing.Printing
Imports System.Data.OleDb

Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the selected grid rows. With one row selected, a recurring schedule is passed to
    ''' frmdeletemove, and a single schedule is marked deleted after a Yes. With several rows
    ''' selected, each row is first classified, then one confirmation is asked, then the updates
    ''' run. Afterwards the today-alarm grid, the active MDI child and this grid are reloaded.
    ''' </summary>
    Private Sub Mnu선택일정삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu선택일정삭제.Click
        Try


            Dim str일정ID, str날짜, strQue As String
            Dim IntColumn As Integer, Irc As Short, index As Integer
            Dim strids() As String
            Dim str삭제확인문자열, str삭제시간 As String
            Dim str연결문자, str연결년월일 As String
            Dim reader, reader1 As OleDbDataReader
            Dim str반복이력발생 As String
            Dim intRowCount As Integer
            intRowCount = grdiLjung.Rows.Count
            If intRowCount.ToString = 0 Then
                MsgBox("삭제할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            Dim iRet As Integer

            ' Counts only the selected rows, so a grid with rows but no selection is also
            ' rejected.
            iRet = grdiLjung.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If iRet = 0 Then
                MsgBox("삭제할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            If iRet = 1 Then
                str일정ID = Trim(grdiLjung(0, grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Irc = grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                index = grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                If Db_Open_Plag = False Then
                    Call DbOpen()
                End If

                ' Only rows still live (f_삭제여부 = '0') are found. A row that was already moved to
                ' the trash takes the "does not exist" branch below.
                reader = db.ExecuteReader("Select f_id, f_연결문자, f_년월일 from T_Task where str(f_id) = '" & Str(str일정ID) & "' and f_삭제여부 = '" & "0" & "'")
                If reader.Read = True Then
                    str연결문자 = Trim(reader("f_연결문자"))
                    str연결년월일 = Trim(reader("f_년월일"))
                    str반복이력발생 = ""
                    If str연결문자 <> "" Then
                        ' Looks for a live occurrence of the same series with a later f_년월일. If
                        ' none exists, the selected row is the last one in its series and gets
                        ' flagged "Y" for the extra warning.
                        reader1 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + Replace(Convert.ToString(reader("f_년월일")), "'", "''") + "' and f_연결문자 = '" + Replace(Convert.ToString(reader("f_연결문자")), "'", "''") + "' and f_삭제여부 = '" + "0" + "'")
                        If reader1.Read = True Then
                            str반복이력발생 = ""
                        Else
                            str반복이력발생 = "Y"
                        End If
                        reader1.Close()
                    End If
                Else
                    MsgBox("존재하지 않는 일정입니다.")
                    reader.Close()
                    Exit Sub
                End If
                reader.Close()

                If str반복이력발생 = "Y" Then
                    iRet = MsgBox(Microsoft.VisualBasic.Left(grdiLjung(2, Irc).Value, 20) + vbCrLf + vbCrLf +
                                  "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf + vbCrLf + "위의 일정을 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                    If iRet = vbNo Then
                        Exit Sub
                    End If
                End If

                If str연결문자 <> "" Then
                    str삭제확인문자열 = Microsoft.VisualBasic.Left(grdiLjung(2, Irc).Value, 20)
                    ' f_년월일 holds yyyyMMdd text. Characters 1-4, 5-6 and 7-8 are joined with
                    ' dashes so CDate can parse the value as a date.
                    Dim dt_연결날짜 As Date = CDate(Mid(str연결년월일, 1, 4) + "-" + Mid(str연결년월일, 5, 2) + "-" + Mid(str연결년월일, 7, 2))
                    ' For a recurring schedule, no update is run here. The dialog receives the
                    ' series string, the id, a 20-character caption and the occurrence date, and
                    ' it does the deletion itself.
                    frmdeletemove.ShowDialog(Me, str연결문자, "일정삭제", str삭제확인문자열, str일정ID, dt_연결날짜)
                Else
                    iRet = MsgBox("선택한 일정을 휴지통에 버립니다." + vbCrLf + vbCrLf + "휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                    If iRet = vbYes Then
                        ' Builds a 14-character yyyyMMddHHmmss stamp. Each time part is padded to
                        ' two digits, so hour 9 becomes "09". Any value other than '0' marks the
                        ' row as in the trash.
                        str삭제시간 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strQue = "Update T_Task set f_삭제여부 = '" & str삭제시간 & "'where str(f_id) = '" & Str(str일정ID) & "'"
                        Call db.ExecuteNonQuery(strQue)
                    Else
                        Exit Sub
                    End If

                End If

            Else
                index = grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Irc = grdiLjung.Rows.GetLastRow(DataGridViewElementStates.Selected)
                ' Column 0 of the second index holds the grid row index and column 1 holds an
                ' action code. Code 10 means just mark this row. Code 11 means it is the last live
                ' occurrence of a series and must be confirmed again. An entry left at 0 matches
                ' neither code and is skipped by the second loop.
                Dim lngThisID(1, iRet - 1) As Integer
                Dim lngID As Short = 0
                Dim lngRow As Short = -1

                ' The index range only sets the iteration count to iRet. The rows actually visited
                ' come from GetNextRow, which starts at -1 and so returns the first selected row,
                ' then each following one.
                For IntColumn = index To index + iRet - 1
                    If lngID = -1 Then Exit For
                    lngRow = grdiLjung.Rows.GetNextRow(lngRow, DataGridViewElementStates.Selected)
                    str일정ID = Trim(grdiLjung(0, lngRow).Value)

                    lngThisID(0, lngID) = lngRow
                    ' A blank column 3 is treated as non-recurring and goes straight to code 10
                    ' without a database lookup.
                    If Trim(grdiLjung(3, lngRow).Value) <> "" Then
                        reader = db.ExecuteReader("Select f_id, f_연결문자, f_년월일 from T_Task where str(f_id) = '" & Str(str일정ID) & "' and f_삭제여부 = '" & "0" & "'")

                        If reader.Read Then
                            str연결문자 = Trim(reader("f_연결문자"))
                            If str연결문자 <> "" Then
                                reader1 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + Replace(Convert.ToString(reader("f_년월일")), "'", "''") + "' and f_연결문자 = '" + Replace(Convert.ToString(reader("f_연결문자")), "'", "''") + "' and f_삭제여부 = '" + "0" + "'")

                                If reader1.Read = True Then
                                    lngThisID(1, lngID) = 10   '전체일정 삭제 
                                Else
                                    lngThisID(1, lngID) = 11   '마지막 삭제
                                End If
                                reader1.Close()
                            End If
                        Else
                            ' If any selected row is no longer live in T_Task, the whole
                            ' multi-delete stops before the confirmation, and nothing has been
                            ' changed yet.
                            reader.Close()
                            Exit Sub
                        End If
                        reader.Close()
                    Else
                        lngThisID(1, lngID) = 10  '비반복일정 전체삭제
                    End If

                    lngID = lngID + 1
                Next
                ' One Yes/No covers every selected row. Series-ending rows still get their own
                ' prompt in the loop below.
                If MsgBox("다중삭제를 선택하셨습니다." + vbCrLf + "다중삭제시 반복일정의 경우 마지막반복일정이면 삭제여부 재 확인 후 휴지통에 버립니다." + vbCrLf + vbCrLf + "선택하신  " + iRet.ToString + "개의 항목을 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제") = vbNo Then
                    Exit Sub
                End If
                If Db_Open_Plag = False Then
                    Call DbOpen()
                End If
                ' The loop bound is evaluated once at entry, so reusing iRet for the MsgBox result
                ' inside the loop does not change how many rows are processed.
                For IntColumn = 0 To iRet - 1
                    str일정ID = Trim(grdiLjung(0, lngThisID(0, IntColumn)).Value)
                    If lngThisID(1, IntColumn) = 11 Then
                        iRet = MsgBox(Microsoft.VisualBasic.Left(grdiLjung(2, lngThisID(0, IntColumn)).Value, 20) + vbCrLf + vbCrLf +
                                 "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf + vbCrLf + "선택한 마지막 반복일정을 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                        ' Answering No here stops the remaining rows. Rows handled earlier in this
                        ' loop stay deleted, and the same refresh as at the end runs before
                        ' exiting.
                        If iRet = vbNo Then
                            Call Save_DateHourUpdate()
                            FrmMain.Grd오늘알람조회()
                            Dim f As Form = FrmMain.ActiveMdiChild
                            If (f.Name = "FrmDaily") Then FrmDaily.Grd할일조회()
                            If (f.Name = "FrmDaily") Then FrmDaily.Grd특기사항조회()
                            If (f.Name = "FrmDaily") Then FrmDaily.BackgroundWorker2.RunWorkerAsync()
                            If (f.Name = "FrmMonthly") Then FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
                            If (f.Name = "FrmWeekly") Then FrmWeekly.Calender_build()
                            If (f.Name = "frmFind") Then frmFind.Grd통합검색()
                            Call BonmunLoad()
                            If (grdiLjung.Rows.Count().ToString > 0) Then
                                grdiLjung.ClearSelection()
                                ' index is the first selected row, and the row above it gets
                                ' selected after the reload. For example, first selected row 5
                                ' leads to row 4, and row 0 is bumped so row 0 is selected.
                                If index = 0 Then index = index + 1
                                grdiLjung.Rows(index - 1).Selected = True
                                If grdiLjung.Rows(index - 1).Displayed = False Then grdiLjung.FirstDisplayedScrollingRowIndex = index - 1
                            End If
                            Exit Sub
                        End If

                        Dim str연결문자1 As String
                        ' This initial value is replaced by the row's own f_연결문자 when the id is
                        ' found.
                        str연결문자1 = "90129334562456743322123"
                        ' No f_삭제여부 filter is used here, because the row is read just before it is
                        ' marked deleted.
                        reader = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(str일정ID) & "'")
                        If reader.Read = True Then
                            str연결문자1 = Trim(reader("f_연결문자"))
                        End If

                        reader.Close()
                        str삭제시간 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strQue = "Update T_Task set f_삭제여부 = '" & str삭제시간 & "'where str(f_id) = '" & Str(str일정ID) & "'"
                        Call db.ExecuteNonQuery(strQue)
                        ' If live occurrences of the series remain after this deletion, the series
                        ' string is renamed. The renaming only happens when at least one such row
                        ' is found.
                        reader = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & Replace(str연결문자1, "'", "''") & "' and f_삭제여부 = '0'")
                        If reader.Read() Then
                            str연결년월일 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & Replace(str연결문자1, "'", "''") & "' and f_삭제여부 = '0'")
                            Dim str연결문자2 As String
                            ' The new series string keeps the first 20 characters of the old one
                            ' and appends the latest remaining f_년월일 (yyyyMMdd). So the suffix now
                            ' points at the new last occurrence.
                            str연결문자2 = Mid(str연결문자1, 1, 20) + Mid(str연결년월일, 1, 4) + Mid(str연결년월일, 5, 2) + Mid(str연결년월일, 7, 2)

                            ' The rename matches on the old string only, without an f_삭제여부 filter.
                            ' Rows already in the trash are renamed too, so they stay linked to
                            ' the series.
                            strQue = "Update T_Task set f_연결문자 = '" & Replace(str연결문자2, "'", "''") & "'where f_연결문자 = '" & Replace(str연결문자1, "'", "''") & "'"
                            Call db.ExecuteNonQuery(strQue)
                        End If
                        reader.Close()

                    ElseIf lngThisID(1, IntColumn) = 10 Then

                        str삭제시간 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strQue = "Update T_Task set f_삭제여부 = '" & str삭제시간 & "'where str(f_id) = '" & Str(str일정ID) & "'"
                        Call db.ExecuteNonQuery(strQue)
                    End If


                Next
            End If
            ' Save_DateHourUpdate runs first, then the views are rebuilt. The active MDI child is
            ' identified by its Name string, so only the form currently shown is reloaded.
            Call Save_DateHourUpdate()
            FrmMain.Grd오늘알람조회()
            Dim ff As Form = FrmMain.ActiveMdiChild

            If (ff.Name = "FrmDaily") Then FrmDaily.Grd할일조회()
            If (ff.Name = "FrmDaily") Then FrmDaily.Grd특기사항조회()
            If (ff.Name = "FrmDaily") Then FrmDaily.BackgroundWorker2.RunWorkerAsync()
            If (ff.Name = "FrmMonthly") Then FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
            If (ff.Name = "FrmWeekly") Then FrmWeekly.Calender_build()
            If (ff.Name = "frmFind") Then frmFind.Grd통합검색()
            Call BonmunLoad()
            If (grdiLjung.Rows.Count().ToString > 0) Then
                grdiLjung.ClearSelection()
                If index = 0 Then index = index + 1
                grdiLjung.Rows(index - 1).Selected = True
                If grdiLjung.Rows(index - 1).Displayed = False Then grdiLjung.FirstDisplayedScrollingRowIndex = index - 1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Prints every row of the grid, selected or not. T_PrintTask is emptied and refilled with one
    ''' '일정' row per grid row, then shown through frmReport with the RptFind2.rdlc layout.
    ''' </summary>
    Private Sub Mnu선택일정인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu선택일정인쇄.Click

        Dim strQue As String
        Dim intRow As Integer
        Dim intRowCount As Integer
        Dim str타이틀, str작성, str저장된파일이름 As String

        intRowCount = grdiLjung.Rows.Count
        If intRowCount.ToString = 0 Then
            MsgBox("선택된 일정이 없습니다.")
            Exit Sub
        End If

        If Db_Open_Plag = False Then
            Call DbOpen()
        End If

        ' T_PrintTask is shared scratch storage. Clearing it first keeps rows from earlier print
        ' runs out of the report.
        strQue = "delete from T_PrintTask"
        Call db.ExecuteNonQuery(strQue)

        intRowCount = grdiLjung.RowCount - 1
        For intRow = 0 To intRowCount

            ' Only the date (column 1) and the text (column 2) come from the grid. Every other
            ' report column gets a single space. Single quotes in both grid values are doubled.
            strQue = "insert into T_PrintTask (f_종류,f_일자,f_시간,f_카테고리,f_내용,f_알람,f_예고일,f_완료,f_반복기간)" _
                      & "values (" + "'" + "일정" + "'," + "'" + Replace(Convert.ToString(grdiLjung(1, intRow).Value), "'", "''") + "'," + "'" + " " + "'," + "'" _
                       + " " + "'," + "'" + " " + "'," + "'" + Replace(grdiLjung(2, intRow).Value, "'", "''") + "'," + "'" + " " + "'," + "'" + " " + "'," + "'" + " " + "'," + "'" + " " + "'" + ")"

            Call db.ExecuteNonQuery(strQue)

        Next

        If Db_Open_Plag = True Then
            Call DbClose()   ' db open에 문제가 있음.
        End If

        If Db_Open_Plag = False Then
            Call DbOpen()
        End If

        ' QUERY_STRING and DATATABLE_NAME are set here as shared values, and the same query text
        ' is also passed to frmReport.Show.
        QUERY_STRING = ("SELECT * FROM T_PrintTask")
        DATATABLE_NAME = "T_PrintTask"

        str타이틀 = Me.txt성명.Text + "의 일정 자료"

        str작성 = " "
        frmReport.Show(Me, QUERY_STRING, str타이틀, str작성, "RptFind2.rdlc") '프린트 업무보고

    End Sub

    ''' <summary>
    ''' Left and right extend are mutually exclusive. Checking one clears the other, and then the
    ''' resize handler is called directly to redo the layout.
    ''' </summary>
    Private Sub chkRightExtend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRightExtend.Click
        If chkRightExtend.Checked = True Then
            Me.chkLeftExtend.Checked = False
        End If

        Call frmJusoMain_Resize(Nothing, Nothing)
    End Sub

    Private Sub chkLeftExtend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLeftExtend.Click
        If chkLeftExtend.Checked = True Then
            Me.chkRightExtend.Checked = False
        End If

        Call frmJusoMain_Resize(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The picture toggles the checkbox and then calls the checkbox handler by hand. This way the
    ''' exclusivity rule and the relayout also run for picture clicks.
    ''' </summary>
    Private Sub picLeftExtend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLeftExtend.Click
        If chkLeftExtend.Checked = True Then
            chkLeftExtend.Checked = False
        Else
            chkLeftExtend.Checked = True
        End If
        chkLeftExtend_Click(Me.chkLeftExtend, System.EventArgs.Empty)
    End Sub

    Private Sub picRightExtend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRightExtend.Click
        If chkRightExtend.Checked = True Then
            chkRightExtend.Checked = False
        Else
            chkRightExtend.Checked = True
        End If
        chkRightExtend_Click(Me.chkRightExtend, System.EventArgs.Empty)

    End Sub

    Private Sub grdiLjung_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdiLjung.CellContentClick

    End Sub


    ''' <summary>
    ''' Header cells (row -1) and DBNull cells clear the tooltip. Only column 2 loads the schedule's
    ''' full f_일정내용, wrapped by SetWidth to width 630. Other columns leave any current tip text
    ''' unchanged.
    ''' </summary>
    Private Sub grdiLjung_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdiLjung.CellMouseEnter
        Dim mouseOverColumn As Integer = e.ColumnIndex
        Dim mouseOverRow As Integer = e.RowIndex


        If mouseOverRow = -1 Then
            Me.ToolTipCell.SetToolTip(Me.grdiLjung, "")
            Exit Sub
        End If

        If IsDBNull(Me.grdiLjung.Item(mouseOverColumn, mouseOverRow).Value) = True Then
            Me.ToolTipCell.SetToolTip(Me.grdiLjung, "")
            Exit Sub
        End If
        Me.ToolTipCell.Active = True

        If mouseOverColumn = 2 Then

            Dim str일정ID As String
            Dim reader As OleDbDataReader

            str일정ID = Trim(grdiLjung(0, mouseOverRow).Value)
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            ' The id comes from hidden column 0 of the hovered row. A missing or
            ' deleted-filtered-out row simply leaves the tooltip as it was.
            reader = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(str일정ID) & "'")
            If reader.Read = True Then
                Me.ToolTipCell.SetToolTip(Me.grdiLjung, (SetWidth(reader("f_일정내용"), Me.grdiLjung.Font, 630, "주소록")))
            End If
            reader.Close()
        End If


    End Sub

    Private Sub grdiLjung_CellMouseLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdiLjung.CellMouseLeave
        Me.ToolTipCell.SetToolTip(Me.grdiLjung, "")
    End Sub

    ''' <summary>
    ''' The flag makes only the first keystroke start the timer. Later keystrokes while the flag is
    ''' set do not restart it, so the filter runs one timer interval after the first change, not
    ''' after the last.
    ''' </summary>
    Private Sub TxtFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFilter.TextChanged
        If FilterTextChange_Plag = False Then
            FilterTextChange_Plag = True
            Me.TmrTxtFilterChangeDelay.Start()
        End If
    End Sub

    Private Sub TxtFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFilter.Click
        Me.TxtFilter.SelectAll()
    End Sub

    ''' <summary>
    ''' The flag is cleared and the timer stopped before filtering, so the next keystroke can start
    ''' a new delay.
    ''' </summary>
    Private Sub TmrTxtFilterChangeDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrTxtFilterChangeDelay.Tick
        FilterTextChange_Plag = False
        Me.TmrTxtFilterChangeDelay.Stop()
        Me.FilterTextChange()
    End Sub

    ''' <summary>
    ''' The yellow background signals an active filter. The grid is reset before ILjungLoad refills
    ''' it, which presumably reads TxtFilter. Errors are shown instead of being raised.
    ''' </summary>
    Public Sub FilterTextChange()
        If Trim(Me.TxtFilter.Text) = "" Then
            Me.TxtFilter.BackColor = Color.White
        Else
            Me.TxtFilter.BackColor = Color.Yellow
        End If
        Try
            GrdiLjung초기화()
            Call ILjungLoad()
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try
    End Sub

    ''' <summary>
    ''' iM폼완전실행이후 stops loading during form start-up, when the checkbox is first set. After that,
    ''' each change reloads the grid and saves the state to the ini file under the fsched section.
    ''' </summary>
    Private Sub Chk6Month_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk6Month.CheckedChanged
        If iM폼완전실행이후 = True Then
            GrdiLjung초기화()
            Call ILjungLoad()
            WriteIni(IniFileName, "fsched", "blnJusoILjung6Month", CStr(Chk6Month.Checked))
        End If
    End Sub

    ''' <summary>
    ''' Like the other memo menu handlers, any clipboard or edit exception is caught and ignored, so
    ''' a failed action does nothing visible.
    ''' </summary>
    Private Sub TSM잘라내기2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM잘라내기2.Click
        Try
            txt메모2.Cut()

        Catch localException As Exception
        End Try
    End Sub

    Private Sub TSM복사2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM복사2.Click
        Try
            My.Computer.Clipboard.SetText(txt메모2.SelectedText, System.Windows.Forms.TextDataFormat.Text)

        Catch localException As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The clipboard is first replaced with its own plain text. Paste then inserts only text,
    ''' dropping other formats the clipboard held.
    ''' </summary>
    Private Sub TSM붙여넣기2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM붙여넣기2.Click
        Try
            Clipboard.SetText(My.Computer.Clipboard.GetText)
            txt메모2.Paste()
        Catch localException As Exception
        End Try
    End Sub

    Private Sub TSM잘라내기1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM잘라내기1.Click
        Try
            txt메모.Cut()

        Catch localException As Exception
        End Try
    End Sub

    Private Sub TSM복사1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM복사1.Click
        Try
            My.Computer.Clipboard.SetText(txt메모.SelectedText, System.Windows.Forms.TextDataFormat.Text)

        Catch localException As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same plain-text paste as the second memo box, applied to txt메모.
    ''' </summary>
    Private Sub TSM붙여넣기1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSM붙여넣기1.Click
        Try
            Clipboard.SetText(My.Computer.Clipboard.GetText)
            txt메모.Paste()
        Catch localException As Exception
        End Try
    End Sub

    Private Sub txt메모2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt메모2.TextChanged

    End Sub
End Class
