' Menu and checkbox handlers for the monthly calendar form: moving or copying selected schedule
' rows, screen printing, Excel export and the layout of the panel area in spcMonth2's second pane.
' The Excel export copies a template file into the report folder. It then fills the file through
' late-bound Excel with each grid's first-row day text and the text of its later rows.
' MonthLeftSort rebuilds the panel area from the five panel checkboxes by stacking the chosen
' panels in a chain of nested split containers. ChkDayMemo_Click reruns it after every checkbox
' change and saves the choices to the ini file. Several handlers query or rebuild only once
' frmload_plag is set.
#Region "Imports"

Imports Microsoft.Office.Interop
Imports System.IO
#End Region

Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

#Region "[Mnu일정이동및복사_Click]"
    ''' <summary>
    ''' Copies the first two cells of every selected row of SelectedGrid into strMoveidArr and then
    ''' opens frmMove; any exception is shown in a message box titled with the form's caption.
    ''' </summary>
    Private Sub Mnu일정이동및복사_Click(sender As Object, e As EventArgs) Handles Mnu일정이동및복사.Click
        Try

            ' Leaves when the grid has no rows or nothing is selected; the Count test relies on VB
            ' converting the string back to a number for the comparison.
            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            Dim row_cnt As Integer

            '선택된 행의 개수

            row_cnt = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            '선택된 첫번째 행번호

            Dim first_idx As Short = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)


            Dim i As Short
            Dim j As Short = 0
            Dim row_idx As Short = -1
            Dim Last_idx As Short = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ' One array row per selected grid row and three columns, of which the loop below fills
            ' columns 0 and 1 from grid cells 0 and 1.
            ReDim strMoveidArr(row_cnt - 1, 2)

            ' i only counts row_cnt passes; the row itself comes from GetNextRow, which starts at
            ' -1 so the first call returns the first selected row. Selected rows 2, 5 and 7 give
            ' row_cnt 3, i running 2 to 4 and row_idx 2, 5, 7, so gaps in the selection are still
            ' read correctly.
            For i = first_idx To first_idx + row_cnt - 1
                If j = -1 Then Exit For
                row_idx = SelectedGrid.Rows.GetNextRow(row_idx, DataGridViewElementStates.Selected)
                strMoveidArr(j, 0) = SelectedGrid.Item(0, row_idx).Value
                strMoveidArr(j, 1) = SelectedGrid.Item(1, row_idx).Value
                j = j + 1
            Next

            ' The array is completely filled before the dialog opens, and the dialog receives the
            ' month date and the number of filled rows.
            frmMove.ShowDialog(Me, DtpMdate.Value, row_cnt)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
#End Region

#Region "   Private Sub MnuScreenPrint_Click"
    Private Sub MnuScreenPrint_Click(sender As System.Object, e As System.EventArgs) Handles MnuScreenPrint.Click

        ' Answering No leaves without printing anything.
        If MsgBox("현재 보이는 화면을 인쇄하시겠습니까?", MsgBoxStyle.YesNo + _
            MsgBoxStyle.Question, "인쇄") = MsgBoxResult.No Then Exit Sub

        ' Printing is left to the timer on FrmMain; this handler only switches it on, so the
        ' timer's work runs on a later tick, after this handler and the message box are gone.
        FrmMain.Tmr화면인쇄.Enabled = True

    End Sub
#End Region 'MnuScreenPrint_Click

#Region "  Private Sub MnuExcel_Click"
    ''' <summary>
    ''' Exports the month view to a workbook built from a template; each step that fails reports its
    ''' error in a message box.
    ''' </summary>
    Private Sub MnuExcel_Click(sender As System.Object, e As System.EventArgs) Handles MnuExcel.Click
        Try
            ' A failed directory creation is only reported; the copy below then fails and ends the
            ' export.
            If Directory.Exists(My.Application.Info.DirectoryPath & "\report") = False Then
                Try
                    Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\report")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If

            Dim FileXls, saveXls As String

            ' The template is copied to a fixed file name with overwrite on, so each export
            ' replaces the previous workbook in the report folder.
            FileXls = My.Application.Info.DirectoryPath & "\rptmonthxls.rpt"
            saveXls = My.Application.Info.DirectoryPath & "\report\월간보기.xls"
            Try
                File.Copy(FileXls, saveXls, True)
            Catch ex As Exception
                ' A failed copy is reported and the export stops, so an older file at saveXls is
                ' never reused.
                MsgBox(ex.ToString)
                Exit Sub
            End Try


            Dim oXls As Object
            Dim owb As Object
            Dim osheet As Object
            Dim row_idx As Short
            Dim col_idx As Short

            Try
                ' Excel is driven late-bound through CreateObject, so none of the calls below is
                ' checked at compile time, and an Excel that cannot be started ends in the catch
                ' below.
                oXls = CreateObject("excel.application")
                owb = oXls.Workbooks.open(saveXls)
                osheet = owb.Worksheets.Item(1)
                ' The window stays hidden while cells are written and is shown only once every
                ' grid is exported.
                oXls.Visible = False
                ' Cell A1 gets the year of DtpMdate followed by 년 and the month followed by 월.
                osheet.Cells(1, 1) = DtpMdate.Value.Year & "년 " & DtpMdate.Value.Month & "월"
                Dim ctl As Control
                ' Only DataGridView children of MytableLayoutPanel are exported, each into its own
                ' block of cells.
                For Each ctl In MytableLayoutPanel.Controls
                    '어떤 종류의 컨트롤인지 검사한다.
                    If TypeOf ctl Is DataGridView Then
                        Dim grid As DataGridView
                        grid = CType(ctl, DataGridView)
                        ' The cell coordinates used below are whatever row_idx and col_idx hold
                        ' after this call, which receives the grid's Tag; this method never resets
                        ' them per grid.
                        Xl위치할당(grid.Tag, row_idx, col_idx)

                        '각셀별로 찾아다닌다.
                        For row_cnt As Integer = 0 To grid.RowCount - 1  '행 반복

                            If row_cnt = 0 Then '양력 날자
                                ' From the first row, characters 7 and 8 of column 5 go into the
                                ' block's top cell. When column 1 ends with a closing parenthesis,
                                ' its last seven characters go into the cell to the right.
                                osheet.Cells(row_idx, col_idx) = Mid(grid(5, row_cnt).Value, 7, 2)
                                If Strings.Right(Trim(grid(1, row_cnt).Value), 1) = ")" Then '음력날자
                                    osheet.Cells(row_idx, col_idx + 1) = Strings.Right(Trim(grid(1, row_cnt).Value), 7)
                                End If
                            ElseIf row_cnt = 1 Then
                                ' The second row starts the cell below the top one with a marker
                                ' and column 1's text. Carriage returns are stripped so only line
                                ' feeds remain as breaks inside the cell.
                                osheet.Cells(row_idx + 1, col_idx) = "▶" & Replace(grid(1, row_cnt).Value, vbCr, "")
                            Else
                                ' Every later row is appended to that same cell after a line feed
                                ' (Chr(10)), which Excel shows as a line break, so all entries of
                                ' a grid end up in one cell, one per line.
                                osheet.Cells(row_idx + 1, col_idx) = osheet.Cells(row_idx + 1, col_idx).value & Chr(10) & "▶" & Replace(grid(1, row_cnt).Value, vbCr, "")
                            End If


                        Next

                    End If
                Next

                ' On success the workbook stays open and unsaved in a visible Excel window for the
                ' user; it is neither closed nor released here.
                oXls.Visible = True
            Catch ex As Exception
                ' On failure the workbook is closed without saving and Excel is quit and released
                ' so no hidden Excel process remains; errors during that cleanup are ignored.
                MsgBox(ex.ToString)
                If oXls IsNot Nothing Then
                    Try
                        If owb IsNot Nothing Then owb.Close(False)
                        oXls.Quit()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(oXls)
                    Catch
                    End Try
                    oXls = Nothing
                End If
            End Try

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region 'MnuExcel_Click

#Region "월간 왼쪽 할당"
    ''' <summary>
    ''' Rebuilds the panel area from scratch on every call, so it can be run after any checkbox
    ''' change without leftovers from the previous arrangement.
    ''' </summary>
    Sub MonthLeftSort()

        Dim index As Short = 0

        ' Row 0 holds each chosen header panel and row 1 the control docked under it; the panel
        ' count is the second dimension because ReDim Preserve can only resize the last one.
        Dim ctlMonthArr(1, 0) As Control

        Try
            ' Every panel starts hidden so unchecked ones drop out; only checked ones are shown
            ' again below.
            pnlDayMemo.Visible = False
            txtDayMemo.Visible = False
            pnlMonthMemo.Visible = False
            txtMonthMemo.Visible = False
            pnlTodo.Visible = False
            GrdTodo.Visible = False
            pnlCategoryiLjung.Visible = False
            GrdCategoryiLjung.Visible = False
            pnlCategoryHoliday.Visible = False
            GrdCategoryHoliday.Visible = False

            ' Clearing these panes removes the previous nesting, including the split containers
            ' placed in them, before a new chain is built.
            spcMonth2.Panel2.Controls.Clear()
            spcMonth3.Panel2.Controls.Clear()
            spcMonth4.Panel2.Controls.Clear()
            spcMonth5.Panel2.Controls.Clear()
            spcMonth6.Panel2.Controls.Clear()

            spcMonth3.Visible = False
            spcMonth4.Visible = False
            spcMonth5.Visible = False
            spcMonth6.Visible = False

            ' The checkboxes are tested in a fixed order, which sets the top-to-bottom order of
            ' the panels: day memo, month memo, to-do, then the two category grids.
            If chkDayMemo.Checked = True Then

                index = index + 1

                ReDim Preserve ctlMonthArr(1, index - 1)

                ctlMonthArr(0, index - 1) = pnlDayMemo
                ctlMonthArr(1, index - 1) = txtDayMemo

                pnlDayMemo.Visible = True
                txtDayMemo.Visible = True

                ' Before frmload_plag is set, panels are arranged without loading their data.
                If frmload_plag Then
                    DayMemoQuery()
                End If
            End If

            If chkMonthMemo.Checked = True Then

                index = index + 1
                ReDim Preserve ctlMonthArr(1, index - 1)

                ctlMonthArr(0, index - 1) = pnlMonthMemo
                ctlMonthArr(1, index - 1) = txtMonthMemo


                pnlMonthMemo.Visible = True
                txtMonthMemo.Visible = True

                If frmload_plag Then
                    MonthMemo조회()
                End If
            End If

            If chkTodo.Checked = True Then

                index = index + 1

                ReDim Preserve ctlMonthArr(1, index - 1)

                ctlMonthArr(0, index - 1) = pnlTodo
                ctlMonthArr(1, index - 1) = GrdTodo

                pnlTodo.Visible = True
                GrdTodo.Visible = True

                If frmload_plag Then
                    GrdTodoQuery()
                End If

            End If

            If chkCategoryiLjung.Checked = True Then

                index = index + 1
                ReDim Preserve ctlMonthArr(1, index - 1)

                ctlMonthArr(0, index - 1) = pnlCategoryiLjung
                ctlMonthArr(1, index - 1) = GrdCategoryiLjung


                pnlCategoryiLjung.Visible = True
                GrdCategoryiLjung.Visible = True
                ' Either category checkbox reloads both category grids.
                If frmload_plag Then
                    GrdCategoryiLjungView()
                    GrdCategoryHolidayView()
                End If

            End If

            If chkCategoriHoliday.Checked = True Then

                index = index + 1
                ReDim Preserve ctlMonthArr(1, index - 1)

                ctlMonthArr(0, index - 1) = pnlCategoryHoliday
                ctlMonthArr(1, index - 1) = GrdCategoryHoliday


                pnlCategoryHoliday.Visible = True
                GrdCategoryHoliday.Visible = True
                If frmload_plag Then
                    GrdCategoryiLjungView()
                    GrdCategoryHolidayView()
                End If
            End If

            ' With nothing checked nothing is added and the column widths below stay as they were;
            ' ChkDayMemo_Click keeps at least one box checked.
            If index = 0 Then
                Exit Sub
            End If

            ' n chosen panels use a chain of n - 1 split containers, each placed in the second
            ' pane of the one before; the last container's second pane holds the last panel.
            Select Case index
                Case 1
                    spcMonth2.Panel2.Controls.Add(ctlMonthArr(0, 0))
                    spcMonth2.Panel2.Controls.Add(ctlMonthArr(1, 0))
                    ' The header docks to the top. The content is brought to the front before it
                    ' is docked Fill, because docking lays out controls from back to front; the
                    ' front-most Fill control then takes only the space left under the header.
                    ctlMonthArr(0, 0).Dock = DockStyle.Top
                    ctlMonthArr(1, 0).BringToFront()
                    ctlMonthArr(1, 0).Dock = DockStyle.Fill

                Case 2
                    spcMonth3.Visible = True
                    spcMonth2.Panel2.Controls.Add(spcMonth3)
                    spcMonth3.Dock = DockStyle.Fill
                    spcMonth3.SplitterDistance = spcMonth3.Height * 50 / 100
                    spcMonth3.Panel1.Controls.Add(ctlMonthArr(0, 0))
                    spcMonth3.Panel1.Controls.Add(ctlMonthArr(1, 0))
                    spcMonth3.Panel2.Controls.Add(ctlMonthArr(0, 1))
                    spcMonth3.Panel2.Controls.Add(ctlMonthArr(1, 1))
                    ctlMonthArr(0, 0).Dock = DockStyle.Top
                    ctlMonthArr(1, 0).BringToFront()
                    ctlMonthArr(1, 0).Dock = DockStyle.Fill

                    ctlMonthArr(0, 1).Dock = DockStyle.Top
                    ctlMonthArr(1, 1).BringToFront()
                    ctlMonthArr(1, 1).Dock = DockStyle.Fill

                Case 3
                    spcMonth3.Visible = True
                    spcMonth4.Visible = True
                    spcMonth2.Panel2.Controls.Add(spcMonth3)
                    spcMonth3.Panel2.Controls.Add(spcMonth4)
                    spcMonth3.Dock = DockStyle.Fill
                    spcMonth4.Dock = DockStyle.Fill
                    ' 33% for the first panel, then half of the remaining 67%, gives each of the
                    ' three panels roughly a third.
                    spcMonth3.SplitterDistance = spcMonth3.Height * 33 / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * 50 / 100

                    spcMonth3.Panel1.Controls.Add(ctlMonthArr(0, 0))
                    spcMonth3.Panel1.Controls.Add(ctlMonthArr(1, 0))
                    spcMonth4.Panel1.Controls.Add(ctlMonthArr(0, 1))
                    spcMonth4.Panel1.Controls.Add(ctlMonthArr(1, 1))
                    spcMonth4.Panel2.Controls.Add(ctlMonthArr(0, 2))
                    spcMonth4.Panel2.Controls.Add(ctlMonthArr(1, 2))

                    ctlMonthArr(0, 0).Dock = DockStyle.Top
                    ctlMonthArr(1, 0).BringToFront()
                    ctlMonthArr(1, 0).Dock = DockStyle.Fill

                    ctlMonthArr(0, 1).Dock = DockStyle.Top
                    ctlMonthArr(1, 1).BringToFront()
                    ctlMonthArr(1, 1).Dock = DockStyle.Fill

                    ctlMonthArr(0, 2).Dock = DockStyle.Top
                    ctlMonthArr(1, 2).BringToFront()
                    ctlMonthArr(1, 2).Dock = DockStyle.Fill

                Case 4
                    spcMonth3.Visible = True
                    spcMonth4.Visible = True
                    spcMonth5.Visible = True
                    spcMonth2.Panel2.Controls.Add(spcMonth3)
                    spcMonth3.Panel2.Controls.Add(spcMonth4)
                    spcMonth4.Panel2.Controls.Add(spcMonth5)
                    spcMonth3.Dock = DockStyle.Fill
                    spcMonth4.Dock = DockStyle.Fill
                    spcMonth5.Dock = DockStyle.Fill

                    spcMonth3.SplitterDistance = spcMonth3.Height * 25 / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * 33 / 100
                    spcMonth5.SplitterDistance = spcMonth5.Height * 50 / 100

                    spcMonth3.Panel1.Controls.Add(ctlMonthArr(0, 0))
                    spcMonth3.Panel1.Controls.Add(ctlMonthArr(1, 0))
                    spcMonth4.Panel1.Controls.Add(ctlMonthArr(0, 1))
                    spcMonth4.Panel1.Controls.Add(ctlMonthArr(1, 1))
                    spcMonth5.Panel1.Controls.Add(ctlMonthArr(0, 2))
                    spcMonth5.Panel1.Controls.Add(ctlMonthArr(1, 2))
                    spcMonth5.Panel2.Controls.Add(ctlMonthArr(0, 3))
                    spcMonth5.Panel2.Controls.Add(ctlMonthArr(1, 3))

                    ctlMonthArr(0, 0).Dock = DockStyle.Top
                    ctlMonthArr(1, 0).BringToFront()
                    ctlMonthArr(1, 0).Dock = DockStyle.Fill
                    ctlMonthArr(0, 1).Dock = DockStyle.Top
                    ctlMonthArr(1, 1).BringToFront()
                    ctlMonthArr(1, 1).Dock = DockStyle.Fill

                    ctlMonthArr(0, 2).Dock = DockStyle.Top
                    ctlMonthArr(1, 2).BringToFront()
                    ctlMonthArr(1, 2).Dock = DockStyle.Fill
                    ctlMonthArr(0, 3).Dock = DockStyle.Top
                    ctlMonthArr(1, 3).BringToFront()
                    ctlMonthArr(1, 3).Dock = DockStyle.Fill

                Case 5

                    spcMonth3.Visible = True
                    spcMonth4.Visible = True
                    spcMonth5.Visible = True
                    spcMonth6.Visible = True
                    spcMonth2.Panel2.Controls.Add(spcMonth3)
                    spcMonth3.Panel2.Controls.Add(spcMonth4)
                    spcMonth4.Panel2.Controls.Add(spcMonth5)
                    spcMonth5.Panel2.Controls.Add(spcMonth6)
                    spcMonth3.Dock = DockStyle.Fill
                    spcMonth4.Dock = DockStyle.Fill
                    spcMonth5.Dock = DockStyle.Fill
                    spcMonth6.Dock = DockStyle.Fill

                    ' These percentages give each of five panels about a fifth of the height: 20%
                    ' of the total, then 25% of the remaining 80%, 33% of 60% and 50% of 40%. The
                    ' Double result is rounded when stored in the integer SplitterDistance.
                    spcMonth3.SplitterDistance = spcMonth3.Height * 20 / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * 25 / 100
                    spcMonth5.SplitterDistance = spcMonth5.Height * 33 / 100
                    spcMonth6.SplitterDistance = spcMonth6.Height * 50 / 100

                    spcMonth3.Panel1.Controls.Add(ctlMonthArr(0, 0))
                    spcMonth3.Panel1.Controls.Add(ctlMonthArr(1, 0))
                    spcMonth4.Panel1.Controls.Add(ctlMonthArr(0, 1))
                    spcMonth4.Panel1.Controls.Add(ctlMonthArr(1, 1))
                    spcMonth5.Panel1.Controls.Add(ctlMonthArr(0, 2))
                    spcMonth5.Panel1.Controls.Add(ctlMonthArr(1, 2))
                    spcMonth6.Panel1.Controls.Add(ctlMonthArr(0, 3))
                    spcMonth6.Panel1.Controls.Add(ctlMonthArr(1, 3))
                    spcMonth6.Panel2.Controls.Add(ctlMonthArr(0, 4))
                    spcMonth6.Panel2.Controls.Add(ctlMonthArr(1, 4))

                    ctlMonthArr(0, 0).Dock = DockStyle.Top
                    ctlMonthArr(1, 0).BringToFront()
                    ctlMonthArr(1, 0).Dock = DockStyle.Fill

                    ctlMonthArr(0, 1).Dock = DockStyle.Top
                    ctlMonthArr(1, 1).BringToFront()
                    ctlMonthArr(1, 1).Dock = DockStyle.Fill
                    ctlMonthArr(0, 2).Dock = DockStyle.Top
                    ctlMonthArr(1, 2).BringToFront()
                    ctlMonthArr(1, 2).Dock = DockStyle.Fill
                    ctlMonthArr(0, 3).Dock = DockStyle.Top
                    ctlMonthArr(1, 3).BringToFront()
                    ctlMonthArr(1, 3).Dock = DockStyle.Fill
                    ctlMonthArr(0, 4).Dock = DockStyle.Top
                    ctlMonthArr(1, 4).BringToFront()
                    ctlMonthArr(1, 4).Dock = DockStyle.Fill
            End Select

            ' Widths are set after the layout so each grid's chosen column spans the grid's new
            ' width; this also runs for grids that are hidden.
            GrdTodo.Columns(1).Width = GrdTodo.Width

            GrdCategoryiLjung.Columns(3).Width = GrdCategoryiLjung.Width

            GrdCategoryHoliday.Columns(3).Width = GrdCategoryHoliday.Width

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try
    End Sub
#End Region

#Region "Private Sub ChkDayMemo_Click("
    ''' <summary>
    ''' Shared Click handler of all five panel checkboxes; when Click is raised, the sender's
    ''' Checked already holds its new state. If that state unchecks the last box, the sender is
    ''' checked again, so MonthLeftSort always gets at least one panel from here.
    ''' </summary>
    Private Sub ChkDayMemo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDayMemo.Click, chkMonthMemo.Click, chkTodo.Click, chkCategoryiLjung.Click, chkCategoriHoliday.Click

        If chkDayMemo.Checked = False And _
           chkMonthMemo.Checked = False And _
            chkTodo.Checked = False And _
            chkCategoryiLjung.Checked = False And _
            chkCategoriHoliday.Checked = False Then
            MsgBox("하나이상은 선택되어야 합니다.")
            CType(sender, CheckBox).Checked = True
        End If

        MonthLeftSort()

        ' All five states are written to the fsched section after each click, not only the one
        ' that changed.
        WriteIni(IniFileName, "fsched", "blnMonthDayMemo", Me.chkDayMemo.Checked)
        WriteIni(IniFileName, "fsched", "blnMonthMonthMemo", Me.chkMonthMemo.Checked)
        WriteIni(IniFileName, "fsched", "blnMonthTodo", Me.chkTodo.Checked)
        WriteIni(IniFileName, "fsched", "blnMonthCategoryiLjung", Me.chkCategoryiLjung.Checked)
        WriteIni(IniFileName, "fsched", "blnMonthCategoryHoliday", Me.chkCategoriHoliday.Checked)

    End Sub
#End Region 'ChkDayMemo_Click

#Region "Private Sub MnuLunarView_Click"
    Private Sub MnuLunarView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLunarView.Click
        ' Pending date and hour changes are saved before the calendar is rebuilt for the current
        ' date; before frmload_plag is set, only the setting is stored.
        If frmload_plag Then
            Save_DateHourUpdate()
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
        End If

        ' The menu's Checked state is saved even when the calendar was not rebuilt.
        WriteIni(IniFileName, "fsched", "blnMonthLunarView", MnuLunarView.Checked)
    End Sub
#End Region 'MnuLunarView_Click

#Region "Private Sub MnuTimeView_Click"
    Private Sub MnuTimeView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTimeView.Click
        Dim on_off, sql As String
        If frmload_plag Then
            Save_DateHourUpdate()
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
        End If

        ' Opens the shared connection if it is not yet open, because the update below needs it.
        If Db_Open_Plag = False Then
            Call DbOpen()
        End If

        ' The option is stored as "1" or "0". The UPDATE has no WHERE clause, so it sets this
        ' column on every row of T_Option.
        on_off = IIf(MnuTimeView.Checked, "1", "0")

        sql = "Update T_Option set f_월간시간표시 = '" & on_off & "'"

        db.ExecuteNonQuery(sql)
    End Sub
#End Region 'MnuTimeView_Click

#Region "Private Sub Mnu일메모추가_Click"
    ''' <summary>
    ''' Also handles double-clicks on txtDayMemo. frmDayMemo serves both day and month memos, told
    ''' apart by its Text. If it is already open it is only brought forward, and the user is told to
    ''' close a month memo first.
    ''' </summary>
    Private Sub Mnu일메모추가_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu일메모추가.Click, txtDayMemo.DoubleClick

        If frmDayMemo.Visible Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If

            Exit Sub
        End If

        ' Opens the memo window with its title and only the date part of DtpMdate, dropping any
        ' time of day.
        frmDayMemo.Show(Me, "일메모", DtpMdate.Value.Date)

    End Sub
#End Region


End Class
