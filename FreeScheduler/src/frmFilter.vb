' Shows the schedule and special-note categories from T_Categori in two check-box grids, with
' completed and uncompleted check boxes, and saves the user's choice as the filter. On load, each
' grid is first built by its 초기화 method and then filled by its 조회 method, which also restores the
' check boxes and status label from the T_Option.f_필터유무 flag string. The confirm button writes
' each row's check to f_필터 and recomputes and saves the flag. It then updates the main form's
' filter menu and reloads the open daily, monthly or weekly view. The no-filter button checks
' everything and reuses that path, while cancel closes without any database write.
Imports System.Data.OleDb

Public Class frmFilter

    ''' <summary>
    ''' Releases the form's resources as it closes.
    ''' </summary>
    Private Sub frmFilter_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MyBase.Dispose()
    End Sub

    Private Sub frmFilter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Grd필터초기화()
        Grd특기필터초기화()
        Grd필터조회()
        Grd특기필터조회()
    End Sub

    Private Sub Grd필터조회()
        Dim dr As OleDbDataReader
        Dim i, k As Short
        Dim bchk(0) As Boolean
        Dim strId(0) As String
        Dim strcode(0) As String
        Dim strname(0) As String
        Dim BClrColor(0) As String
        Dim Fclrcolor(0) As String
        If Db_Open_Plag = False Then DbOpen()

        ' The flag is read by character position: 1 is whether filtering is on, 2 the completed
        ' box, 3 the uncompleted box. A value shorter than three characters leaves the missing
        ' boxes unchecked, since Mid returns an empty string there.
        dr = db.ExecuteReader("Select f_필터유무 from T_Option")
        If dr.Read Then
            If Mid(Trim(dr.Item("f_필터유무")), 1, 1) = "1" Then
                Lbl필터.Text = "일정ㆍ특기사항 필터적용 : ON"
            Else
                Lbl필터.Text = "일정ㆍ특기사항 필터적용 : OFF"
            End If
            If Mid(Trim(dr.Item("f_필터유무")), 2, 1) = "1" Then
                chk완료.Checked = True
            End If
            If Mid(Trim(dr.Item("f_필터유무")), 3, 1) = "1" Then
                chk미완료.Checked = True
            End If
        End If
        dr.Close()
        i = 1
        ' Rows arrive in f_카테고리순서 order, but the row coded i0 always goes to index 0 so it is
        ' listed first, and every other row fills from index 1 on. i ends one past the last filled
        ' index, and a second i0 row would overwrite the first. An empty name is shown as 카테고리없음.
        dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
        While dr.Read
            If dr.Item("f_코드") = "i0" Then
                bchk(0) = IIf(Trim(dr.Item("f_필터")) = "1", True, False)
                strId(0) = dr.Item("f_id")
                strcode(0) = dr.Item("f_코드")
                strname(0) = IIf(Trim(dr.Item("f_이름")) = "", "카테고리없음", dr.Item("f_이름"))
                BClrColor(0) = dr.Item("f_카테고리색")
                Fclrcolor(0) = dr.Item("f_카테고리글자색")
            Else
                ' ReDim Preserve grows all six parallel arrays together, so index i stays aligned
                ' across them and earlier entries are kept.
                ReDim Preserve bchk(i), strId(i), strcode(i), strname(i), BClrColor(i), Fclrcolor(i)
                bchk(i) = IIf(Trim(dr.Item("f_필터")) = "1", True, False)
                strId(i) = dr.Item("f_id")
                strcode(i) = dr.Item("f_코드")
                strname(i) = IIf(Trim(dr.Item("f_이름")) = "", "카테고리없음", dr.Item("f_이름"))
                BClrColor(i) = dr.Item("f_카테고리색")
                Fclrcolor(i) = dr.Item("f_카테고리글자색")
                i = i + 1
            End If
        End While
        dr.Close()
        ' Slot 0 is always added, then the rest in order; for example i0 plus three other
        ' categories leaves i = 4 and adds four rows with i0 on top.
        For k = 0 To i - 1
            Grd필터.Rows.Add(bchk(k), strId(k), strcode(k), strname(k))
            Dim Grd_Format As New DataGridViewCellStyle
            If strcode(k) <> "i0" Then
                ' The colours are stored as text and are converted to an ARGB integer on the way
                ' into FromArgb. The i0 row keeps the grid's default colours, and a stored
                ' background of "-1" keeps the default background.
                Grd_Format.ForeColor = Color.FromArgb(Fclrcolor(k))
                If BClrColor(k) <> "-1" Then
                    Grd_Format.BackColor = Color.FromArgb(BClrColor(k))
                End If
            End If
            ' The style goes on the row just added, which is the last one.
            Grd필터.Rows(Grd필터.Rows.Count - 1).DefaultCellStyle = Grd_Format
            Grd_Format = Nothing
        Next

        ' Clears the selection so no row appears highlighted when the form opens.
        Grd필터.ClearSelection()

    End Sub
    ''' <summary>
    ''' Mirrors Grd필터조회 for the '특기' categories, with the t0 row held at index 0 and no T_Option
    ''' read.
    ''' </summary>
    Private Sub Grd특기필터조회()
        Dim dr As OleDbDataReader
        Dim i, k As Short
        Dim bchk(0) As Boolean
        Dim strId(0) As String
        Dim strcode(0) As String
        Dim strname(0) As String
        Dim BClrColor(0) As String
        Dim Fclrcolor(0) As String
        If Db_Open_Plag = False Then DbOpen()

        i = 1
        dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
        While dr.Read
            If dr.Item("f_코드") = "t0" Then
                bchk(0) = IIf(Trim(dr.Item("f_필터")) = "1", True, False)
                strId(0) = dr.Item("f_id")
                strcode(0) = dr.Item("f_코드")
                strname(0) = IIf(Trim(dr.Item("f_이름")) = "", "카테고리없음", dr.Item("f_이름"))
                BClrColor(0) = dr.Item("f_카테고리색")
                Fclrcolor(0) = dr.Item("f_카테고리글자색")

            Else
                ReDim Preserve bchk(i), strId(i), strcode(i), strname(i), BClrColor(i), Fclrcolor(i)
                bchk(i) = IIf(Trim(dr.Item("f_필터")) = "1", True, False)
                strId(i) = dr.Item("f_id")
                strcode(i) = dr.Item("f_코드")
                strname(i) = IIf(Trim(dr.Item("f_이름")) = "", "카테고리없음", dr.Item("f_이름"))
                BClrColor(i) = dr.Item("f_카테고리색")
                Fclrcolor(i) = dr.Item("f_카테고리글자색")
                i = i + 1
            End If
        End While
        dr.Close()

        For k = 0 To i - 1
            Grd특기필터.Rows.Add(bchk(k), strId(k), strcode(k), strname(k))

            Dim Grd_Format As New DataGridViewCellStyle
            If strcode(k) <> "t0" Then
                Grd_Format.ForeColor = Color.FromArgb(Fclrcolor(k))
                If BClrColor(k) <> "-1" Then
                    Grd_Format.BackColor = Color.FromArgb(BClrColor(k))
                End If
            End If
            Grd특기필터.Rows(Grd특기필터.Rows.Count - 1).DefaultCellStyle = Grd_Format
            Grd_Format = Nothing
        Next

        Grd특기필터.ClearSelection()

    End Sub

    ''' <summary>
    ''' Rows and columns are cleared first so the grid is rebuilt from scratch. ColumnCount = 3 plus
    ''' the inserted check-box column gives four columns: 0 check, 1 f_id, 2 f_코드, 3 name. This is
    ''' the order Rows.Add fills and the layout btn확인 relies on when it reads ids from column 1.
    ''' </summary>
    Private Sub Grd필터초기화()
        Grd필터.Rows.Clear()
        Grd필터.Columns.Clear()

        Grd필터.ColumnCount = 3

        Dim Chk체크 As New DataGridViewCheckBoxColumn
        Chk체크.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells '입력된 컨텐츠에 맞춤
        Chk체크.FlatStyle = FlatStyle.Standard
        Chk체크.CellTemplate = New DataGridViewCheckBoxCell
        Chk체크.CellTemplate.Style.BackColor = Color.Beige
        Grd필터.Columns.Insert(0, Chk체크)

        Dim DtgVwStyle As DataGridViewCellStyle = Grd필터.ColumnHeadersDefaultCellStyle '컬럼헤더스타일
        DtgVwStyle.BackColor = Color.Navy
        DtgVwStyle.ForeColor = Color.White
        DtgVwStyle.Font = New Font(Grd필터.Font, FontStyle.Bold)

        With Grd필터
            .EditMode = DataGridViewEditMode.EditOnEnter '셀값변경을 셀클릭시 에디트모드로
            .Name = "grd필터"


            .Columns(1).Visible = False
            .Columns(2).Visible = False
            ' The visible name column takes the full grid width, since the id and code columns are
            ' hidden.
            .Columns(3).Width = .Width
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True '연속행갖게 기본값 False
            .BackgroundColor = Color.Honeydew   '배경색 상하색
            .GridColor = .BackgroundColor   '그리드라인

        End With

    End Sub

    ''' <summary>
    ''' Same layout as Grd필터초기화, applied to the special-note grid.
    ''' </summary>
    Private Sub Grd특기필터초기화()
        Grd특기필터.Rows.Clear()
        Grd특기필터.Columns.Clear()

        Grd특기필터.ColumnCount = 3

        Dim Chk체크 As New DataGridViewCheckBoxColumn
        Chk체크.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells '입력된 컨텐츠에 맞춤
        Chk체크.FlatStyle = FlatStyle.Standard
        Chk체크.CellTemplate = New DataGridViewCheckBoxCell
        Chk체크.CellTemplate.Style.BackColor = Color.Beige
        Grd특기필터.Columns.Insert(0, Chk체크)

        Dim DtgVwStyle As DataGridViewCellStyle = Grd특기필터.ColumnHeadersDefaultCellStyle '컬럼헤더스타일
        DtgVwStyle.BackColor = Color.Navy
        DtgVwStyle.ForeColor = Color.White
        DtgVwStyle.Font = New Font(Grd특기필터.Font, FontStyle.Bold)

        With Grd특기필터
            .EditMode = DataGridViewEditMode.EditOnEnter '셀값변경을 셀클릭시 에디트모드로
            .Name = "grd특기필터"


            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Width = .Width
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True '연속행갖게 기본값 False
            .BackgroundColor = Color.Honeydew   '배경색 상하색
            .GridColor = .BackgroundColor   '그리드라인

        End With

    End Sub

    ''' <summary>
    ''' Closes without touching the database, so the saved filter stays as it was.
    ''' </summary>
    Private Sub btn취소_Click(sender As Object, e As EventArgs) Handles btn취소.Click
        Grd필터.Rows.Clear()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Clearing the selection on every click keeps rows from staying highlighted, so their category
    ''' colours stay visible.
    ''' </summary>
    Private Sub Grd필터_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd필터.CellClick
        Grd필터.ClearSelection()
    End Sub

    ''' <summary>
    ''' Toggles the check in column 0 of the clicked row whichever of its cells' content was
    ''' clicked, so clicking the name toggles it too.
    ''' </summary>
    Private Sub Grd필터_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd필터.CellContentClick
        Dim c As DataGridViewCell = Grd필터.Rows(e.RowIndex).Cells(0)
        c.Value = Not c.Value
    End Sub

    Private Sub btn확인_Click(sender As Object, e As EventArgs) Handles btn확인.Click
        Dim strSql As String
        Dim i, j As Short, flag As Boolean = False
        Dim strFilterPlag As String
        Dim strKwan As String = ""
        Dim strMi As String = ""
        Dim strAllFilterPlag As String = ""
        Dim k As Short = 0
        Dim l As Short = 0
        Dim Frmid As Form

        If Db_Open_Plag = False Then DbOpen()
        ' Every row is rewritten, checked as '1' and unchecked as '0', matched on the hidden id in
        ' column 1. k counts checked schedule rows, and flag records that at least one row in
        ' either grid is checked.
        For i = 0 To Grd필터.Rows.Count - 1
            If Grd필터.Rows(i).Cells(0).Value = True Then
                k = k + 1
                strSql = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(Grd필터.Item(1, i).Value) & "'"
                db.ExecuteNonQuery(strSql)
                flag = True
            Else
                strSql = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(Grd필터.Item(1, i).Value) & "'"
                db.ExecuteNonQuery(strSql)
            End If
        Next
        ' Same write for the special-note grid, with l counting its checked rows.
        For j = 0 To Grd특기필터.Rows.Count - 1
            If Grd특기필터.Rows(j).Cells(0).Value = True Then
                l = l + 1
                strSql = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(Grd특기필터.Item(1, j).Value) & "'"
                db.ExecuteNonQuery(strSql)
                flag = True
            Else
                strSql = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(Grd특기필터.Item(1, j).Value) & "'"
                db.ExecuteNonQuery(strSql)
            End If
        Next

        ' Any checked category or status box makes the filter "1". In the Else branch strMi stays
        ' empty, so the saved value is only two characters, "00".
        If flag = True Or chk미완료.Checked = True Or chk완료.Checked = True Then
            If chk미완료.Checked = True Then
                strMi = "1"
            Else
                strMi = "0"
            End If
            If chk완료.Checked = True Then
                strKwan = "1"
            Else
                strKwan = "0"
            End If
            strFilterPlag = "1"

        Else
            strKwan = "0"
            strFilterPlag = "0"
        End If

        ' After the For loops, i and j equal the row counts, so k = i and l = j mean every row is
        ' checked. With both status boxes also checked nothing is excluded, so the filter is
        ' switched back off. Example: 4 schedule rows and 2 note rows all checked, plus both
        ' boxes, gives k = i = 4, l = j = 2 and a saved value of "011".
        If k = i And chk미완료.Checked = True And chk완료.Checked = True And l = j Then strFilterPlag = "0"
        If k = 0 And chk미완료.Checked = False And chk완료.Checked = False And l = 0 Then strFilterPlag = "0"
        ' The order is on/off, completed, uncompleted, matching the positions Grd필터조회 reads back.
        strAllFilterPlag = strFilterPlag & strKwan & strMi
        strSql = "Update T_Option set f_필터유무 = '" & strAllFilterPlag & "'"
        db.ExecuteNonQuery(strSql)
        ' The main form's menu shows the state: pink, bold and 12 point when the filter is on,
        ' transparent, regular and 9 point otherwise.
        If strFilterPlag = "1" Then
            FrmMain.FilterMenu.Text = "필터ON(&C)"
            FrmMain.FilterMenu.BackColor = Color.Pink
            FrmMain.FilterMenu.Font = New Font(FrmMain.FilterMenu.Font.FontFamily, 12, FontStyle.Bold)
        Else
            FrmMain.FilterMenu.Text = "필터(&C)"
            FrmMain.FilterMenu.BackColor = Color.Transparent
            FrmMain.FilterMenu.Font = New Font(FrmMain.FilterMenu.Font.FontFamily, 9, FontStyle.Regular)
        End If

        ' After the flag is saved, today's alarm grid on the main form is reloaded so it reflects
        ' the new filter.
        Save_DateHourUpdate()
        FrmMain.Grd오늘알람조회()

        ' The open view is chosen by its form Name. Only the daily, monthly and weekly views are
        ' reloaded; with no view open, none is.
        Frmid = FrmMain.ActiveMdiChild

        ' The daily view reloads its to-do, special-note and progress grids.
        If Frmid?.Name = "FrmDaily" Then
            FrmDaily.Grd할일조회()
            FrmDaily.Grd특기사항조회()
            FrmDaily.Grd추진사항조회()
        ElseIf Frmid?.Name = "FrmMonthly" Then
            ' The monthly calendar is rebuilt for the date in DtpMdate. Its category side lists
            ' are refreshed only when the side panel is shown (blnLeftView) and chkCategoryiLjung
            ' is checked.
            FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
            If FrmMonthly.blnLeftView = True Then
                If FrmMonthly.chkCategoryiLjung.Checked = True Or FrmMonthly.chkCategoryiLjung.Checked = True Then
                    FrmMonthly.GrdCategoryiLjungView()
                    FrmMonthly.GrdCategoryHolidayView()
                End If
            End If
        ElseIf Frmid?.Name = "FrmWeekly" Then
            ' The weekly view is rebuilt the same way, without a date argument.
            FrmWeekly.Calender_build()
            If FrmWeekly.blnLeftView = True Then
                If FrmWeekly.chkCategoryiLjung.Checked = True Or FrmWeekly.chkCategoryiLjung.Checked = True Then
                    FrmWeekly.GrdCategoryiLjungView()
                    FrmWeekly.GrdCategoryHolidayView()
                End If
            End If
        End If

        ' The form closes only after the open view has been refreshed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every row in both grids and both status boxes, then runs the confirm handler. By the
    ''' all-checked rule that handler stores the flag as off ("011"), updates the views and closes
    ''' the form.
    ''' </summary>
    Private Sub btnNo필터_Click(sender As Object, e As EventArgs) Handles btnNo필터.Click
        Dim i As Short
        For i = 0 To Grd필터.Rows.Count - 1
            Grd필터.Rows(i).Cells(0).Value = True
        Next
        chk미완료.Checked = True
        chk완료.Checked = True

        For i = 0 To Grd특기필터.Rows.Count - 1
            Grd특기필터.Rows(i).Cells(0).Value = True
        Next

        btn확인_Click(btn확인, e)

    End Sub

    ''' <summary>
    ''' Affects only the schedule grid; nothing is saved until the confirm button is pressed.
    ''' </summary>
    Private Sub bntAll_Click(sender As Object, e As EventArgs) Handles bntAll.Click
        Dim i As Short
        For i = 0 To Grd필터.Rows.Count - 1
            Grd필터.Rows(i).Cells(0).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Unchecks only the schedule grid, with nothing saved until confirm.
    ''' </summary>
    Private Sub bntNone_Click(sender As Object, e As EventArgs) Handles bntNone.Click
        Dim i As Short
        For i = 0 To Grd필터.Rows.Count - 1
            Grd필터.Rows(i).Cells(0).Value = False
        Next
    End Sub

    Private Sub Grd특기필터_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd특기필터.CellClick
        Grd특기필터.ClearSelection()
    End Sub

    Private Sub Grd특기필터_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd특기필터.CellContentClick
        Dim c As DataGridViewCell = Grd특기필터.Rows(e.RowIndex).Cells(0)
        c.Value = Not c.Value

    End Sub

    ''' <summary>
    ''' Checks only the special-note grid, with nothing saved until confirm.
    ''' </summary>
    Private Sub btn특기All_Click(sender As Object, e As EventArgs) Handles btn특기All.Click
        Dim i As Short
        For i = 0 To Grd특기필터.Rows.Count - 1
            Grd특기필터.Rows(i).Cells(0).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Unchecks only the special-note grid, with nothing saved until confirm.
    ''' </summary>
    Private Sub btn특기None_Click(sender As Object, e As EventArgs) Handles btn특기None.Click
        Dim i As Short
        For i = 0 To Grd특기필터.Rows.Count - 1
            Grd특기필터.Rows(i).Cells(0).Value = False
        Next
    End Sub
End Class
