' Builds the weekly view's Excel export and lays out its left-hand side panel, and handles the
' checkboxes and menu items that drive both. The export copies a report template into a report
' folder and writes each grid from MytableLayoutPanel into the first worksheet. MonthLeftSort
' gathers the checked sections in a fixed order and stacks them by nesting spcWeekly3 to
' spcWeekly6 inside spcWeekly2.Panel2. The checkbox handler calls MonthLeftSort and saves the
' choices to the INI file. Several steps wait on frmload_plag before they query data or rebuild
' the calendar. The day and month memo commands share frmDayMemo and pass it the date held in
' WeekCalen.Tag.
Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

#Region "엑셀다운로드"

    Private Sub MnuExcel_Click(sender As Object, e As EventArgs) Handles MnuExcel.Click
        Try
            ' 파일 복사 및 워크북 열기
            If Not (System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\report")) Then
                Try
                    Call System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\report")
                Catch Ex As Exception
                    MsgBox(Ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
            Dim originalFilePath As String = My.Application.Info.DirectoryPath & "\rptmonthxls.rpt"
            ' Excel opens and edits only the copy in the report folder, so the template in the
            ' application folder stays unchanged.
            Dim copiedFilePath As String = My.Application.Info.DirectoryPath & "\report\주간보기.xls"
            Try
                ' Each export overwrites the previous file. A failed copy is reported and the
                ' export stops, so an older file at the destination is never reused.
                System.IO.File.Copy(originalFilePath, copiedFilePath, True)
            Catch ex As Exception
                MsgBox(ex.ToString)
                Exit Sub
            End Try


            ' 엑셀 열기
            Dim xlapp As Object = Nothing
            Try
                Dim xlbk As Object
                Dim xlsheet As Object

                ' Late binding through CreateObject starts Excel as a COM server. The workbook is
                ' filled while Excel stays hidden and is shown only at the end.
                xlapp = CreateObject("excel.application")
                xlbk = xlapp.Workbooks().open(copiedFilePath)
                xlsheet = xlbk.Worksheets().Item(1)
                xlapp.Visible = False

                xlsheet.Cells(1, 1) = "주간일정"

                ' 날짜별로 일정 구성하기
                Dim i As Integer
                Dim x As Short
                Dim y As Short
                Dim item As Windows.Forms.Control

                ' Each DataGridView in the layout panel is exported as one block, and other
                ' controls are skipped. The grid's Tag goes to Xl위치할당, and the writes below use x
                ' and y as they stand after that call.
                For Each item In MytableLayoutPanel.Controls
                    If TypeOf (item) Is DataGridView Then
                        Dim DataGridView1 As DataGridView
                        DataGridView1 = item
                        Call Xl위치할당(DataGridView1.Tag, x, y)
                        For i = 0 To DataGridView1.RowCount - 1
                            ' Row 0 supplies the day: characters 7 and 8 of column 5 go to (x, y),
                            ' so a value of 20240315 gives 15. If column 1 of that row ends with a
                            ' closing parenthesis, its last seven characters go to the cell to the
                            ' right.
                            If i = 0 Then
                                xlsheet.Cells(x, y) = Mid(DataGridView1.Item(5, i).Value, 7, 2)
                                If Strings.Right(Trim(DataGridView1.Item(1, i).Value), 1) = ")" Then
                                    xlsheet.Cells(x, y + 1) = Strings.Right(Trim(DataGridView1.Item(1, i).Value), 7)
                                End If
                            ElseIf i = 1 Then
                                xlsheet.Cells(x + 1, y) = "▶" & Replace(DataGridView1.Item(1, i).Value, vbCr, "")
                            Else
                                xlsheet.Cells(x + 1, y) = xlsheet.Cells(x + 1, y).value & vbLf & "▶" & Replace(DataGridView1.Item(1, i).Value, vbCr, "")
                            End If
                        Next
                    End If
                Next

                ' Shown only after every grid has been written, so the user sees the finished
                ' sheet.
                xlapp.Visible = True

            Catch ex As Exception
                ' If the export fails partway, the half-filled workbook is made visible instead of
                ' being left in a hidden Excel process.
                If xlapp IsNot Nothing Then xlapp.Visible = True
                MsgBox(ex.ToString)
            End Try
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

#Region " 왼편 정렬하기 "
    Public Sub MonthLeftSort()
        Dim Num As Short = 0
        Dim Col(1, 0) As Control

        Try
            ' Every section starts hidden, and only the checked ones are made visible again below.
            ' Unchecked sections therefore disappear even if they still have a parent somewhere.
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

            ' Clearing these Panel2 containers detaches the previous chain of nested split
            ' containers. The chain is then rebuilt for the new count instead of being added
            ' twice.
            spcWeekly2.Panel2.Controls.Clear()
            spcWeekly3.Panel2.Controls.Clear()
            spcWeekly4.Panel2.Controls.Clear()
            spcWeekly5.Panel2.Controls.Clear()
            spcWeekly6.Panel2.Controls.Clear()

            spcWeekly3.Visible = False
            spcWeekly4.Visible = False
            spcWeekly5.Visible = False
            spcWeekly6.Visible = False

            If chkDayMemo.Checked = True Then
                Num = Num + 1
                ' ReDim Preserve can only grow the last dimension, which is why sections are
                ' columns rather than rows. Entries already stored survive the resize.
                ReDim Preserve Col(1, Num - 1)
                Col(0, Num - 1) = pnlDayMemo
                Col(1, Num - 1) = txtDayMemo
                pnlDayMemo.Visible = True
                txtDayMemo.Visible = True
                ' Data is loaded only after the form has finished loading. During load the section
                ' is placed but left empty.
                If frmload_plag = True Then Call DayMemoQuery()
            End If

            If chkMonthMemo.Checked = True Then

                Num = Num + 1
                ReDim Preserve Col(1, Num - 1)
                Col(0, Num - 1) = pnlMonthMemo
                Col(1, Num - 1) = txtMonthMemo
                pnlMonthMemo.Visible = True
                txtMonthMemo.Visible = True
                If frmload_plag = True Then Call MonthMemo조회()
            End If

            If chkTodo.Checked = True Then

                Num = Num + 1
                ReDim Preserve Col(1, Num - 1)
                Col(0, Num - 1) = pnlTodo
                Col(1, Num - 1) = GrdTodo
                pnlTodo.Visible = True
                GrdTodo.Visible = True
                If frmload_plag = True Then Call GrdTodoQuery()
            End If

            If chkCategoryiLjung.Checked = True Then

                Num = Num + 1
                ReDim Preserve Col(1, Num - 1)
                Col(0, Num - 1) = pnlCategoryiLjung
                Col(1, Num - 1) = GrdCategoryiLjung
                pnlCategoryiLjung.Visible = True
                GrdCategoryiLjung.Visible = True
                ' Either category section refreshes both category grids, so checking one also
                ' reloads the other's data.
                If frmload_plag = True Then Call GrdCategoryiLjungView()
                If frmload_plag = True Then Call GrdCategoryHolidayView()
            End If


            If chkCategoriHoliday.Checked = True Then

                Num = Num + 1
                ReDim Preserve Col(1, Num - 1)
                Col(0, Num - 1) = pnlCategoryHoliday
                Col(1, Num - 1) = GrdCategoryHoliday
                pnlCategoryHoliday.Visible = True
                GrdCategoryHoliday.Visible = True
                If frmload_plag = True Then Call GrdCategoryiLjungView()
                If frmload_plag = True Then Call GrdCategoryHolidayView()
            End If

            ' With nothing checked, no container is filled and the column widths below are not
            ' reset. The checkbox handler prevents this case when it comes from a click.
            If Num = 0 Then Exit Sub
            Select Case Num
                ' A single section goes straight into spcWeekly2.Panel2, with no nested split
                ' container.
                Case 1
                    ' spcWeekly2의 패널2 설정
                    spcWeekly2.Panel2.Controls.Add(Col(0, 0))
                    spcWeekly2.Panel2.Controls.Add(Col(1, 0))
                    Col(0, 0).Dock = DockStyle.Top
                    ' WinForms docks controls in reverse z-order. The Fill control is brought to
                    ' the front so it is laid out after the Top header and takes only the space
                    ' below it.
                    Col(1, 0).BringToFront()
                    Col(1, 0).Dock = DockStyle.Fill

                Case 2
                    ' spcWeekly2의 패널2에 spcWeekly3 설정, spcWeekly3의 패널1 설정, spcWeekly3의 패널2 설정
                    spcWeekly3.Visible = True

                    spcWeekly2.Panel2.Controls.Add(spcWeekly3)
                    spcWeekly3.Dock = DockStyle.Fill
                    ' The splitter is set after the container is docked, so Height is already the
                    ' filled size. 50 percent gives two equal halves.
                    spcWeekly3.SplitterDistance = spcWeekly3.Height * 50 / 100


                    spcWeekly3.Panel1.Controls.Add(Col(0, 0))
                    spcWeekly3.Panel1.Controls.Add(Col(1, 0))

                    spcWeekly3.Panel2.Controls.Add(Col(0, 1))
                    spcWeekly3.Panel2.Controls.Add(Col(1, 1))
                    Col(0, 0).Dock = DockStyle.Top
                    Col(1, 0).BringToFront()
                    Col(1, 0).Dock = DockStyle.Fill

                    Col(0, 1).Dock = DockStyle.Top
                    Col(1, 1).BringToFront()
                    Col(1, 1).Dock = DockStyle.Fill
                Case 3
                    spcWeekly3.Visible = True
                    spcWeekly4.Visible = True
                    ' spcWeekly2의 패널2에 spcWeekly3 설정, spcWeekly3의 패널2에 spcWeekly4 설정
                    spcWeekly2.Panel2.Controls.Add(spcWeekly3)
                    spcWeekly3.Panel2.Controls.Add(spcWeekly4)
                    spcWeekly3.Dock = DockStyle.Fill
                    spcWeekly4.Dock = DockStyle.Fill
                    ' Each nested splitter takes 1/n of what remains: 33 percent here, then half
                    ' of the remaining two thirds, so three sections get about a third each. With
                    ' a height of 600, spcWeekly3 splits at 198.
                    spcWeekly3.SplitterDistance = spcWeekly3.Height * 33 / 100
                    spcWeekly4.SplitterDistance = spcWeekly4.Height * 50 / 100

                    ' spcWeekly3의 패널1 설정, spcWeekly4의 패널1, 패널2 설정
                    spcWeekly3.Panel1.Controls.Add(Col(0, 0))
                    spcWeekly3.Panel1.Controls.Add(Col(1, 0))
                    spcWeekly4.Panel1.Controls.Add(Col(0, 1))
                    spcWeekly4.Panel1.Controls.Add(Col(1, 1))
                    spcWeekly4.Panel2.Controls.Add(Col(0, 2))
                    spcWeekly4.Panel2.Controls.Add(Col(1, 2))

                    Col(0, 0).Dock = DockStyle.Top
                    Col(1, 0).BringToFront()
                    Col(1, 0).Dock = DockStyle.Fill

                    Col(0, 1).Dock = DockStyle.Top
                    Col(1, 1).BringToFront()
                    Col(1, 1).Dock = DockStyle.Fill

                    Col(0, 2).Dock = DockStyle.Top
                    Col(1, 2).BringToFront()
                    Col(1, 2).Dock = DockStyle.Fill
                Case 4
                    spcWeekly3.Visible = True
                    spcWeekly4.Visible = True
                    spcWeekly5.Visible = True
                    ' spcWeekly2의 패널2에 spcWeekly3 설정, spcWeekly3의 패널2에 spcWeekly4 설정, spcWeekly4의 패널2에 spcWeekly5 설정
                    spcWeekly2.Panel2.Controls.Add(spcWeekly3)
                    spcWeekly3.Panel2.Controls.Add(spcWeekly4)
                    spcWeekly4.Panel2.Controls.Add(spcWeekly5)
                    spcWeekly3.Dock = DockStyle.Fill
                    spcWeekly4.Dock = DockStyle.Fill
                    spcWeekly5.Dock = DockStyle.Fill
                    ' The same rule for four sections: 25, 33 and 50 percent of the successive
                    ' remainders give each section roughly a quarter.
                    spcWeekly3.SplitterDistance = spcWeekly3.Height * 25 / 100
                    spcWeekly4.SplitterDistance = spcWeekly4.Height * 33 / 100
                    spcWeekly5.SplitterDistance = spcWeekly5.Height * 50 / 100

                    ' spcWeekly3의 패널1 설정, spcWeekly4의 패널1, 패널2 설정, spcWeekly5의 패널1, 패널2 설정
                    spcWeekly3.Panel1.Controls.Add(Col(0, 0))
                    spcWeekly3.Panel1.Controls.Add(Col(1, 0))
                    spcWeekly4.Panel1.Controls.Add(Col(0, 1))
                    spcWeekly4.Panel1.Controls.Add(Col(1, 1))
                    spcWeekly5.Panel1.Controls.Add(Col(0, 2))
                    spcWeekly5.Panel1.Controls.Add(Col(1, 2))
                    spcWeekly5.Panel2.Controls.Add(Col(0, 3))
                    spcWeekly5.Panel2.Controls.Add(Col(1, 3))

                    Col(0, 0).Dock = DockStyle.Top
                    Col(1, 0).BringToFront()
                    Col(1, 0).Dock = DockStyle.Fill

                    Col(0, 1).Dock = DockStyle.Top
                    Col(1, 1).BringToFront()
                    Col(1, 1).Dock = DockStyle.Fill

                    Col(0, 2).Dock = DockStyle.Top
                    Col(1, 2).BringToFront()
                    Col(1, 2).Dock = DockStyle.Fill

                    Col(0, 3).Dock = DockStyle.Top
                    Col(1, 3).BringToFront()
                    Col(1, 3).Dock = DockStyle.Fill
                Case 5
                    spcWeekly3.Visible = True
                    spcWeekly4.Visible = True
                    spcWeekly5.Visible = True
                    spcWeekly6.Visible = True
                    ' spcWeekly2의 패널2에 spcWeekly3 설정, spcWeekly3의 패널2에 spcWeekly4 설정, spcWeekly4의 패널2에 spcWeekly5 설정, spcWeekly5의 패널2에 spcWeekly6 설정
                    spcWeekly2.Panel2.Controls.Add(spcWeekly3)
                    spcWeekly3.Panel2.Controls.Add(spcWeekly4)
                    spcWeekly4.Panel2.Controls.Add(spcWeekly5)
                    spcWeekly5.Panel2.Controls.Add(spcWeekly6)
                    spcWeekly3.Dock = DockStyle.Fill
                    spcWeekly4.Dock = DockStyle.Fill
                    spcWeekly5.Dock = DockStyle.Fill
                    spcWeekly6.Dock = DockStyle.Fill
                    ' For five sections, 20, 25, 33 and 50 percent each split the remaining
                    ' height, so every section gets close to a fifth. With a height of 500, the
                    ' first split is at 100.
                    spcWeekly3.SplitterDistance = spcWeekly3.Height * 20 / 100
                    spcWeekly4.SplitterDistance = spcWeekly4.Height * 25 / 100
                    spcWeekly5.SplitterDistance = spcWeekly5.Height * 33 / 100
                    spcWeekly6.SplitterDistance = spcWeekly6.Height * 50 / 100

                    ' spcWeekly3의 패널1 설정, spcWeekly4, spcWeekly5, spcWeekly6의 패널1, 패널2 설정
                    spcWeekly3.Panel1.Controls.Add(Col(0, 0))
                    spcWeekly3.Panel1.Controls.Add(Col(1, 0))
                    spcWeekly4.Panel1.Controls.Add(Col(0, 1))
                    spcWeekly4.Panel1.Controls.Add(Col(1, 1))
                    spcWeekly5.Panel1.Controls.Add(Col(0, 2))
                    spcWeekly5.Panel1.Controls.Add(Col(1, 2))
                    spcWeekly6.Panel1.Controls.Add(Col(0, 3))
                    spcWeekly6.Panel1.Controls.Add(Col(1, 3))
                    spcWeekly6.Panel2.Controls.Add(Col(0, 4))
                    spcWeekly6.Panel2.Controls.Add(Col(1, 4))

                    Col(0, 0).Dock = DockStyle.Top
                    Col(1, 0).BringToFront()
                    Col(1, 0).Dock = DockStyle.Fill

                    Col(0, 1).Dock = DockStyle.Top
                    Col(1, 1).BringToFront()
                    Col(1, 1).Dock = DockStyle.Fill

                    Col(0, 2).Dock = DockStyle.Top
                    Col(1, 2).BringToFront()
                    Col(1, 2).Dock = DockStyle.Fill

                    Col(0, 3).Dock = DockStyle.Top
                    Col(1, 3).BringToFront()
                    Col(1, 3).Dock = DockStyle.Fill

                    Col(0, 4).Dock = DockStyle.Top
                    Col(1, 4).BringToFront()
                    Col(1, 4).Dock = DockStyle.Fill

            End Select
            ' Runs after the layout so each grid already has its new width. The named column is
            ' then stretched to the grid's full width.
            GrdTodo.Columns.Item(1).Width = GrdTodo.Width
            GrdCategoryiLjung.Columns.Item(3).Width = GrdCategoryiLjung.Width
            GrdCategoryHoliday.Columns.Item(3).Width = GrdCategoryHoliday.Width
        Catch Ex As Exception
            MsgBox(Ex.ToString)
        End Try
    End Sub
#End Region

#Region "주간 항목선택 체크박스  클릭"
    ''' <summary>
    ''' Shared by all five section checkboxes. If a click leaves none checked, the clicked box is
    ''' checked again, so at least one section remains. The layout is then rebuilt and all five
    ''' states are saved.
    ''' </summary>
    Private Sub ChkDayMemo_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles chkDayMemo.Click, chkMonthMemo.Click, chkTodo.Click, chkCategoryiLjung.Click, chkCategoriHoliday.Click
        If chkDayMemo.Checked = False And chkMonthMemo.Checked = False And chkTodo.Checked = False And
            chkCategoryiLjung.Checked = False And chkCategoriHoliday.Checked = False Then
            MsgBox("하나이상은 선택되어야 합니다.")
            CType(sender, CheckBox).Checked = True
        End If

        MonthLeftSort()

        ' All five states are written on every click, not only the one that changed, so the INI
        ' file matches every box after each click.
        Call WriteIni(IniFileName, "fsched", "blnMonthDayMemo", chkDayMemo.Checked)
        Call WriteIni(IniFileName, "fsched", "blnMonthMonthMemo", chkMonthMemo.Checked)
        Call WriteIni(IniFileName, "fsched", "blnMonthTodo", chkTodo.Checked)
        Call WriteIni(IniFileName, "fsched", "blnMonthCategoryiLjung", chkCategoryiLjung.Checked)
        Call WriteIni(IniFileName, "fsched", "blnMonthCategoryHoliday", chkCategoriHoliday.Checked)
    End Sub
#End Region

#Region "음력보기"
    ''' <summary>
    ''' The calendar is rebuilt only after the form has loaded. The menu's Checked state, as it
    ''' stands after the click, is saved in either case.
    ''' </summary>
    Private Sub MnuLunarView_Click(sender As Object, e As EventArgs) Handles MnuLunarView.Click
        If frmload_plag = True Then
            Call Calender_build()
        End If

        'ini파일 재설정
        Call WriteIni(IniFileName, "fsched", "blnWeekLunarView", MnuLunarView.Checked)
    End Sub
#End Region

#Region "시간표시"
    Private Sub MnuTimeView_Click(sender As Object, e As EventArgs) Handles MnuTimeView.Click
        Dim strS As String, strT As String

        If frmload_plag = True Then
            Call Calender_build()
        End If

        ' Opens the database first if Db_Open_Plag shows it is not open yet.
        If Db_Open_Plag = False Then Call DbOpen()

        ' The menu state is stored as the text 1 or 0. The update has no WHERE clause, so it sets
        ' that field on every row of T_Option.
        strS = IIf(MnuTimeView.Checked = True, "1", "0")

        strT = "Update T_Option set f_주간시간표시 = '" & strS & "'"
        db.ExecuteNonQuery(strT)

        Call Save_DateHourUpdate()
    End Sub
#End Region

#Region "일메모추가"
    ''' <summary>
    ''' Handles both the menu item and a double-click on the day memo text box. frmDayMemo serves
    ''' both memo kinds, and its caption shows which kind is open. While one kind is showing,
    ''' opening the other is refused and the open form is brought forward.
    ''' </summary>
    Private Sub Mnu일메모추가_Click(sender As Object, e As EventArgs) Handles Mnu일메모추가.Click, txtDayMemo.DoubleClick
        If frmDayMemo.Visible = True Then    '일메모가 실행 중이면
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
            Exit Sub
        End If

        Dim b As Date

        ' WeekCalen.Tag holds an eight-character date such as 20240315, which is rearranged to
        ' 2024-03-15 and converted to Date. A Tag that does not form a valid date raises an error
        ' here, outside any Try.
        b = Mid(WeekCalen.Tag, 1, 4) & "-" & Mid(WeekCalen.Tag, 5, 2) & "-" & Mid(WeekCalen.Tag, 7, 2)
        frmDayMemo.Show(Me, "일메모", b)

    End Sub
#End Region

#Region "일메모 조회"
    ''' <summary>
    ''' Loads the day memo for the date in WeekCalen.Tag into txtDayMemo. It also labels the header
    ''' with the configured memo name plus that month and day. MonthLeftSort calls it when the day
    ''' memo section is shown after load.
    ''' </summary>
    Sub DayMemoQuery()
        Dim sql As String, reader As System.Data.OleDb.OleDbDataReader
        Dim txtdaymem1 As Object

        Try
            If Db_Open_Plag = False Then DbOpen()


            Dim strY As String = WeekCalen.Tag

            sql = "Select f_일메모이름 from T_Option2"
            reader = db.ExecuteReader(sql)
            ' The custom name from T_Option2 is used when a row exists, and the default 일메모
            ' otherwise. With a Tag of 20240315, the label ends in (03월 15일).
            If reader.Read Then
                lblDayMe.Text = Trim(reader("f_일메모이름")) & " (" & Mid(strY, 5, 2) & "월 " & Mid(strY, 7, 2) & "일)"
            Else
                lblDayMe.Text = "일메모 (" & Mid(strY, 5, 2) & "월 " & Mid(strY, 7, 2) & "일)"
            End If
            reader.Close()

            ' Single quotes in the date are doubled so the value cannot end the SQL string early.
            ' Only rows whose f_삭제여부 is 0 are read.
            sql = "Select f_일메모 from T_Daymemo where f_년월일 = '" & Replace(strY, "'", "''") & "' and f_삭제여부 = '0'"

            reader = db.ExecuteReader2(sql)

            If reader.Read Then
                ' Stored line feeds become CR LF so the TextBox shows the line breaks. When no row
                ' matches, the box is cleared.
                txtdaymem1 = Replace(reader("f_일메모"), vbLf, vbCrLf)
                txtDayMemo.Text = txtdaymem1
            Else
                txtDayMemo.Text = ""
            End If
            ToolTipGita.SetToolTip(txtDayMemo, SetWidth(txtDayMemo.Text, txtDayMemo.Font, 630, "주별화면"))

            reader.Close()

            ' Moves the caret to the start so the loaded text does not appear selected.
            txtDayMemo.SelectionStart = 0
            txtDayMemo.SelectionLength = 0
        Catch ex As Exception
            ' The reader is closed only if it is still open, because either query can fail before
            ' or after its own Close.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

#End Region

#Region "월메모추가"
    ''' <summary>
    ''' Follows the same flow as the day memo command but opens frmDayMemo in 월메모 mode. It passes
    ''' the full date from WeekCalen.Tag, not the first day of the month.
    ''' </summary>
    Private Sub Mnu월메모추가_Click(sender As Object, e As EventArgs) Handles Mnu월메모추가.Click
        If frmDayMemo.Visible Then    '메모창이 실행 중이면
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
            Exit Sub
        End If

        Dim b As Date

        b = Mid(WeekCalen.Tag, 1, 4) & "-" & Mid(WeekCalen.Tag, 5, 2) & "-" & Mid(WeekCalen.Tag, 7, 2)
        frmDayMemo.Show(Me, "월메모", b)

    End Sub
#End Region

End Class
