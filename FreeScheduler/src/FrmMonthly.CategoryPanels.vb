' Builds and drives the two category filter grids on the monthly form, one for categories whose
' f_소속 is '일정' and one for '특기', plus the left-panel and top-bar layouts that host them. Each
' *View method first calls its *Set method to rebuild the grid columns, then loads rows from
' T_Categori. Every checkbox toggle, the 완료/미완료 checkboxes and the select-all pictures all funnel
' into CategoryChange. CategoryChange writes each row's f_필터 flag and a three-character summary
' into T_Option.f_필터유무, updates FrmMain's filter menu, and rebuilds the calendar. SubLeftView and
' SubTopView move the date picker and month buttons between two containers and persist the choice
' to the ini file.
Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the 완료/미완료 checkboxes from T_Option and fills GrdCategoryiLjung with the '일정'
    ''' categories. Rows are first collected into parallel arrays and only added to the grid once
    ''' the reader has closed.
    ''' </summary>
    Public Sub GrdCategoryiLjungView()
        'iLjung Categori Grdsetting
        Dim dr As OleDb.OleDbDataReader
        Dim nIndex, i As Int16

        ' Parallel arrays that share one index per category row: filter flag, id, code, display
        ' name, back colour and fore colour.
        Dim blnFilterCategoryiLjung(0) As Boolean
        Dim vCategoryiLjung_id(0) As String
        Dim vCategoryiLjung_상위(0) As String '상위
        Dim vCategoryiLjung_이름(0) As String  '하위
        Dim vCategoryiLjung_색(0) As String
        Dim vCategoryiLjung_글자색(0) As String

        Try
            ' Clears and recreates the grid's columns, so calling this method again never
            ' duplicates rows or columns.
            GrdCategoryiLjungSet()
            If Db_Open_Plag = False Then DbOpen()

            dr = db.ExecuteReader("Select f_필터유무 from T_Option")
            If dr.Read = True Then
                ' Characters 2 and 3 of f_필터유무 hold the 완료 and 미완료 flags that CategoryChange
                ' writes. For "110", 완료 is checked and 미완료 is not. A shorter value such as "00"
                ' yields an empty third character, so 미완료 stays unchecked.
                If Mid$(Trim(dr.Item("f_필터유무")), 2, 1) = "1" Then
                    chk완료.Checked = True
                Else
                    chk완료.Checked = False
                End If
                If Mid$(Trim(dr.Item("f_필터유무")), 3, 1) = "1" Then
                    chk미완료.Checked = True
                Else
                    chk미완료.Checked = False
                End If
            End If
            dr.Close()

            ' Slot 0 is reserved for the "i0" row, so the other rows start at index 1 and nIndex
            ' ends as the total row count.
            nIndex = 1

            dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
            Do While dr.Read()
                ' The "i0" row always lands in slot 0 and is shown first, whatever its f_카테고리순서.
                ' For rows ordered A, i0, B, the arrays become 0=i0, 1=A, 2=B, and nIndex ends at
                ' 3.
                If dr.Item("f_코드") = "i0" Then
                    blnFilterCategoryiLjung(0) = IIf(Trim(dr.Item("f_필터")) = "1", True, False)
                    vCategoryiLjung_id(0) = dr.Item("f_id")
                    vCategoryiLjung_상위(0) = dr.Item("f_코드")
                    ' A blank name is shown as "카테고리없음".
                    vCategoryiLjung_이름(0) = IIf(Trim(dr.Item("f_이름")) = "", "카테고리없음", dr.Item("f_이름"))
                    vCategoryiLjung_색(0) = dr.Item("f_카테고리색")
                    vCategoryiLjung_글자색(0) = dr.Item("f_카테고리글자색")
                Else
                    ' Each array grows by one element, keeping its earlier contents, so all six
                    ' stay the same length.
                    ReDim Preserve blnFilterCategoryiLjung(nIndex)
                    ReDim Preserve vCategoryiLjung_id(nIndex)
                    ReDim Preserve vCategoryiLjung_상위(nIndex)
                    ReDim Preserve vCategoryiLjung_이름(nIndex)
                    ReDim Preserve vCategoryiLjung_색(nIndex)
                    ReDim Preserve vCategoryiLjung_글자색(nIndex)

                    blnFilterCategoryiLjung(nIndex) = IIf(Trim(dr.Item("f_필터")) = "1", True, False)
                    vCategoryiLjung_id(nIndex) = dr.Item("f_id")
                    vCategoryiLjung_상위(nIndex) = dr.Item("f_코드")
                    vCategoryiLjung_이름(nIndex) = IIf(Trim(dr.Item("f_이름")) = "", "카테고리없음", dr.Item("f_이름"))
                    vCategoryiLjung_색(nIndex) = dr.Item("f_카테고리색")
                    vCategoryiLjung_글자색(nIndex) = dr.Item("f_카테고리글자색")

                    nIndex = nIndex + 1
                End If
            Loop
            dr.Close()

            ' The arrays are added in the same column order that GrdCategoryiLjungSet builds:
            ' checkbox, id, code, name.
            For i = 0 To nIndex - 1
                GrdCategoryiLjung.Rows.Add(blnFilterCategoryiLjung(i), vCategoryiLjung_id(i), vCategoryiLjung_상위(i), vCategoryiLjung_이름(i))
                Dim style As DataGridViewCellStyle = New DataGridViewCellStyle
                ' The "i0" row, and any row whose colour is "-1", get an empty style and keep the
                ' grid's default colours. Other rows use their stored ARGB colours.
                If vCategoryiLjung_상위(i) <> "i0" AndAlso vCategoryiLjung_색(i) <> "-1" Then
                    style.BackColor = Color.FromArgb(vCategoryiLjung_색(i))
                    style.ForeColor = Color.FromArgb(vCategoryiLjung_글자색(i))
                End If
                ' The style goes on the row just added, which is the last row at this point.
                GrdCategoryiLjung.Rows(GrdCategoryiLjung.Rows.Count - 1).DefaultCellStyle = style
                style = Nothing
            Next i

            GrdCategoryiLjung.ColumnHeadersVisible = True
            GrdCategoryiLjung.ColumnHeadersVisible = False
            GrdCategoryiLjung.ClearSelection()
        Catch ex As Exception
            ' Any failure while loading is reported in a message box instead of being passed to
            ' the caller.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Fills GrdCategoryHoliday with the '특기' categories the same way, with "t0" taking the
    ''' reserved slot 0. It does not read T_Option and has no Try block, so exceptions reach the
    ''' caller.
    ''' </summary>
    Public Sub GrdCategoryHolidayView()
        Dim dr As OleDb.OleDbDataReader
        Dim nIndex, i As Int16

        Dim blnFilterCategoryHoliday(0) As Boolean
        Dim vCategoryHoliday_id(0) As String
        Dim vCategoryHoliday_상위(0) As String '상위
        Dim vCategoryHoliday_이름(0) As String  '하위
        Dim vCategoryHoliday_색(0) As String
        Dim vCategoryHoliday_글자색(0) As String


        GrdCategoryHolidaySet()
        If Db_Open_Plag = False Then DbOpen()

        nIndex = 1

        dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
        Do While dr.Read()
            If dr.Item("f_코드") = "t0" Then
                blnFilterCategoryHoliday(0) = IIf(Trim(dr.Item("f_필터")) = "1", True, False)
                vCategoryHoliday_id(0) = dr.Item("f_id")
                vCategoryHoliday_상위(0) = dr.Item("f_코드")
                vCategoryHoliday_이름(0) = IIf(Trim(dr.Item("f_이름")) = "", "카테고리없음", dr.Item("f_이름"))
                vCategoryHoliday_색(0) = dr.Item("f_카테고리색")
                vCategoryHoliday_글자색(0) = dr.Item("f_카테고리글자색")
            Else
                ReDim Preserve blnFilterCategoryHoliday(nIndex)
                ReDim Preserve vCategoryHoliday_id(nIndex)
                ReDim Preserve vCategoryHoliday_상위(nIndex)
                ReDim Preserve vCategoryHoliday_이름(nIndex)
                ReDim Preserve vCategoryHoliday_색(nIndex)
                ReDim Preserve vCategoryHoliday_글자색(nIndex)

                blnFilterCategoryHoliday(nIndex) = IIf(Trim(dr.Item("f_필터")) = "1", True, False)
                vCategoryHoliday_id(nIndex) = dr.Item("f_id")
                vCategoryHoliday_상위(nIndex) = dr.Item("f_코드")
                vCategoryHoliday_이름(nIndex) = IIf(Trim(dr.Item("f_이름")) = "", "카테고리없음", dr.Item("f_이름"))
                vCategoryHoliday_색(nIndex) = dr.Item("f_카테고리색")
                vCategoryHoliday_글자색(nIndex) = dr.Item("f_카테고리글자색")

                nIndex = nIndex + 1

            End If
        Loop
        dr.Close()

        For i = 0 To nIndex - 1
            GrdCategoryHoliday.Rows.Add(blnFilterCategoryHoliday(i), vCategoryHoliday_id(i), vCategoryHoliday_상위(i), vCategoryHoliday_이름(i))
            Dim style As DataGridViewCellStyle = New DataGridViewCellStyle
            If vCategoryHoliday_상위(i) <> "t0" AndAlso vCategoryHoliday_색(i) <> "-1" Then
                style.BackColor = Color.FromArgb(vCategoryHoliday_색(i))
                style.ForeColor = Color.FromArgb(vCategoryHoliday_글자색(i))
            End If
            GrdCategoryHoliday.Rows(GrdCategoryHoliday.Rows.Count - 1).DefaultCellStyle = style
            style = Nothing
        Next i

        GrdCategoryHoliday.ClearSelection()

    End Sub

    ''' <summary>
    ''' Setting ColumnCount to 3 creates three text columns, and the checkbox column is then
    ''' inserted in front. The final layout is 0 = checkbox, 1 = id (hidden), 2 = code (hidden), 3 =
    ''' name, sized to the grid width. CategoryChange reads the id from column 1 and the check from
    ''' column 0, so this order must stay in step.
    ''' </summary>
    Private Sub GrdCategoryiLjungSet()
        GrdCategoryiLjung.Rows.Clear()
        GrdCategoryiLjung.Columns.Clear()  '지우기

        GrdCategoryiLjung.ColumnCount = 3

        Dim chk As New DataGridViewCheckBoxColumn
        With chk
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate = New DataGridViewCheckBoxCell()
            ' Per the existing note, checkbox cells take their colour only from this template
            ' style.
            .CellTemplate.Style.BackColor = Color.Beige   'Checkbox의 경우 색은 여기서만 적용됨
        End With
        GrdCategoryiLjung.Columns.Insert(0, chk)

        '헤드 칼라
        Dim colStyle As DataGridViewCellStyle = GrdCategoryiLjung.ColumnHeadersDefaultCellStyle
        ' colStyle is the grid's own header style object, so these assignments change the header
        ' directly.
        colStyle.BackColor = Color.Navy
        colStyle.ForeColor = Color.White
        colStyle.Font = New Font(GrdCategoryiLjung.Font, FontStyle.Bold)

        '그리드 속성
        With Me.GrdCategoryiLjung
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "grdCategoryiLjung"

            .Columns(0).Visible = True
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(0).Width = 5
            .Columns(3).Width = GrdCategoryiLjung.Width
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False '행 헤더 열 비가시화
            .ColumnHeadersVisible = False '섹션 헤더 행 비가시화
            .Columns(0).Name = "0"
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' GridColor is set twice. The second assignment wins, so the cell lines take the
            ' background colour.
            .GridColor = .BackgroundColor  'grid색 지정
        End With


    End Sub

    ''' <summary>
    ''' Same column layout as GrdCategoryiLjungSet, except that column 0's width, name and
    ''' visibility are left at their defaults.
    ''' </summary>
    Private Sub GrdCategoryHolidaySet()
        GrdCategoryHoliday.Rows.Clear()
        GrdCategoryHoliday.Columns.Clear()  '지우기

        GrdCategoryHoliday.ColumnCount = 3

        Dim chk As New DataGridViewCheckBoxColumn
        With chk
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate = New DataGridViewCheckBoxCell()
            .CellTemplate.Style.BackColor = Color.Beige   'Checkbox의 경우 색은 여기서만 적용됨
        End With
        GrdCategoryHoliday.Columns.Insert(0, chk)

        '헤드 칼라
        Dim colStyle As DataGridViewCellStyle = GrdCategoryHoliday.ColumnHeadersDefaultCellStyle
        colStyle.BackColor = Color.Navy
        colStyle.ForeColor = Color.White
        colStyle.Font = New Font(GrdCategoryHoliday.Font, FontStyle.Bold)

        '그리드 속성
        With Me.GrdCategoryHoliday
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "grdCategoryHoliday"
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Width = GrdCategoryHoliday.Width
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False '행 헤더 열 비가시화
            .ColumnHeadersVisible = False '섹션 헤더 행 비가시화
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .GridColor = .BackgroundColor  'grid색 지정
        End With


    End Sub

    ''' <summary>
    ''' Clicking a cell clears the highlight, so rows never stay shown as selected.
    ''' </summary>
    Private Sub GrdCategoryiLjung_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryiLjung.CellClick
        GrdCategoryiLjung.ClearSelection()
    End Sub


    ''' <summary>
    ''' Flips the checkbox of the clicked row from whichever cell was clicked, then saves and
    ''' applies the filter at once.
    ''' </summary>
    Private Sub GrdCategoryiLjung_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryiLjung.CellContentClick
        Dim cell As DataGridViewCell = GrdCategoryiLjung.Rows(e.RowIndex).Cells(0)
        cell.Value = Not cell.Value
        CategoryChange()
    End Sub

    ''' <summary>
    ''' Saves every row's check state to T_Categori, so each toggle rewrites all category rows of
    ''' both grids. It then computes the overall filter flag, stores the summary in T_Option,
    ''' restyles FrmMain.FilterMenu and redraws the calendar for the date in DtpMdate.
    ''' </summary>
    Public Sub CategoryChange()
        Dim Sql As String
        Dim c_i As Int16 = 0
        Dim c_l As Int16 = 0
        Dim c_General As Boolean = False


        Dim FilterResult As String
        Dim blnF완료 As String = ""
        Dim blnF미완료 As String = ""
        Dim strFilter_YN As String = ""
        Dim c_iCheck As Int16 = 0
        Dim c_lCheck As Int16 = 0
        If Db_Open_Plag = False Then DbOpen()

        ' c_iCheck counts checked rows. c_General records whether any category in either grid is
        ' checked.
        For c_i = 0 To GrdCategoryiLjung.Rows.Count - 1
            If GrdCategoryiLjung.Rows(c_i).Cells(0).Value = True Then
                c_iCheck = c_iCheck + 1

                ' Matches the row by comparing the string form of f_id with Str() of the hidden id
                ' column value.
                Sql = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(GrdCategoryiLjung.Item(1, c_i).Value) & "'"
                db.ExecuteNonQuery(Sql)
                c_General = True
            Else
                Sql = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(GrdCategoryiLjung.Item(1, c_i).Value) & "'"
                db.ExecuteNonQuery(Sql)
            End If

        Next c_i

        For c_l = 0 To GrdCategoryHoliday.Rows.Count - 1

            If GrdCategoryHoliday.Rows(c_l).Cells(0).Value = True Then
                c_lCheck = c_lCheck + 1
                Sql = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(GrdCategoryHoliday.Item(1, c_l).Value) & "'"
                db.ExecuteNonQuery(Sql)
                c_General = True
            Else
                Sql = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(GrdCategoryHoliday.Item(1, c_l).Value) & "'"
                db.ExecuteNonQuery(Sql)
            End If
        Next c_l

        ' FilterResult is "1" when at least one category or either completion checkbox is checked.
        ' The 완료/미완료 characters are filled only in that case; otherwise 미완료 stays "".
        If c_General = True Or chk미완료.Checked = True Or chk완료.Checked = True Then
            If chk미완료.Checked = True Then
                blnF미완료 = "1"
            Else
                blnF미완료 = "0"
            End If
            If chk완료.Checked = True Then
                blnF완료 = "1"
            Else
                blnF완료 = "0"
            End If
            FilterResult = "1"
        Else
            blnF완료 = "0"
            FilterResult = "0"
        End If

        'Categoty 및 특기일정이 전체 선택된 경우 혹은 선택되지 않았을 경우
        If c_iCheck = c_i And chk미완료.Checked = True And chk완료.Checked = True And c_lCheck = c_l Then
            ' After each For loop finishes, its counter equals the grid's row count, so c_iCheck =
            ' c_i means every row is checked. When every category and both completion boxes are
            ' selected, the filter counts as off.
            FilterResult = "0"
        End If
        ' Nothing selected anywhere also counts as off.
        If c_iCheck = 0 And chk미완료.Checked = False And chk완료.Checked = False And c_lCheck = 0 Then
            FilterResult = "0"
        End If

        ' Examples: one category plus 완료 gives "1"&"1"&"0" = "110". Nothing selected gives
        ' "0"&"0"&"" = "00".
        strFilter_YN = FilterResult & blnF완료 & blnF미완료

        ' This statement has no WHERE clause, so it updates every T_Option row.
        Sql = "Update T_Option set f_필터유무 = '" & strFilter_YN & "'"
        db.ExecuteNonQuery(Sql)

        ' The menu shows "필터ON(&C)" on a pink background in bold 12 pt while filtering, and the
        ' plain 9 pt text otherwise.
        If FilterResult = "1" Then
            FrmMain.FilterMenu.Text = "필터ON(&C)"
            FrmMain.FilterMenu.BackColor = Color.Pink
            FrmMain.FilterMenu.Font = New Font(FrmMain.FilterMenu.Font.FontFamily, 12, FontStyle.Bold)
        Else
            FrmMain.FilterMenu.Text = "필터(&C)"
            FrmMain.FilterMenu.BackColor = Color.Transparent
            FrmMain.FilterMenu.Font = New Font(FrmMain.FilterMenu.Font.FontFamily, 9, FontStyle.Regular)
        End If
        ' After saving, FrmMain's today-alarm grid and the month calendar are reloaded so they
        ' reflect the new filter.
        Save_DateHourUpdate()

        FrmMain.Grd오늘알람조회()
        Calender_build(CStr(DtpMdate.Value.Year), CStr(DtpMdate.Value.Month), CStr(DtpMdate.Value.Day))
    End Sub

    Private Sub GrdCategoryHoliday_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryHoliday.CellClick
        GrdCategoryHoliday.ClearSelection()
    End Sub

    Private Sub GrdCategoryHoliday_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryHoliday.CellContentClick
        Dim cell As DataGridViewCell = GrdCategoryHoliday.Rows(e.RowIndex).Cells(0)
        cell.Value = Not cell.Value
        CategoryChange()
    End Sub

    ''' <summary>
    ''' Handles both completion checkboxes. Click fires after the Checked value changes, so
    ''' CategoryChange sees the new state.
    ''' </summary>
    Private Sub Chk완료_Click(sender As Object, e As EventArgs) Handles chk완료.Click, chk미완료.Click
        CategoryChange()
    End Sub

    Private Sub ChkCategoryiLjung_CheckedChanged(sender As Object, e As EventArgs) Handles chkCategoryiLjung.CheckedChanged
    End Sub

    ''' <summary>
    ''' Tag "A" means the next click checks every row and switches Tag to "N". Any other Tag value
    ''' unchecks every row and sets it back to "A". One CategoryChange call then saves all rows.
    ''' </summary>
    Private Sub PiciLjungAll_Click(sender As Object, e As EventArgs) Handles piciLjungAll.Click
        Dim a As Int16
        If piciLjungAll.Tag = "A" Then
            piciLjungAll.Tag = "N"
            For a = 0 To GrdCategoryiLjung.Rows.Count - 1
                GrdCategoryiLjung.Rows(a).Cells(0).Value = True
            Next a
        Else
            piciLjungAll.Tag = "A"
            For a = 0 To GrdCategoryiLjung.Rows.Count - 1
                GrdCategoryiLjung.Rows(a).Cells(0).Value = False
            Next a
        End If
        CategoryChange()

    End Sub

    ''' <summary>
    ''' Same select-all toggle as above, for the '특기' grid.
    ''' </summary>
    Private Sub PicHolidayAll_Click(sender As Object, e As EventArgs) Handles picHolidayAll.Click
        Dim a As Int16
        If picHolidayAll.Tag = "A" Then
            picHolidayAll.Tag = "N"
            For a = 0 To GrdCategoryHoliday.Rows.Count - 1
                GrdCategoryHoliday.Rows(a).Cells(0).Value = True
            Next a
        Else
            picHolidayAll.Tag = "A"
            For a = 0 To GrdCategoryHoliday.Rows.Count - 1
                GrdCategoryHoliday.Rows(a).Cells(0).Value = False
            Next a
        End If
        CategoryChange()

    End Sub

    ''' <summary>
    ''' While bln삭제중 is True the selection is kept when focus leaves the grid; otherwise it is
    ''' cleared.
    ''' </summary>
    Private Sub GrdCategoryiLjung_LostFocus(sender As Object, e As EventArgs) Handles GrdCategoryiLjung.LostFocus
        If bln삭제중 = True Then Exit Sub
        CType(sender, DataGridView).ClearSelection()
    End Sub

    Private Sub GrdCategoryHoliday_LostFocus(sender As Object, e As EventArgs) Handles GrdCategoryHoliday.LostFocus
        If bln삭제중 = True Then Exit Sub
        CType(sender, DataGridView).ClearSelection()
    End Sub

    Private Sub Btn이전달_Click(sender As Object, e As EventArgs) Handles btn이전달.Click
        Move이전달()
    End Sub

    Private Sub Btn오늘로_Click(sender As Object, e As EventArgs) Handles btn오늘로.Click
        Move오늘()
    End Sub

    Private Sub Btn다음달_Click(sender As Object, e As EventArgs) Handles btn다음달.Click
        Move다음달()
    End Sub


    ''' <summary>
    ''' This picture switches to the top-bar layout, while picTopHide switches back to the left
    ''' panel.
    ''' </summary>
    Private Sub PicLeftHide_Click(sender As Object, e As EventArgs) Handles picLeftHide.Click
        SubTopView()
    End Sub

    Private Sub PicTopHide_Click(sender As Object, e As EventArgs) Handles picTopHide.Click
        SubLeftView()
    End Sub


    ''' <summary>
    ''' Hides the layout panel while it rearranges controls and shows it again at the end. It moves
    ''' the date picker and month buttons into pnlDtpMonth, splits spcMonth1 vertically, saves the
    ''' choice, and reloads each side panel whose checkbox is checked.
    ''' </summary>
    Public Sub SubLeftView()
        MytableLayoutPanel.Visible = False
        picTopHide.Visible = False
        spcMonth2.Visible = True
        pnlDtpMonth.Controls.Add(DtpMdate)
        pnlDtpMonth.Controls.Add(btn이전달)
        pnlDtpMonth.Controls.Add(btn오늘로)
        pnlDtpMonth.Controls.Add(btn다음달)

        ' Fixed positions inside pnlDtpMonth, stacking the picker above a row of three buttons.
        DtpMdate.Location = New Point(14, 12)
        btn이전달.Location = New Point(42, 56)
        btn오늘로.Location = New Point(79, 56)
        btn다음달.Location = New Point(116, 56)

        spcMonth1.Orientation = Windows.Forms.Orientation.Vertical
        WriteIni(IniFileName, "fsched", "bnlMonthLeftView", "True")
        If chkDayMemo.Checked = True Then
            DayMemoQuery()
        End If
        If chkMonthMemo.Checked = True Then
            MonthMemo조회()
        End If
        If chkTodo.Checked = True Then
            GrdTodoQuery()
        End If
        ' Both category grids are rebuilt when either category checkbox is checked.
        If chkCategoryiLjung.Checked = True Or chkCategoriHoliday.Checked = True Then
            GrdCategoryiLjungView()
            GrdCategoryHolidayView()
        End If

        ' The saved splitter width falls back to 222 when the ini has no value.
        spcMonth1.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcMonth1_Width", "222"))
        blnLeftView = True
        ' Runs the splitter-moved handler directly, with no event args, so whatever it does for
        ' the restored width also happens on switching.
        SpcMonth1_SplitterMoved(spcMonth1, Nothing)
        MytableLayoutPanel.Visible = True
    End Sub

    ''' <summary>
    ''' Puts the date picker and month buttons into spcMonth1's top panel as one horizontal strip.
    ''' It then splits spcMonth1 horizontally with a 40-pixel top bar and saves the choice.
    ''' </summary>
    Public Sub SubTopView()
        MytableLayoutPanel.Visible = False
        blnLeftView = False
        WriteIni(IniFileName, "fsched", "bnlMonthLeftView", "False")

        spcMonth2.Visible = False
        spcMonth1.Panel1.Controls.Add(DtpMdate)
        spcMonth1.Panel1.Controls.Add(btn이전달)
        spcMonth1.Panel1.Controls.Add(btn오늘로)
        spcMonth1.Panel1.Controls.Add(btn다음달)

        DtpMdate.Location = New Point(10, 4)
        ' Each control is placed right after the previous one. If DtpMdate is 120 wide, btn이전달
        ' lands at 10 + 120 + 10 = 140, and the next buttons follow with 5-pixel gaps.
        btn이전달.Location = New Point(DtpMdate.Location.X + DtpMdate.Width + 10, 8)
        btn오늘로.Location = New Point(btn이전달.Location.X + btn이전달.Width + 5, 8)
        btn다음달.Location = New Point(btn오늘로.Location.X + btn오늘로.Width + 5, 8)

        picTopHide.Location = New Point(btn다음달.Location.X + btn다음달.Width + 12, 12)
        picTopHide.Visible = True

        spcMonth1.Orientation = Windows.Forms.Orientation.Horizontal
        spcMonth1.SplitterDistance = 40

        MytableLayoutPanel.Visible = True
    End Sub


    ''' <summary>
    ''' An unchecked menu item selects the left-panel layout; a checked one selects the top bar.
    ''' </summary>
    Private Sub MnuLeftHide_Click(sender As Object, e As EventArgs) Handles mnuLeftHide.Click
        If mnuLeftHide.Checked = False Then '좌측보기
            SubLeftView()
        Else
            SubTopView()
        End If
    End Sub


    ''' <summary>
    ''' The memo's WordWrap follows the menu's Checked state, and that same state is saved to the
    ''' ini file.
    ''' </summary>
    Private Sub MnuDayWordWrap_Click(sender As Object, e As EventArgs) Handles mnuDayWordWrap.Click
        If mnuDayWordWrap.Checked = False Then
            txtDayMemo.WordWrap = False
        Else
            txtDayMemo.WordWrap = True
        End If
        WriteIni(IniFileName, "fsched", "blnDayWordWrap", mnuDayWordWrap.Checked) '줄바꿈 확인
    End Sub

    Private Sub MnuMonthWordWrap_Click(sender As Object, e As EventArgs) Handles mnuMonthWordWrap.Click
        If mnuMonthWordWrap.Checked = False Then
            txtMonthMemo.WordWrap = False
        Else
            txtMonthMemo.WordWrap = True
        End If
        WriteIni(IniFileName, "fsched", "blnMonthWordWrap", mnuMonthWordWrap.Checked) '줄바꿈 확인
    End Sub

End Class
