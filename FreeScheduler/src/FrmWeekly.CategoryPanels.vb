' Lets the weekly view's side panel filter schedules by category and by completion state, and
' arranges the form's layout options. Each View method rebuilds its grid through the matching Set
' method and fills it from the T_Categori rows of one group. The first View method also restores
' the two completion checkboxes from T_Option.f_필터유무. Every tick in either grid, the checkboxes or
' the select-all pictures ends in CategoryChange, which writes each row's filter flag and a flag
' string back, restyles the main form's filter menu and rebuilds the calendar. The remaining
' handlers switch between the left and top layouts, save display choices to the ini file and size
' the weekend columns.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

#Region "주간 일정 관리 Categories"

    ''' <summary>
    ''' Rebuilds the schedule-category grid from scratch and restores the completion checkboxes.
    ''' Rows follow f_카테고리순서, except that the row coded "i0" is always placed first. Example: rows
    ''' sorted a, i0, b fill slots 1, 0, 2 and display as i0, a, b. Any error is shown in a message
    ''' box and the remaining steps are skipped.
    ''' </summary>
    Public Sub GrdCategoryiLjungView() 'Grd일정 표시 카테고리 조회

        Dim Rs As OleDb.OleDbDataReader
        Dim i, y As Short
        ' Parallel arrays with one slot per grid row: check state, id, code, name, back color and
        ' text color. Slot 0 is reserved for code "i0".
        Dim fs0(0) As Boolean
        Dim Category0(0), category1(0), Category2(0), Category3(0), Category4(0) As String

        Try
            GrdCategoryiLjungSet()

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' f_필터유무 is read as a flag string: character 2 drives chk완료 and character 3 drives
            ' chk미완료, in the layout CategoryChange writes.
            Rs = db.ExecuteReader("Select f_필터유무 from T_Option")

            If Rs.Read Then
                If Mid(Trim(Rs.Item("f_필터유무")), 2, 1) = "1" Then
                    chk완료.Checked = True
                Else
                    chk완료.Checked = False
                End If
                If Mid(Trim(Rs.Item("f_필터유무")), 3, 1) = "1" Then
                    chk미완료.Checked = True
                Else
                    chk미완료.Checked = False
                End If
            End If
            Rs.Close()
            ' i is the next free slot; starting at 1 keeps slot 0 for the "i0" row wherever it
            ' falls in the sort order.
            i = 1

            Rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")

            While Rs.Read
                If Rs.Item("f_코드") = "i0" Then
                    fs0(0) = IIf(Trim(Rs.Item("f_필터")) = "1", True, False)
                    Category0(0) = Rs.Item("f_id")
                    category1(0) = Rs.Item("f_코드")
                    ' A blank name is displayed as "카테고리없음".
                    Category2(0) = IIf(Trim(Rs.Item("f_이름")) = "", "카테고리없음", Rs.Item("f_이름"))
                    Category3(0) = Rs.Item("f_카테고리색")
                    Category4(0) = Rs.Item("f_카테고리글자색")
                Else
                    ' Grows all six arrays together so that index i exists in each; Preserve keeps
                    ' the rows already read.
                    ReDim Preserve fs0(i), Category0(i), category1(i), Category2(i), Category3(i), Category4(i)
                    fs0(i) = IIf(Trim(Rs.Item("f_필터")) = "1", True, False)
                    Category0(i) = Rs.Item("f_id")
                    category1(i) = Rs.Item("f_코드")
                    Category2(i) = IIf(Trim(Rs.Item("f_이름")) = "", "카테고리없음", Rs.Item("f_이름"))
                    Category3(i) = Rs.Item("f_카테고리색")
                    Category4(i) = Rs.Item("f_카테고리글자색")

                    i += 1
                End If

            End While
            Rs.Close()

            ' Rows are added in the column order the Set method leaves: check, id, code, name. If
            ' no "i0" row was read, slot 0 still becomes an empty first row.
            For y = 0 To i - 1
                GrdCategoryiLjung.Rows.Add(fs0(y), Category0(y), category1(y), Category2(y))
                Dim Style = New DataGridViewCellStyle

                ' The "i0" row and rows whose stored color is "-1" keep the default style. Other
                ' rows take their stored back and text colors, whose text values Option Strict Off
                ' lets FromArgb accept as integers.
                If category1(y) <> "i0" Then
                    If Category3(y) <> "-1" Then
                        Style.BackColor = Color.FromArgb(Category3(y))
                        Style.ForeColor = Color.FromArgb(Category4(y))
                    End If
                End If

                ' The new row is always the last one, so Count - 1 addresses the row just added.
                GrdCategoryiLjung.Rows(GrdCategoryiLjung.Rows.Count - 1).DefaultCellStyle = Style

                Style = Nothing
            Next

            GrdCategoryiLjung.ColumnHeadersVisible = True
            GrdCategoryiLjung.ColumnHeadersVisible = False
            GrdCategoryiLjung.ClearSelection()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same procedure as GrdCategoryiLjungView for the '특기' group, with "t0" as the
    ''' code pinned to the first row. It does not touch the completion checkboxes and has no error
    ''' handler, so exceptions reach the caller.
    ''' </summary>
    Public Sub GrdCategoryHolidayView() 'Grd특기 표시 카테고리 조회

        Dim Rs As OleDb.OleDbDataReader
        Dim i, y As Short
        Dim fs0(0) As Boolean
        Dim Category0(0), category1(0), Category2(0), Category3(0), Category4(0) As String

        GrdCategoryHolidaySet()

        If Db_Open_Plag = False Then
            DbOpen()
        End If

        i = 1

        Rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")

        While Rs.Read
            If Rs.Item("f_코드") = "t0" Then
                fs0(0) = IIf(Trim(Rs.Item("f_필터")) = "1", True, False)
                Category0(0) = Rs.Item("f_id")
                category1(0) = Rs.Item("f_코드")
                Category2(0) = IIf(Trim(Rs.Item("f_이름")) = "", "카테고리없음", Rs.Item("f_이름"))
                Category3(0) = Rs.Item("f_카테고리색")
                Category4(0) = Rs.Item("f_카테고리글자색")
            Else
                ReDim Preserve fs0(i), Category0(i), category1(i), Category2(i), Category3(i), Category4(i)
                fs0(i) = IIf(Trim(Rs.Item("f_필터")) = "1", True, False)
                Category0(i) = Rs.Item("f_id")
                category1(i) = Rs.Item("f_코드")
                Category2(i) = IIf(Trim(Rs.Item("f_이름")) = "", "카테고리없음", Rs.Item("f_이름"))
                Category3(i) = Rs.Item("f_카테고리색")
                Category4(i) = Rs.Item("f_카테고리글자색")

                i += 1
            End If

        End While
        Rs.Close()

        For y = 0 To i - 1
            GrdCategoryHoliday.Rows.Add(fs0(y), Category0(y), category1(y), Category2(y))
            Dim Style = New DataGridViewCellStyle
            If category1(y) <> "t0" Then
                If Category3(y) <> "-1" Then
                    Style.BackColor = Color.FromArgb(Category3(y))
                    Style.ForeColor = Color.FromArgb(Category4(y))
                End If
            End If
            GrdCategoryHoliday.Rows(GrdCategoryHoliday.Rows.Count - 1).DefaultCellStyle = Style

            Style = Nothing
        Next
        GrdCategoryHoliday.ClearSelection()
    End Sub

    ''' <summary>
    ''' Setting ColumnCount to 3 creates three text columns, and inserting the checkbox column at 0
    ''' shifts them to 1, 2 and 3. That is the order View passes to Rows.Add. Columns 1 (id) and 2
    ''' (code) are hidden, and CategoryChange reads the id from column 1.
    ''' </summary>
    Private Sub GrdCategoryiLjungSet()  'Grd일정 표시 카테고리 Set

        GrdCategoryiLjung.Rows.Clear()
        GrdCategoryiLjung.Columns.Clear()

        GrdCategoryiLjung.ColumnCount = 3

        Dim style = New DataGridViewCheckBoxColumn
        style.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

        style.FlatStyle = FlatStyle.Standard
        style.CellTemplate = New DataGridViewCheckBoxCell()
        style.CellTemplate.Style.BackColor = Color.Beige
        GrdCategoryiLjung.Columns.Insert(0, style)

        Dim colStyle As DataGridViewCellStyle = GrdCategoryiLjung.ColumnHeadersDefaultCellStyle
        colStyle.BackColor = Color.Navy
        colStyle.ForeColor = Color.White
        colStyle.Font = New Font(GrdCategoryiLjung.Font, FontStyle.Bold)

        With GrdCategoryiLjung
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "grdCategoryiLjung"
            .Columns(0).Visible = True
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(0).Width = 5
            ' The name column takes the grid's whole width.
            .Columns(3).Width = .Width
            .Columns(3).DefaultCellStyle.Alignment =
                DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode =
                DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .Columns(0).Name = "0"

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' Setting GridColor to the background color replaces the ActiveBorder value set above,
            ' so cell borders blend into the grid.
            .GridColor = .BackgroundColor
        End With
    End Sub

    ''' <summary>
    ''' Builds the holiday grid the same way as GrdCategoryiLjungSet, without setting column 0's
    ''' visibility, width or name.
    ''' </summary>
    Private Sub GrdCategoryHolidaySet()  'Grd특기 표시 카테고리 Set

        GrdCategoryHoliday.Rows.Clear()
        GrdCategoryHoliday.Columns.Clear()
        GrdCategoryHoliday.ColumnCount = 3

        Dim style = New DataGridViewCheckBoxColumn
        style.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

        style.FlatStyle = FlatStyle.Standard
        style.CellTemplate = New DataGridViewCheckBoxCell()
        style.CellTemplate.Style.BackColor = Color.Beige
        GrdCategoryHoliday.Columns.Insert(0, style)

        Dim colStyle As DataGridViewCellStyle = GrdCategoryHoliday.ColumnHeadersDefaultCellStyle
        colStyle.BackColor = Color.Navy
        colStyle.ForeColor = Color.White
        colStyle.Font = New Font(GrdCategoryHoliday.Font, FontStyle.Bold)

        With GrdCategoryHoliday
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "grdCategoryHoliday"
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Width = .Width
            .Columns(3).DefaultCellStyle.Alignment =
                DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode =
                DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .GridColor = .BackgroundColor
        End With
    End Sub

    Private Sub GrdCategoryiLjung_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryiLjung.CellClick
        GrdCategoryiLjung.ClearSelection()
    End Sub
    ''' <summary>
    ''' The handler toggles the check in column 0 itself, whichever cell's content was clicked, and
    ''' then applies the filter at once.
    ''' </summary>
    Private Sub GrdCategoryiLjung_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryiLjung.CellContentClick
        Dim myCurrentCell As DataGridViewCell = _
            GrdCategoryiLjung.Rows(e.RowIndex).Cells(0)
        myCurrentCell.Value = Not myCurrentCell.Value
        CategoryChange()

    End Sub

    ''' <summary>
    ''' Saves the current filter choices and refreshes the views. Each row of both grids writes f_필터
    ''' '1' or '0' for its id. T_Option.f_필터유무 then receives the overall flag, the chk완료 flag and
    ''' the chk미완료 flag, and the main form and calendar are refreshed.
    ''' </summary>
    Public Sub CategoryChange()
        Dim Str1 As String
        Dim Int1, Int2 As Short
        Int1 = 0
        Int2 = 0
        Dim bln체크 As Boolean = False
        Dim Str필터 As String
        Dim Str필터1 As String = ""
        Dim Str필터2 As String = ""
        Dim Str필터3 As String = ""
        Dim int일정카운트 As Short = 0
        Dim int특기카운트 As Short = 0

        If Db_Open_Plag = False Then
            DbOpen()
        End If

        ' After each For loop, Int1 and Int2 equal the row counts; the all-checked test further
        ' down relies on this.
        For Int1 = 0 To GrdCategoryiLjung.Rows.Count - 1
            If GrdCategoryiLjung.Rows(Int1).Cells(0).Value = True Then
                int일정카운트 += 1
                ' The id from hidden column 1 is matched against str(f_id) in SQL. Every row
                ' issues one UPDATE, whether it is checked or not.
                Str1 = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(GrdCategoryiLjung.Item(1, Int1).Value) & "'"
                db.ExecuteNonQuery(Str1)
                bln체크 = True
            Else
                Str1 = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(GrdCategoryiLjung.Item(1, Int1).Value) & "'"
                db.ExecuteNonQuery(Str1)
            End If
        Next
        For Int2 = 0 To GrdCategoryHoliday.Rows.Count - 1
            If GrdCategoryHoliday.Rows(Int2).Cells(0).Value = True Then
                int특기카운트 += 1
                Str1 = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(GrdCategoryHoliday.Item(1, Int2).Value) & "'"
                db.ExecuteNonQuery(Str1)
                bln체크 = True
            Else
                Str1 = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(GrdCategoryHoliday.Item(1, Int2).Value) & "'"
                db.ExecuteNonQuery(Str1)
            End If
        Next

        ' The overall flag is "1" when anything is ticked. When nothing is ticked, only two
        ' characters, "00", are written; on the next read, position 3 is empty and chk미완료 comes
        ' back unchecked.
        If bln체크 = True Or chk미완료.Checked = True Or chk완료.Checked = True Then
            If chk미완료.Checked = True Then
                Str필터2 = "1"
            Else
                Str필터2 = "0"
            End If
            If chk완료.Checked = True Then
                Str필터1 = "1"
            Else
                Str필터1 = "0"
            End If
            Str필터 = "1"
        Else
            Str필터1 = "0"
            Str필터 = "0"
        End If
        ' When everything is ticked, nothing is filtered, so the overall flag drops back to "0".
        ' Example: 3 schedule rows and 2 holiday rows, all checked, with both boxes on, store
        ' "011".
        If int일정카운트 = Int1 And chk미완료.Checked = True And chk완료.Checked = True And int특기카운트 = Int2 Then
            Str필터 = "0"
        End If
        If int일정카운트 = 0 And chk미완료.Checked = False And chk완료.Checked = False And int특기카운트 = 0 Then
            Str필터 = "0"
        End If
        Str필터3 = Str필터 & Str필터1 & Str필터2
        Str1 = "Update T_Option set f_필터유무 = '" & Str필터3 & "'"
        db.ExecuteNonQuery(Str1)

        ' An overall flag of "1" marks the main form's filter menu as active: new text, pink
        ' background, bold 12 pt. Otherwise the menu gets plain 9 pt text.
        If Str필터 = "1" Then
            FrmMain.FilterMenu.Text = "필터ON(&C)"
            FrmMain.FilterMenu.BackColor = Color.Pink
            FrmMain.FilterMenu.Font = New Font(FrmMain.FilterMenu.Font.FontFamily, 12, FontStyle.Bold)
        Else
            FrmMain.FilterMenu.Text = "필터(&C)"
            FrmMain.FilterMenu.BackColor = Color.Transparent
            FrmMain.FilterMenu.Font = New Font(FrmMain.FilterMenu.Font.FontFamily, 9, FontStyle.Regular)
        End If

        ' Runs after all updates, so anything these calls read from T_Categori or T_Option already
        ' holds the new flags.
        Call mdl1.Save_DateHourUpdate()

        FrmMain.Grd오늘알람조회()

        Calender_build()

    End Sub

    Private Sub GrdCategoryHoliday_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryHoliday.CellClick
        GrdCategoryHoliday.ClearSelection()
    End Sub
    Private Sub GrdCategoryHoliday_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryHoliday.CellContentClick
        Dim myCurrentCell As DataGridViewCell = _
            GrdCategoryHoliday.Rows(e.RowIndex).Cells(0)
        myCurrentCell.Value = Not myCurrentCell.Value
        CategoryChange()

    End Sub

    ''' <summary>
    ''' Both completion checkboxes share this handler.
    ''' </summary>
    Private Sub Chk완료_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chk완료.Click, chk미완료.Click
        CategoryChange()
    End Sub

    Private Sub ChkCategoryiLjung_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCategoryiLjung.CheckedChanged

    End Sub

    ''' <summary>
    ''' A Tag of "A" means this click checks every row and flips the Tag to "N". Any other Tag,
    ''' including an unset one, unchecks every row and flips it to "A". CategoryChange then saves
    ''' the result.
    ''' </summary>
    Private Sub PiciLjungAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles piciLjungAll.Click
        Dim Int1 As Short
        If piciLjungAll.Tag = "A" Then
            piciLjungAll.Tag = "N"
            For Int1 = 0 To GrdCategoryiLjung.Rows.Count - 1
                GrdCategoryiLjung.Rows(Int1).Cells(0).Value = True
            Next
        Else
            piciLjungAll.Tag = "A"
            For Int1 = 0 To GrdCategoryiLjung.Rows.Count - 1
                GrdCategoryiLjung.Rows(Int1).Cells(0).Value = False
            Next
        End If
        CategoryChange()
    End Sub

    ''' <summary>
    ''' Same toggle as PiciLjungAll_Click, applied to the holiday grid.
    ''' </summary>
    Private Sub PicHolidayAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picHolidayAll.Click
        Dim Int1 As Short
        If picHolidayAll.Tag = "A" Then
            picHolidayAll.Tag = "N"
            For Int1 = 0 To GrdCategoryHoliday.Rows.Count - 1
                GrdCategoryHoliday.Rows(Int1).Cells(0).Value = True
            Next
        Else
            picHolidayAll.Tag = "A"
            For Int1 = 0 To GrdCategoryHoliday.Rows.Count - 1
                GrdCategoryHoliday.Rows(Int1).Cells(0).Value = False
            Next
        End If
        CategoryChange()
    End Sub

    Private Sub GrdCategoryiLjung_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles GrdCategoryiLjung.LostFocus
        ' Selection is cleared when the grid loses focus, unless bln삭제중 is set.
        If bln삭제중 = False Then
            DirectCast(sender, DataGridView).ClearSelection()
        End If
    End Sub

    Private Sub GrdCategoryHoliday_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles GrdCategoryHoliday.LostFocus
        If bln삭제중 = False Then
            DirectCast(sender, DataGridView).ClearSelection()
        End If
    End Sub
#End Region

#Region "주간보기 Click"
    Private Sub Btn이전주_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn이전주.Click
        Move이전주()
    End Sub

    Private Sub Btn오늘로_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn오늘.Click
        Move오늘()
    End Sub

    Private Sub Btn다음달_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn다음주.Click
        Move다음주()
    End Sub
#End Region

#Region "주간 일정 팝업 메뉴(Right Click) Events (Hide & UnHide)"
    Private Sub PicLeftHide_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picLeftHide.Click
        SubTopView()
    End Sub

    Private Sub PicTopHide_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picTopHide.Click
        SubLeftView()
    End Sub

    ''' <summary>
    ''' Switches to the side layout. The day table is hidden while the calendar and selection panel
    ''' move into PnlCal. The choice is saved, each side panel whose checkbox is on is reloaded, and
    ''' the splitter is restored from the ini file (222 if the value is absent).
    ''' </summary>
    Sub SubLeftView()
        MytableLayoutPanel.Visible = False
        picTopHide.Visible = False
        spcWeekly2.Visible = True
        PnlCal.Controls.Add(WeekCalen)
        PnlCal.Controls.Add(pnlSelect)
        spcWeekly1.Orientation = Orientation.Vertical
        Call WriteIni(IniFileName, "fsched", "bnlWeeklyLeftView", "True")

        If chkDayMemo.Checked = True Then
            DayMemoQuery()
        End If
        If chkMonthMemo.Checked = True Then
            MonthMemo조회()
        End If

        If chkTodo.Checked = True Then
            GrdTodoQuery()
        End If

        ' Both category grids are reloaded if either checkbox is on.
        If chkCategoryiLjung.Checked = True Or chkCategoriHoliday.Checked = True Then
            GrdCategoryiLjungView()
            GrdCategoryHolidayView()
        End If

        spcWeekly1.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcMonth1_Width", "222"))
        blnLeftView = True

        chkDayMemo.Visible = True
        picDayMemo.Visible = True
        chkMonthMemo.Visible = True
        picMonthMemo.Visible = True
        chkTodo.Visible = True
        picTodo.Visible = True
        chkCategoryiLjung.Visible = True
        picCategoryiLjung.Visible = True
        chkCategoriHoliday.Visible = True
        pinCategoryHoliday.Visible = True
        ' The splitter handler is called directly so that dependent sizes update before the table
        ' is shown again.
        SpcWeekly1_SplitterMoved(spcWeekly1, Nothing)
        MytableLayoutPanel.Visible = True

    End Sub

    ''' <summary>
    ''' Switches to the top layout: a two-month calendar in the top split panel, with the selection
    ''' panel and picTopHide placed 18 pixels to its right. All side-panel controls are hidden.
    ''' </summary>
    Sub SubTopView()
        MytableLayoutPanel.Visible = False
        blnLeftView = False
        Call WriteIni(IniFileName, "fsched", "bnlWeeklyLeftView", "False")
        spcWeekly2.Visible = False
        WeekCalen.CalendarDimensions = New Size(2, 1)

        spcWeekly1.Orientation = Orientation.Horizontal

        ' Set after CalendarDimensions, so the splitter follows the calendar's height for the new
        ' dimensions, plus a 5-pixel margin.
        spcWeekly1.SplitterDistance = WeekCalen.Height + 5
        spcWeekly1.Panel1.Controls.Add(WeekCalen)
        spcWeekly1.Panel1.Controls.Add(pnlSelect)

        WeekCalen.Location = New Point(5, 5)
        pnlSelect.Location = New Point(WeekCalen.Location.X + WeekCalen.Width + 18, WeekCalen.Location.Y + 50)

        picTopHide.Visible = True
        picTopHide.Location = New Point(WeekCalen.Location.X + WeekCalen.Width + 18, WeekCalen.Location.Y + WeekCalen.Height - 20)
        picTopHide.BringToFront()

        picLeftHide.Visible = False

        chkDayMemo.Visible = False
        picDayMemo.Visible = False
        chkMonthMemo.Visible = False
        picMonthMemo.Visible = False
        chkTodo.Visible = False
        picTodo.Visible = False
        chkCategoryiLjung.Visible = False
        picCategoryiLjung.Visible = False
        chkCategoriHoliday.Visible = False
        pinCategoryHoliday.Visible = False
        MytableLayoutPanel.Visible = True

    End Sub

    Private Sub MnuLeftHide_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLeftHide.Click
        ' An unchecked menu item selects the side layout; a checked one selects the top layout.
        If mnuLeftHide.Checked = False Then
            SubLeftView()
        Else
            SubTopView()
        End If
    End Sub

    Private Sub MnuDayWordWrap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDayWordWrap.Click
        If mnuDayWordWrap.Checked = False Then
            txtDayMemo.WordWrap = False
        Else
            txtDayMemo.WordWrap = True
        End If
        ' The ini value is the Checked Boolean converted to text.
        Call WriteIni(IniFileName, "fsched", "blnDayWordWrap", mnuDayWordWrap.Checked)
    End Sub

    Private Sub MnuMonthWordWrap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMonthWordWrap.Click
        If mnuMonthWordWrap.Checked = False Then
            txtMonthMemo.WordWrap = False
        Else
            txtMonthMemo.WordWrap = True
        End If
        Call WriteIni(IniFileName, "fsched", "blnMonthWordWrap", mnuMonthWordWrap.Checked)
    End Sub

    Private Sub RbtnW1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnW1.Click, rbtnW2.Click, rbtnW3.Click, rbtnW4.Click
        ' Any of the four week-count buttons rebuilds the calendar, provided one of them is
        ' checked.
        If rbtnW1.Checked = True Then
            Calender_build()
        ElseIf rbtnW2.Checked = True Then
            Calender_build()
        ElseIf rbtnW3.Checked = True Then
            Calender_build()
        ElseIf rbtnW4.Checked = True Then
            Calender_build()
        End If
    End Sub

    Private Sub MnuStartSunday_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuStartSunday.Click
        Calender_build()
    End Sub

    '보이는 주 수(1~4주) 저장
    Private Sub RbtnW1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnW1.CheckedChanged, rbtnW2.CheckedChanged, rbtnW3.CheckedChanged, rbtnW4.CheckedChanged
        ' Only the button that becomes checked writes, so the button being unchecked does not
        ' overwrite it. In the names rbtnW1 to rbtnW4 the sixth character is the digit, "1" to
        ' "4".
        If DirectCast(sender, RadioButton).Checked = True Then
            Call WriteIni(IniFileName, "fsched", "blnWeekView1234", Mid(DirectCast(sender, RadioButton).Name, 6, 1))
        End If
    End Sub

    '달력에 주번호 표시
    Private Sub MnuWeekNum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuWeekNum.Click
        WeekCalen.ShowWeekNumbers = mnuWeekNum.Checked

        If Db_Open_Plag = False Then DbOpen()
        ' The update has no WHERE clause, so every T_Option row gets '1' or '0'. OleDb binds the ?
        ' placeholder by position.
        Dim cmd As New OleDb.OleDbCommand("Update T_Option set f_주간달력주번표시 = ?", db.Conn)
        cmd.Parameters.AddWithValue("f_주간달력주번표시", IIf(mnuWeekNum.Checked = True, "1", "0"))
        cmd.ExecuteNonQuery()
        '*****읽은 마지막시간 기록
        Call Save_DateHourUpdate()
    End Sub

    '토,일 칸 크기 조절 (시작요일에 따라 토,일 칸의 열이 다르다)
    Public Sub SubSunMonWidth()
        ' Weekend column indices depend on the start day. A Sunday start puts Sunday at 0 and
        ' Saturday at 6; a Monday start puts Saturday at 5 and Sunday at 6.
        Dim i As Int16
        Dim int일 As Int16 = 0
        Dim int토 As Int16 = 6
        Dim sng토일 As Single = 14.28449
        Dim sng평일 As Single = 14.28449
        If mnuStartSunday.Checked = False Then
            int토 = 5
            int일 = 6
        End If
        ' The value "9" (the default, also written by the equal-width menu) matches no case, so
        ' all seven columns keep 14.28449. Each set of widths sums to about 100. For example, "2"
        ' gives 2 × 8.33329 + 5 × 16.66659 ≈ 100, and "1" gives 0 + 5 × 20 = 100.
        Select Case ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9")
            Case "1" '=== 토,일 칸 숨김
                sng토일 = 0
                sng평일 = 20
            Case "2" '=== 토,일 칸 1/2
                sng토일 = 8.33329
                sng평일 = 16.66659
            Case "3" '=== 토,일 칸 1/3
                sng토일 = 4.7628
                sng평일 = 18.0948
        End Select
        ' Suspending layout lets all seven widths change with a single relayout.
        MytableLayoutPanel.SuspendLayout()
        For i = 0 To 6
            If i = int일 Or i = int토 Then
                MytableLayoutPanel.ColumnStyles().Item(i).Width = sng토일
            Else
                MytableLayoutPanel.ColumnStyles().Item(i).Width = sng평일
            End If
        Next
        MytableLayoutPanel.ResumeLayout()
    End Sub

    '개체 이벤트>메뉴클릭>토,일 칸 동일
    Private Sub Mnu토일칸_동일_Click(sender As Object, e As EventArgs) Handles Mnu토일칸_동일.Click
        ' The value is written before SubSunMonWidth runs, because that method reads it back from
        ' the ini file; the other three width menus follow the same order.
        WriteIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9")
        Call SubSunMonWidth()
    End Sub

    '개체 이벤트>메뉴클릭>토,일 칸 1/2
    Private Sub Mnu토일칸1_2_Click(sender As Object, e As EventArgs) Handles Mnu토일칸1_2.Click
        WriteIni(IniFileName, "fsched", "Weekly_SatSum_Width", "2")
        Call SubSunMonWidth()
    End Sub

    '개체 이벤트>메뉴클릭>토,일 칸 1/3
    Private Sub Mnu토일칸1_3_Click(sender As Object, e As EventArgs) Handles Mnu토일칸1_3.Click
        WriteIni(IniFileName, "fsched", "Weekly_SatSum_Width", "3")
        Call SubSunMonWidth()
    End Sub

    '개체 이벤트>메뉴클릭>토,일 칸 숨김
    Private Sub Mnu토일칸_숨김_Click(sender As Object, e As EventArgs) Handles Mnu토일칸_숨김.Click
        WriteIni(IniFileName, "fsched", "Weekly_SatSum_Width", "1")
        Call SubSunMonWidth()
    End Sub

    '개체 이벤트>Deactivate
    Private Sub FrmWeekly_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' The main form's filter text box is disabled whenever this form loses activation.
        FrmMain.TsTxtFilter.Enabled = False
    End Sub

#End Region

End Class
