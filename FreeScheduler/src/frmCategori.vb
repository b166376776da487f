''' <summary>
''' Manages one group of rows in T_Categori, chosen by the string passed to the ShowDialog overload
''' and kept in Categori_plag: the '일정' group is shared by 일정추가, 추진추가 and 일정메인, the '특기' group by
''' 특기추가 and 특기메인, and 주소록추가 works on the '주소록' group. Load and the add, delete, rename and reorder
''' handlers end in GrdCategori조회, which rebuilds the grid from T_Categori and makes the row whose
''' f_id is in GrdCategori.Tag current, so the reorder handlers store the moved row's id in Tag
''' first. Edits are written to T_Categori and followed by Save_DateHourUpdate. The selectChangeStop
''' flag keeps the SelectionChanged handler quiet while the grid is rebuilt. On closing, the form
''' refreshes whichever caller opened it and then disposes itself.
''' </summary>
Public Class frmCategori
    ''' <summary>
    ''' The handlers compare this against six literal strings: 일정추가, 추진추가, 특기추가, 주소록추가, 일정메인 and
    ''' 특기메인. Any other value matches no branch, so the grid stays empty and closing refreshes
    ''' nothing.
    ''' </summary>
    Dim Categori_plag As String   '카테고리를 선택한 폼 정보 0 = 일정추가, 1=추진추가, 3=특기추가

    ''' <summary>
    ''' While True, GrdCategori_SelectionChanged does nothing. GrdCategori조회 holds it True for the
    ''' whole reload. The handler also sets it itself while it changes the selection, because those
    ''' changes would raise the event again.
    ''' </summary>
    Dim selectChangeStop As Boolean = True

    ''' <summary>
    ''' Categori_plag must be set before MyBase.ShowDialog, because that call raises Load, and Load
    ''' picks both the title and the T_Categori group from it.
    ''' </summary>
    Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, imGubun As String)
        Categori_plag = imGubun   '카테고리를 선택한 폼 정보 0 = 일정추가, 1=추진추가, 3=특기추가
        MyBase.ShowDialog(parent)
    End Sub


    ''' <summary>
    ''' Hands the edited list back to the form that opened the dialog. For the three add forms, the
    ''' caller's combo is refilled and reselected by name. For 주소록추가, both frmJusoMain combos are
    ''' refilled. For the two 메인 values, the active MDI child redraws its views.
    ''' </summary>
    Private Sub frmCategori_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim rs As oleDb.OleDbDataReader
        Dim i As Short = 0
        Dim Col_Num As Short

        If Db_Open_Plag = False Then
            DbOpen()
        End If
        ' The caller's combo Tag holds the category code it had before the dialog opened. After
        ' the refill, that code is turned back into a name, because the combo items are matched by
        ' their name text.
        If Categori_plag = "일정추가" Then
            frmTaskadd.Cmb카테고리조회()

            ' The refill call comes first, so the loop below scans the new item list rather than
            ' the old one.
            rs = db.executereader("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" & Trim(frmTaskadd.cmb카테고리.Tag) & "'")
            ' If the code still exists, the loop finds the refilled item with the same trimmed
            ' name and stops there. If the row was deleted, or no item carries that name, i stays
            ' 0 and the first item is selected. Example: a Tag whose name is the third item gives
            ' i = 2.
            If rs.read Then
                For Col_Num = 0 To frmTaskadd.cmb카테고리.Items.Count - 1
                    If Trim(frmTaskadd.cmb카테고리.Items(Col_Num)) = Trim(rs("f_이름")) Then
                        i = Col_Num
                        Exit For
                    End If
                Next
            Else
                i = 0
            End If

            rs.close()
            frmTaskadd.cmb카테고리.SelectedIndex = i
        ElseIf Categori_plag = "추진추가" Then
            frmTodoadd.cmb카테고리조회()

            ' 추진추가 reads the '일정' group, the same rows that GrdCategori조회 lists for this value.
            rs = db.executereader("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" & Trim(frmTodoadd.cmb카테고리.Tag) & "'")
            If rs.read Then
                For Col_Num = 0 To frmTodoadd.cmb카테고리.Items.Count - 1
                    If Trim(frmTodoadd.cmb카테고리.Items(Col_Num)) = Trim(rs("f_이름")) Then
                        i = Col_Num
                        Exit For
                    End If
                Next
            Else
                i = 0
            End If

            rs.close()
            frmTodoadd.cmb카테고리.SelectedIndex = i
        ElseIf Categori_plag = "특기추가" Then
            frmHolidayadd.cmb카테고리조회()

            rs = db.executereader("Select f_이름 from T_Categori where f_소속 = '특기' and f_코드 = '" & Trim(frmHolidayadd.cmb카테고리.Tag) & "'")
            If rs.read Then
                For Col_Num = 0 To frmHolidayadd.cmb카테고리.Items.Count - 1
                    If Trim(frmHolidayadd.cmb카테고리.Items(Col_Num)) = Trim(rs("f_이름")) Then
                        i = Col_Num
                        Exit For
                    End If
                Next
            Else
                i = 0
            End If

            rs.close()
            frmHolidayadd.cmb카테고리.SelectedIndex = i
        ElseIf Categori_plag = "주소록추가" Then
            ' Both group names are looked up by their codes before frmJusoMain.cmb그룹조회 runs, and
            ' are written back as Text after it. An unknown code falls back to '그룹전체 조회' for the
            ' search combo and to index 0 for the group combo.
            Dim strJosoNm As String

            ' 적용전 콤보 그룹코드
            rs = db.executereader("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" & Trim(frmJusoMain.Cmb조회그룹.Tag) & "'")
            If rs.read Then
                strJosoNm = rs("f_이름")
            Else
                strJosoNm = "그룹전체 조회"
            End If
            rs.close()
            rs = db.executereader("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" & Trim(frmJusoMain.cmb그룹.Tag) & "'")
            Dim strCmbNm As String
            If rs.read Then
                strCmbNm = rs("f_이름")
            Else
                strCmbNm = ""
            End If
            rs.close()

            frmJusoMain.cmb그룹조회()
            frmJusoMain.Cmb조회그룹.Text = strJosoNm
            If strCmbNm = "" Then
                ' An empty strCmbNm means the previous code was not found, so the first group is
                ' chosen instead of setting Text.
                frmJusoMain.cmb그룹.SelectedIndex = 0
            Else
                frmJusoMain.cmb그룹.Text = strCmbNm
            End If
        ElseIf Categori_plag = "일정메인" Or Categori_plag = "특기메인" Then
            Dim alias_temp As Form
            ' What gets refreshed depends on which MDI child is active. FrmMonthly and FrmWeekly
            ' reload their category grids only when their blnLeftView is True, and the frmFind
            ' case refreshes nothing.
            alias_temp = FrmMain.ActiveMdiChild
            Select Case alias_temp.Name
                Case "FrmDaily"
                    FrmDaily.Grd할일조회()
                    FrmDaily.Grd특기사항조회()
                    FrmDaily.Grd추진사항조회()
                    FrmDaily.DayMemo조회()
                    FrmDaily.MonthMemo조회()
                Case "FrmMonthly"
                    ' The month view is rebuilt for the date currently held in DtpMdate, so the
                    ' displayed period does not change.
                    FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
                    If FrmMonthly.blnLeftView = True Then
                        FrmMonthly.GrdCategoryiLjungView()
                        FrmMonthly.GrdCategoryHolidayView()
                    End If
                Case "FrmWeekly"
                    FrmWeekly.Calender_build()
                    If FrmWeekly.blnLeftView = True Then
                        FrmWeekly.GrdCategoryiLjungView()
                        FrmWeekly.GrdCategoryHolidayView()
                    End If
                Case "frmFind"

            End Select
        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is released here,
        ' after the caller has been refreshed.
        MyBase.Dispose()
    End Sub

    Private Sub frmCategori_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tag 0 is the id to reselect on the first load. Unless some row has f_id 0, GrdCategori조회
        ' finds no match and falls back to the first row.
        GrdCategori.Tag = 0
        GrdCategori조회()
        ' The title branches use the same three sets of values as the queries in GrdCategori조회, so
        ' 추진추가 and 일정메인 edit the same list as 일정추가.
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            Me.Text = "일정 추진 카테고리 관리"
            lbl제목.Text = "일정 추진 카테고리"
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            Me.Text = "특기사항 카테고리 관리"
            lbl제목.Text = "특기사항 카테고리"
        ElseIf Categori_plag = "주소록추가" Then
            Me.Text = "주소록 그룹관리"
            lbl제목.Text = "주소록 그룹 종류"
            ' The color buttons are hidden for address-book groups because their grid rows carry
            ' no color cells and the color handlers write nothing for this value.
            btn색이름변경.Visible = False
            btnFontColor.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the current group in f_카테고리순서 order. It then makes the row whose f_id
    ''' equals GrdCategori.Tag current, or falls back to row 0 and writes that row's id into Tag.
    ''' The add, delete, rename and reorder handlers all finish by calling this.
    ''' </summary>
    Private Sub GrdCategori조회()
        Dim rs As oleDb.OleDbDataReader
        Dim I As Short
        Dim bol_todoExists As Boolean

        If Db_Open_Plag = False Then
            DbOpen()
        End If


        selectChangeStop = True     '첫번째 조회에서 데이터 바인딩시 selectionChanged event 발생 금지
        GrdCategori초기화()

        ' Cells follow the layout set in GrdCategori초기화: 0 is f_id and 1 is f_코드 (both hidden
        ' keys), 2 is the check box, 3 is unused, 4 is the name, and 5 and 6 are the background
        ' and text color swatches.
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            ' Rows come back sorted by f_카테고리순서, so a row's grid index equals its display
            ' position. The reorder handlers use that index as the source of the new order values.
            rs = db.executereader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
            Do Until rs.Read = False
                ' The row with code i0 is left out of the grid, so it cannot be renamed, moved,
                ' deleted or recolored from here.
                If Trim(rs("f_코드")) <> "i0" Then
                    GrdCategori.Rows.Add(rs("f_id"), rs("f_코드"), False, "", rs("f_이름"), "", "")
                    ' Colors are stored as ARGB integers and rebuilt with Color.FromArgb. The name
                    ' cell shows both colors, while cell 5 repeats the background and cell 6 the
                    ' text color.
                    GrdCategori.Rows(GrdCategori.Rows.Count - 1).Cells(4).Style.BackColor = Color.FromArgb(rs("f_카테고리색"))
                    GrdCategori.Rows(GrdCategori.Rows.Count - 1).Cells(4).Style.ForeColor = Color.FromArgb(rs("f_카테고리글자색"))
                    GrdCategori.Rows(GrdCategori.Rows.Count - 1).Cells(5).Style.BackColor = Color.FromArgb(rs("f_카테고리색"))
                    GrdCategori.Rows(GrdCategori.Rows.Count - 1).Cells(6).Style.BackColor = Color.FromArgb(rs("f_카테고리글자색"))
                End If
            Loop
            rs.close()
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            rs = db.executereader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
            Do Until rs.Read = False
                If Trim(rs("f_코드")) <> "t0" Then  '[공휴일]은 select하지 않음
                    GrdCategori.Rows.Add(rs("f_id"), rs("f_코드"), False, "", rs("f_이름"), "", "")
                    GrdCategori.Rows(GrdCategori.Rows.Count - 1).Cells(4).Style.BackColor = Color.FromArgb(rs("f_카테고리색"))
                    GrdCategori.Rows(GrdCategori.Rows.Count - 1).Cells(4).Style.ForeColor = Color.FromArgb(rs("f_카테고리글자색"))
                    GrdCategori.Rows(GrdCategori.Rows.Count - 1).Cells(5).Style.BackColor = Color.FromArgb(rs("f_카테고리색"))
                    GrdCategori.Rows(GrdCategori.Rows.Count - 1).Cells(6).Style.BackColor = Color.FromArgb(rs("f_카테고리글자색"))
                End If
            Loop
            rs.close()
        ElseIf Categori_plag = "주소록추가" Then
            rs = db.executereader("Select * from T_Categori where f_소속 = '주소록' order by f_카테고리순서")
            Do Until rs.Read = False
                If Trim(rs("f_이름")) <> "" Then  '[그룹전체 조회]는 select하지 않음
                    ' Address-book rows get only five values, so columns 5 and 6 stay empty and no
                    ' colors are applied.
                    GrdCategori.Rows.Add(rs("f_id"), rs("f_코드"), False, "", rs("f_이름"))
                End If
            Loop
            rs.close()
        End If

        If GrdCategori.RowCount > 0 Then
            GrdCategori.ClearSelection()
            For I = 0 To GrdCategori.RowCount - 1
                ' Tag and column 0 are compared as trimmed text, so an id saved via Trim(Str(...))
                ' matches the cell value. Example: after the row with f_id 12 is moved, Tag is
                ' '12', and that row becomes current again even though its position changed.
                If Trim(GrdCategori(0, I).Value) = Trim(GrdCategori.Tag) Then
                    ' Setting CurrentCell raises SelectionChanged, which is ignored here because
                    ' selectChangeStop is still True.
                    GrdCategori.CurrentCell = GrdCategori.Rows(I).Cells(2)
                    bol_todoExists = True
                    Exit For
                End If
            Next
            ' No row has the stored id (first load, or that row was deleted), so the first row is
            ' selected and its id becomes the new Tag.
            If bol_todoExists = False Then
                GrdCategori.Rows(0).Cells(2).Selected = True
                GrdCategori.Tag = Trim(Str(GrdCategori(0, 0).Value))
            End If
        End If
        selectChangeStop = False     '모든 조회에서 완료후 selectionChanged event 발생 허용
        ' The handler is called by hand once the flag is cleared, so the current row ends up
        ' checked and its check-box cell selected after the reload.
        grdCategori_selectionchanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Clears the rows and applies the fixed column layout. Column 5 is hidden in both branches;
    ''' the address-book layout also hides the headers and column 6.
    ''' </summary>
    Private Sub GrdCategori초기화()
        Dim grd As DataGridView = GrdCategori
        GrdCategori.Rows.Clear()
        With grd
            ' EditOnEnter puts a cell into edit mode as soon as it becomes current.
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "GrdCategori"
            .Columns(2).HeaderText = "선택"
            .Columns(3).HeaderText = ""
            .Columns(4).HeaderText = "카테고리 이름"
            .Columns(5).HeaderText = "배경"
            .Columns(6).HeaderText = "글자"
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(3).Visible = False
            .Columns(2).Visible = True
            .Columns(2).Width = 50
            If Categori_plag = "주소록추가" Then
                .ColumnHeadersVisible = False
                .Columns(5).Visible = False
                .Columns(6).Visible = False
            Else
                .ColumnHeadersVisible = True
                .Columns(5).Visible = False
                .Columns(6).Visible = True
                .Columns(6).Width = 35
            End If

            ' The name column fills whatever width is left beside the 50-pixel check column and
            ' the 35-pixel text-color column.
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.[Single]
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .BackgroundColor = System.Drawing.Color.Honeydew
        End With
    End Sub

    ''' <summary>
    ''' Asks for a name and rejects blanks and names already used in the same group. It builds a new
    ''' code from the shared counter in T_Option and inserts the row. It then reloads the grid and
    ''' selects the new row, found by the name kept in lblTitle.
    ''' </summary>
    Private Sub btn추가_Click(sender As Object, e As EventArgs) Handles btn추가.Click
        Dim CategoryName As String
        Dim rs As OleDb.OleDbDataReader
        Dim Coa함수값 As Integer
        Dim var코드올리기 As String
        Dim sql옵션 As String
        Dim sql카테고리 As String
        ' Defaults for a new row, in the same ARGB-as-decimal-text form that the color handlers
        ' write and GrdCategori조회 reads back.
        Dim str카테고리값 As String = "-1"     '카테고리 배경색
        Dim str카테고리글자색 As String = "-16777216"     '카테고리 글자색
        Dim 카테고리전체수 As String

        '일정 카테고리에 추가
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            ' InputBox returns an empty string on Cancel, so cancelling is handled the same as a
            ' blank name.
            CategoryName = InputBox(vbCrLf & "추가할 카테고리 이름을 입력하고 확인을 눌러주세요.", "카테고리 이름 추가", "")

            CategoryName = Trim(CategoryName)
            If CategoryName = "" Then
                Exit Sub
            Else
                ' lblTitle keeps the trimmed name so the new row can be found again after the
                ' reload at the end of this handler.
                lblTitle.Text = CategoryName
            End If

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' Uniqueness is checked only inside the '일정' group. Single quotes are doubled so a
            ' name such as it's stays inside the SQL literal.
            rs = db.executereader("Select * from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(CategoryName, "'", "''") & "'")
            If rs.read Then
                MsgBox("기존에 있는 이름을 사용할 수 없습니다." & vbCrLf & vbCrLf & "다른 이름을 사용하세요.")
                rs.close()
                Exit Sub
            End If
            rs.close()

            rs = db.executereader("Select f_카테고리증가값 from T_Option")
            If rs.Read Then
                ' One counter in T_Option feeds the codes of all three groups, so codes are not
                ' consecutive within a group. Example: a stored value of '7' gives Coa함수값 8 and
                ' code 'i8', and the Update below writes '8'. With no T_Option row, the code is
                ' 'i1'.
                Coa함수값 = Trim(Str(Val(rs("f_카테고리증가값")) + 1))
                var코드올리기 = "i" & Coa함수값
            Else
                var코드올리기 = "i1"
            End If
            rs.Close()

            카테고리전체수 = Trim(Str(GrdCategori.RowCount + 1))
            '카테고리에 추가
            sql카테고리 = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서)" & "values ('일정','" & var코드올리기 & "','" & Replace(CategoryName, "'", "''") & "','" & "1" & "','" & str카테고리값 & "','" & str카테고리글자색 & "','" & 카테고리전체수 & "')"
            ' The new row's f_카테고리순서 is the listed row count plus one, and f_필터 is written as '1'.
            ' Example: with four rows listed, the new row gets '5'.
            db.ExecuteNonQuery(sql카테고리)

            '증가값 업데이트
            sql옵션 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(Coa함수값)) & "'"
            db.ExecuteNonQuery(sql옵션)

            '특기사항 카테고리에 추가
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            CategoryName = InputBox(vbCrLf & "추가할 특기사항 카테고리를 입력하고 확인을 눌러주세요.", "특기사항 카테고리 추가", "")
            CategoryName = Trim(CategoryName)
            If CategoryName = "" Then
                Exit Sub
            Else
                lblTitle.Text = CategoryName
            End If
            ' '공휴일' is reserved in the '특기' group. The delete and rename handlers also refuse to
            ' touch a row with that name.
            If CategoryName = "공휴일" Then
                MsgBox("[공휴일]이라는 이름을 쓸수 없습니다.")
                Exit Sub
            End If
            If Db_Open_Plag = False Then
                DbOpen()
            End If

            rs = db.executereader("Select * from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(CategoryName, "'", "''") & "'")
            If rs.read Then
                MsgBox("기존에 있는 이름을 사용할 수 없습니다." & vbCrLf & vbCrLf & "다른 이름을 사용하세요.")
                rs.close()
                Exit Sub
            End If
            rs.close()

            rs = db.executereader("Select f_카테고리증가값 from T_Option")
            If rs.Read Then
                Coa함수값 = Trim(Str(Val(rs("f_카테고리증가값")) + 1))
                ' This uses the same shared counter as the '일정' branch, with the prefix 't'.
                var코드올리기 = "t" & Coa함수값
            Else
                var코드올리기 = "t1"
            End If
            rs.Close()

            카테고리전체수 = Trim(Str(GrdCategori.RowCount + 1))
            sql카테고리 = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서)" & "values ('특기','" & var코드올리기 & "','" & Replace(CategoryName, "'", "''") & "','" & "1" & "','" & str카테고리값 & "','" & str카테고리글자색 & "','" & 카테고리전체수 & "')"
            db.ExecuteNonQuery(sql카테고리)

            '증가값 업데이트
            sql옵션 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(Coa함수값)) & "'"
            db.ExecuteNonQuery(sql옵션)

        ElseIf Categori_plag = "주소록추가" Then
            CategoryName = InputBox(vbCrLf & "추가할 명함관리/주소록의 그룹명을 입력하고 확인을 눌러주세요.", "명함관리/주소록 그룹명 추가", "")
            CategoryName = Trim(CategoryName)
            If CategoryName = "" Then
                Exit Sub
            Else
                lblTitle.Text = CategoryName
            End If
            If Db_Open_Plag = False Then
                DbOpen()
            End If

            rs = db.executereader("Select * from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(CategoryName, "'", "''") & "'")
            If rs.read Then
                MsgBox("기존에 있는 이름을 사용할 수 없습니다." & vbCrLf & vbCrLf & "다른 이름을 사용하세요.")
                rs.close()
                Exit Sub
            End If
            rs.close()

            rs = db.executereader("Select f_카테고리증가값 from T_Option")
            If rs.Read Then
                Coa함수값 = Trim(Str(Val(rs("f_카테고리증가값")) + 1))
                var코드올리기 = "j" & Coa함수값
            Else
                var코드올리기 = "j1"
            End If
            rs.Close()

            카테고리전체수 = Trim(Str(GrdCategori.RowCount + 1))
            ' Address-book groups are inserted with the same default color values, although this
            ' group's grid never shows colors.
            sql카테고리 = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서)" & "values ('주소록','" & var코드올리기 & "','" & Replace(CategoryName, "'", "''") & "','" & "1" & "','" & str카테고리값 & "','" & str카테고리글자색 & "','" & 카테고리전체수 & "')"
            db.ExecuteNonQuery(sql카테고리)

            '증가값 업데이트
            sql옵션 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(Coa함수값)) & "'"
            db.ExecuteNonQuery(sql옵션)


        End If

        Save_DateHourUpdate()
        ' After the reload, the new row is located by name, because the insert does not set f_id
        ' and so its id is not known here.
        GrdCategori조회()

        Dim ID  As Integer = 0
        Dim rowcount As Integer

        rowcount = GrdCategori.Rows.Count
        ' The search compares the trimmed name cell with lblTitle, which was trimmed before it was
        ' stored. If no row matches, the reload's default selection stands.
        If rowcount.ToString > 0 Then
            rowcount = GrdCategori.Rows.Count.ToString - 1
            For ID = 0 To rowcount
                If lblTitle.Text = Trim(GrdCategori(4, ID).Value) Then
                    ' The flag is raised only around ClearSelection. Setting CurrentCell
                    ' afterwards runs the SelectionChanged handler, which checks the new row's
                    ' box.
                    selectChangeStop = True     '첫번째 조회에서 데이터 바인딩시 selectionChanged event 발생 금지
                    GrdCategori.ClearSelection()
                    selectChangeStop = False

                    GrdCategori.CurrentCell = GrdCategori.Rows(ID).Cells(4)
                    GrdCategori.Rows(ID).Cells(2).Selected = True
                    GrdCategori.Tag = Trim(Str(GrdCategori(0, ID).Value))
                    ' The grid scrolls only when the row is not already on screen.
                    If GrdCategori.Rows(ID).Displayed = True Then
                    Else
                        GrdCategori.FirstDisplayedScrollingRowIndex = ID
                    End If
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current row after three checks: at least two rows are listed, the row's code
    ''' (column 1) is unused in the dependent table, and the user answers Yes. The delete itself
    ''' matches the row by its f_id in column 0.
    ''' </summary>
    Private Sub btn삭제_Click(sender As Object, e As EventArgs) Handles btn삭제.Click
        Dim sql As String
        Dim rdr As OleDb.OleDbDataReader
        Dim Scalar As Integer
        Dim bskscalar As Integer
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            If GrdCategori.Rows.Count.ToString = 0 Then
                Exit Sub
            End If
            ' Refusing to delete the last row keeps at least one listed row in the group; the
            ' message asks for a rename instead.
            If GrdCategori.Rows.Count.ToString = 1 Then
                MsgBox("마지막 한건은 삭제할 수 없습니다." & vbCrLf & vbCrLf & "이름을 변경해 사용하세요.")
                Exit Sub
            End If

            If Db_Open_Plag = False Then
                DbOpen()
            End If
            '선택한 카테고리가 사용되는 일정있는지 검사
            sql = "Select count(f_id) from T_Task where f_카테고리 = " & "'" & GrdCategori(1, GrdCategori.CurrentRow.Index).Value & "'"
            Scalar = db.executescalar(sql)
            sql = "Select count(*) from T_TodoTask where f_카테고리 = " & "'" & GrdCategori(1, GrdCategori.CurrentRow.Index).Value & "'"
            bskscalar = db.executescalar(sql)
            If Not (Scalar = 0 And bskscalar = 0) Then
                MsgBox("삭제할 카테고리는 현재 일정에  " & Scalar & "건 추진사항에 " & bskscalar & "건이 입력되어 있어 삭제할 수 없습니다." & vbCrLf & vbCrLf & "카테고리가 사용된 일정이나 추진사항을 삭제하거나 변경한 후 삭제하십시오.(휴지통에 있는 항목 포함)", , "삭제불가")
                Exit Sub
            End If
            ' The confirmation shows the name from column 4; only a Yes answer reaches the delete.
            If MsgBox("선택한 카테고리 :  " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & "  을(를)" & vbCrLf & vbCrLf & "삭제하시겠습니까?", MsgBoxStyle.Question + vbYesNo, "삭제") = vbNo Then
                Exit Sub
            Else        ' 카테고리를 삭제
                Dim 삭제id As String
                삭제id = Trim(GrdCategori(0, GrdCategori.CurrentRow.Index).Value)
                sql = "delete from T_Categori where str(f_id) = '" & Str(삭제id) & "'"
                db.ExecuteNonQuery(sql)
            End If
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            If GrdCategori.Rows.Count.ToString = 0 Then
                Exit Sub
            End If
            ' The '공휴일' check runs before the row-count check, so it applies even when other rows
            ' remain.
            If Trim(GrdCategori(4, GrdCategori.CurrentRow.Index).Value) = "공휴일" Then
                MsgBox("공휴일은 삭제할 수 없습니다.")
                Exit Sub
            End If
            If GrdCategori.Rows.Count.ToString = 1 Then
                MsgBox("마지막 한건은 삭제할 수 없습니다." & vbCrLf & vbCrLf & "이름을 변경해 사용하세요.")
                Exit Sub
            End If

            If Db_Open_Plag = False Then
                DbOpen()
            End If
            '선택한 카테고리가 사용되는 특기사항 있는지 검사
            sql = "Select count(f_id) from T_Holiday where f_카테고리 = " & "'" & GrdCategori(1, GrdCategori.CurrentRow.Index).Value & "'"
            Scalar = db.executescalar(sql)
            If Scalar <> 0 Then
                MsgBox("삭제할 특기사항 카테고리는 현재 " & Scalar & "건이 입력되어 있어 삭제할 수 없습니다." & vbCrLf & vbCrLf & " 사용된 특기사항을 삭제하거나 변경한 후 삭제하십시오.(휴지통에 있는 항목 포함)", , "삭제불가")
                Exit Sub
            End If
            If MsgBox("선택한 특기사항 카테고리 :  " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & "  을(를)" & vbCrLf & vbCrLf & "삭제하시겠습니까?", MsgBoxStyle.Question + vbYesNo, "삭제") = vbNo Then
                Exit Sub
            Else        ' 선택한 카테고리를 삭제
                Dim 삭제id As String
                삭제id = Trim(GrdCategori(0, GrdCategori.CurrentRow.Index).Value)
                sql = "delete from T_Categori where str(f_id) = '" & Str(삭제id) & "'"
                db.ExecuteNonQuery(sql)
            End If

        ElseIf Categori_plag = "주소록추가" Then
            If GrdCategori.Rows.Count.ToString = 0 Then
                Exit Sub
            End If
            If GrdCategori.Rows.Count.ToString = 1 Then
                MsgBox("마지막 한건은 삭제할 수 없습니다." & vbCrLf & vbCrLf & "이름을 변경해 사용하세요.")
                Exit Sub
            End If

            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' Address-book groups are checked against T_Juso.f_그룹 by code.
            sql = "Select count(f_id) from T_Juso where f_그룹 = " & "'" & GrdCategori(1, GrdCategori.CurrentRow.Index).Value & "'"
            Scalar = db.executescalar(sql)
            If Scalar <> 0 Then
                MsgBox("삭제할 명함관리/주소록의 그룹명은 현재 " & Scalar & "건이 사용되고 있어 삭제할 수 없습니다." & vbCrLf & vbCrLf & " 사용되고 있는 명함관리/주소록의 그룹명을 삭제하거나 변경한 후 해당 그룹명을 삭제하십시오.(휴지통에 있는 항목 포함)", , "삭제불가")
                Exit Sub
            End If
            If MsgBox("선택한 명함관리/주소록 그룹명 :  " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & "  을(를)" & vbCrLf & vbCrLf & "삭제하시겠습니까?", MsgBoxStyle.Question + vbYesNo, "삭제") = vbNo Then
                Exit Sub
            Else        ' 선택한 카테고리를 삭제
                Dim 삭제id As String
                삭제id = Trim(GrdCategori(0, GrdCategori.CurrentRow.Index).Value)
                sql = "delete from T_Categori where str(f_id) = '" & Str(삭제id) & "'"
                db.ExecuteNonQuery(sql)
            End If


        End If

        Save_DateHourUpdate()
        GrdCategori조회()
    End Sub

    ''' <summary>
    ''' Renames the current row after a blank check and a duplicate-name check within its group. The
    ''' Update targets the row by its f_id, and the grid is then reloaded.
    ''' </summary>
    Private Sub btn이름변경_Click(sender As Object, e As EventArgs) Handles btn이름변경.Click
        Dim sql As String
        Dim rdr As OleDb.OleDbDataReader
        Dim changeName As String
        ' Renaming needs a current row, so an empty grid stops here with a message.
        If GrdCategori.Rows.Count.ToString = 0 Then
            MsgBox("변경할 이름이 선택되지 않았습니다.", , )
            Exit Sub
        End If

        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            ' vbCrlf 문자는 엔터키 문자임 메세지에 포함되도록 입력함
            changeName = InputBox(vbCrLf & "선택한 카테고리 : " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & vbCrLf & vbCrLf & "위의 이름을 아래 입력하는 이름으로 변경합니다.", "카테고리 이름변경", GrdCategori(4, GrdCategori.CurrentRow.Index).Value)
            changeName = Trim(changeName)
            If changeName = "" Then
                Exit Sub
            End If
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' Entering the current name unchanged matches the row itself, so it is reported as
            ' already used and nothing is written.
            rdr = db.executereader("Select * from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(changeName, "'", "''") & "'")
            If rdr.read Then
                MsgBox("기존에 있는 이름을 사용할 수 없습니다." & vbCrLf & vbCrLf & "다른 이름을 사용하세요.")
                rdr.close()
                Exit Sub
            End If
            rdr.close()
            sql = "Update T_Categori set f_이름 = '" & Replace(changeName, "'", "''") & "'where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
            db.ExecuteNonQuery(sql)

        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            If Trim(GrdCategori(4, GrdCategori.CurrentRow.Index).Value) = "공휴일" Then
                MsgBox("공휴일은 변경 할 수 없습니다.")
                Exit Sub
            End If
            ' vbCrlf 문자는 엔터키 문자임 메세지에 포함되도록 입력함
            changeName = InputBox(vbCrLf & "선택한 특기사항 카테고리 : " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & vbCrLf & vbCrLf & "위의 이름을 아래 입력하는 이름으로 변경합니다.", "특기사항 카테고리 변경", GrdCategori(4, GrdCategori.CurrentRow.Index).Value)
            changeName = Trim(changeName)
            If changeName = "" Then
                Exit Sub
            End If
            ' Renaming another 특기 row to '공휴일' is refused, just as adding one is.
            If changeName = "공휴일" Then
                MsgBox("[공휴일]이라는 이름을 쓸수 없습니다.")
                Exit Sub
            End If
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            rdr = db.executereader("Select * from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(changeName, "'", "''") & "'")
            If rdr.read Then
                MsgBox("기존에 있는 이름을 사용할 수 없습니다." & vbCrLf & vbCrLf & "다른 이름을 사용하세요.")
                rdr.close()
                Exit Sub
            End If
            rdr.close()
            sql = "Update T_Categori set f_이름 = '" & Replace(changeName, "'", "''") & "'where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
            db.ExecuteNonQuery(sql)

        ElseIf Categori_plag = "주소록추가" Then
            ' vbCrlf 문자는 엔터키 문자임 메세지에 포함되도록 입력함
            changeName = InputBox(vbCrLf & "선택한 명함관리/주소록의 그룹명 : " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & vbCrLf & vbCrLf & "위의 이름을 아래 입력하는 이름으로 변경합니다.", "명함관리/주소록 그룹명 변경", GrdCategori(4, GrdCategori.CurrentRow.Index).Value)
            changeName = Trim(changeName)
            If changeName = "" Then
                Exit Sub
            End If
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            rdr = db.executereader("Select * from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(changeName, "'", "''") & "'")
            If rdr.read Then
                MsgBox("기존에 있는 이름을 사용할 수 없습니다." & vbCrLf & vbCrLf & "다른 이름을 사용하세요.")
                rdr.close()
                Exit Sub
            End If
            rdr.close()
            sql = "Update T_Categori set f_이름 = '" & Replace(changeName, "'", "''") & "'where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
            db.ExecuteNonQuery(sql)

        End If

        Save_DateHourUpdate()
        GrdCategori조회()

    End Sub

    Private Sub btn닫기_Click(sender As Object, e As EventArgs) Handles btn닫기.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the name or a color swatch moves the highlight to that row's check-box cell. Any
    ''' click on a data row then clears every check box and checks that row, leaving at most one box
    ''' checked.
    ''' </summary>
    Private Sub GrdCategori_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdCategori.CellClick
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 6 Then
                GrdCategori.ClearSelection()
                GrdCategori.Rows.Item(e.RowIndex).Cells(2).Selected = True
            End If
            grdCheckAllFalse()
            GrdCategori.Rows(e.RowIndex).Cells(2).Value = True
        End If
    End Sub

    ''' <summary>
    ''' Swaps the current row with the one above by rewriting f_카테고리순서 for every listed row from its
    ''' grid index. Example with four rows and index 2 current: rows 0 to 3 get 0, 2, 1, 3, so after
    ''' the reload the order is row 0, row 2, row 1, row 3.
    ''' </summary>
    Private Sub btn위로_Click(sender As Object, e As EventArgs) Handles btn위로.Click
        Dim sql As String
        Dim Col_Num As Short
        If GrdCategori.Rows.Count.ToString < 2 Then
            Exit Sub
        End If

        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            ' The first row has nothing above it, so the handler leaves before any order is
            ' written.
            If GrdCategori.CurrentRow.Index < 1 Then
                Exit Sub
            End If
            ' Every other row gets its index as a fresh 0-based order, which also closes gaps left
            ' by deletes or by the other move buttons.
            For Col_Num = 0 To GrdCategori.RowCount - 1
                If Col_Num = GrdCategori.CurrentRow.Index - 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num - 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                Else
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            If GrdCategori.CurrentRow.Index < 1 Then
                Exit Sub
            End If
            For Col_Num = 0 To GrdCategori.RowCount - 1
                If Col_Num = GrdCategori.CurrentRow.Index - 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num - 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                Else
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        ElseIf Categori_plag = "주소록추가" Then
            If GrdCategori.CurrentRow.Index < 1 Then
                Exit Sub
            End If
            For Col_Num = 0 To GrdCategori.RowCount - 1
                If Col_Num = GrdCategori.CurrentRow.Index - 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num - 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                Else
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next

        End If
        Save_DateHourUpdate()
        ' Tag is read from the grid before the reload, so it still holds the id of the row that
        ' was current when the button was pressed, and that row stays selected.
        GrdCategori.Tag = Trim(Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value))
        GrdCategori조회()

    End Sub

    ''' <summary>
    ''' Moves the current row to the top. Example with four rows and index 2 current: at index 0 the
    ''' current row gets 1 and row 0 gets 2, row 1 gets 3, and row 3 gets 5. After sorting, the
    ''' order is row 2, row 0, row 1, row 3.
    ''' </summary>
    Private Sub btn처음_Click(sender As Object, e As EventArgs) Handles btn처음.Click
        Dim sql As String
        Dim Col_Num As Short
        If GrdCategori.Rows.Count.ToString < 2 Then
            Exit Sub
        End If
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            If GrdCategori.CurrentRow.Index < 1 Then
                Exit Sub
            End If
            For Col_Num = 0 To GrdCategori.RowCount - 1
                If Col_Num = 0 Then
                    ' At index 0 the current row is written first with 1, ahead of every other
                    ' row, and row 0 itself moves to 2.
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                    db.ExecuteNonQuery(sql)
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num < GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num > GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            If GrdCategori.CurrentRow.Index < 1 Then
                Exit Sub
            End If
            For Col_Num = 0 To GrdCategori.RowCount - 1
                If Col_Num = 0 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                    db.ExecuteNonQuery(sql)
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num < GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num > GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        ElseIf Categori_plag = "주소록추가" Then
            If GrdCategori.CurrentRow.Index < 1 Then
                Exit Sub
            End If
            For Col_Num = 0 To GrdCategori.RowCount - 1
                If Col_Num = 0 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                    db.ExecuteNonQuery(sql)
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num < GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num > GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        End If
        Save_DateHourUpdate()
        GrdCategori.Tag = Trim(Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value))
        GrdCategori조회()

    End Sub

    ''' <summary>
    ''' Swaps the current row with the one below; the last row cannot move. Example with four rows
    ''' and index 1 current: rows get 1, 3, 2, 4, giving the order row 0, row 2, row 1, row 3.
    ''' </summary>
    Private Sub btn아래로_Click(sender As Object, e As EventArgs) Handles btn아래로.Click
        Dim sql As String
        Dim Col_Num As Short
        If GrdCategori.Rows.Count.ToString < 2 Then
            Exit Sub
        End If
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            ' Index RowCount - 2 is the last row that has a row below it. With four rows, a
            ' current index of 3 stops here.
            If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then
                Exit Sub
            End If
            For Col_Num = 0 To GrdCategori.RowCount - 1
                ' Rows outside the swapped pair get their 1-based position.
                If Col_Num < GrdCategori.CurrentRow.Index Or Col_Num > GrdCategori.CurrentRow.Index + 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index + 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then
                Exit Sub
            End If
            For Col_Num = 0 To GrdCategori.RowCount - 1
                If Col_Num < GrdCategori.CurrentRow.Index Or Col_Num > GrdCategori.CurrentRow.Index + 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index + 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        ElseIf Categori_plag = "주소록추가" Then
            If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then
                Exit Sub
            End If
            For Col_Num = 0 To GrdCategori.RowCount - 1
                If Col_Num < GrdCategori.CurrentRow.Index Or Col_Num > GrdCategori.CurrentRow.Index + 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 2 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num = GrdCategori.CurrentRow.Index + 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        End If
        Save_DateHourUpdate()
        GrdCategori.Tag = Trim(Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value))
        GrdCategori조회()

    End Sub

    ''' <summary>
    ''' Moves the current row to the bottom, walking from the last index upward. Example with four
    ''' rows and index 1 current: row 1 gets 4, row 3 gets 3, row 2 gets 2 and row 0 gets 1, so the
    ''' order becomes row 0, row 2, row 3, row 1.
    ''' </summary>
    Private Sub btn마지막_Click(sender As Object, e As EventArgs) Handles btn마지막.Click
        Dim sql As String
        Dim Col_Num As Short
        If GrdCategori.Rows.Count.ToString < 2 Then
            Exit Sub
        End If
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then
                Exit Sub
            End If
            For Col_Num = GrdCategori.RowCount - 1 To 0 Step -1
                ' This branch runs first, at the bottom index. It also writes the current row's
                ' new value, which equals the row count.
                If Col_Num = GrdCategori.RowCount - 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                    db.ExecuteNonQuery(sql)
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num > GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num <> GrdCategori.CurrentRow.Index And Col_Num < GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then
                Exit Sub
            End If
            For Col_Num = GrdCategori.RowCount - 1 To 0 Step -1
                If Col_Num = GrdCategori.RowCount - 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                    db.ExecuteNonQuery(sql)
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num > GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num <> GrdCategori.CurrentRow.Index And Col_Num < GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        ElseIf Categori_plag = "주소록추가" Then
            If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then
                Exit Sub
            End If
            For Col_Num = GrdCategori.RowCount - 1 To 0 Step -1
                If Col_Num = GrdCategori.RowCount - 1 Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                    db.ExecuteNonQuery(sql)
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num > GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                ElseIf Col_Num <> GrdCategori.CurrentRow.Index And Col_Num < GrdCategori.CurrentRow.Index Then
                    sql = "Update T_Categori set f_카테고리순서 = " & Col_Num + 1 & " where str(f_id) = '" & Str(GrdCategori(0, Col_Num).Value) & "'"
                    db.ExecuteNonQuery(sql)
                End If
            Next
        End If
        Save_DateHourUpdate()
        GrdCategori.Tag = Trim(Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value))
        GrdCategori조회()

    End Sub

    ''' <summary>
    ''' Loads the fixed palette colors into the swatch labels, then toggles the palette panel. Each
    ''' label's BackColor is what the shared click handler stores.
    ''' </summary>
    Private Sub btn색이름변경_Click(sender As Object, e As EventArgs) Handles btn색이름변경.Click
        If GrdCategori.Rows.Count.ToString = 0 Then
            Exit Sub
        End If
        lbl빨간색.BackColor = Color.FromArgb(231, 161, 162)
        lbl빨간색.BackColor = Color.FromArgb(-1597022)
        lbl주황색.BackColor = Color.FromArgb(249, 186, 137)
        lbl살색.BackColor = Color.FromArgb(247, 221, 143)
        lbl노란색.BackColor = Color.FromArgb(252, 250, 144)
        lbl녹색.BackColor = Color.FromArgb(120, 209, 104)
        lbl청록색.BackColor = Color.FromArgb(159, 220, 201)
        lbl올리브색.BackColor = Color.FromArgb(198, 210, 176)
        lbl파란색.BackColor = Color.FromArgb(157, 183, 232)
        lbl자주색.BackColor = Color.FromArgb(181, 161, 226)
        lbl적갈색.BackColor = Color.FromArgb(218, 174, 194)
        lbl강철색.BackColor = Color.FromArgb(218, 217, 220)
        lbl진한강철색.BackColor = Color.FromArgb(107, 121, 148)
        lbl회색.BackColor = Color.FromArgb(191, 191, 191)
        lbl진한회색.BackColor = Color.FromArgb(111, 111, 111)
        lbl검정.BackColor = Color.FromArgb(79, 79, 79)
        lbl진한빨강.BackColor = Color.FromArgb(193, 26, 37)
        lbl진한주황.BackColor = Color.FromArgb(226, 98, 13)
        lbl진한살색.BackColor = Color.FromArgb(199, 153, 48)
        lbl진한노랑.BackColor = Color.FromArgb(185, 179, 0)
        lbl진한녹색.BackColor = Color.FromArgb(54, 143, 43)
        lbl진한청록.BackColor = Color.FromArgb(50, 155, 122)
        lbl진한올리브.BackColor = Color.FromArgb(119, 139, 69)
        lbl진한파랑.BackColor = Color.FromArgb(40, 88, 165)
        lbl진한자주.BackColor = Color.FromArgb(92, 63, 163)
        lbl진한적갈.BackColor = Color.FromArgb(147, 68, 107)
        lbl흰색.BackColor = Color.FromArgb(255, 255, 255)
        If PnlColor.Visible = False Then
            PnlColor.Visible = True
        Else
            PnlColor.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shared click handler for the palette labels: the clicked label's BackColor becomes the
    ''' current row's background. Example: lbl녹색 is set from RGB 120, 209, 104, whose ToArgb with
    ''' full alpha is -8859288. That text is stored in f_카테고리색, and GrdCategori조회 rebuilds the same
    ''' color from it with Color.FromArgb.
    ''' </summary>
    Private Sub lbl빨간색_Click(sender As Object, e As EventArgs) Handles _
            lbl빨간색.Click, _
            lbl빨간색.Click, _
            lbl흰색.Click, _
            lbl진한올리브.Click, _
            lbl진한파랑.Click, _
            lbl진한자주.Click, _
            lbl진한적갈.Click, _
            lbl진한청록.Click, _
            lbl진한주황.Click, _
            lbl진한살색.Click, _
            lbl진한노랑.Click, _
            lbl진한녹색.Click, _
            lbl진한빨강.Click, _
            lbl진한강철색.Click, _
            lbl회색.Click, _
            lbl진한회색.Click, _
            lbl검정.Click, _
            lbl강철색.Click, _
            lbl올리브색.Click, _
            lbl파란색.Click, _
            lbl자주색.Click, _
            lbl적갈색.Click, _
            lbl청록색.Click, _
            lbl주황색.Click, _
            lbl살색.Click, _
            lbl노란색.Click, _
            lbl녹색.Click
        Dim rgbvalue As String
        Dim 선택카테고리 As Label = CType(sender, System.Windows.Forms.Label)

        If GrdCategori.Rows.Count.ToString = 0 Then
            MsgBox("선택된 카테고리가 없습니다.")
            Exit Sub
        End If

        ' The grid is updated before the database so the new color shows at once without a reload.
        ' Cell 4 takes it as the name's background, and the hidden cell 5 keeps the swatch in
        ' step.
        GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(4).Style.BackColor = 선택카테고리.BackColor
        GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(5).Style.BackColor = 선택카테고리.BackColor
        Dim sql As String
        ' ToArgb gives a signed 32-bit value that includes alpha, and it is stored as decimal
        ' text.
        rgbvalue = CStr(선택카테고리.BackColor.ToArgb())

        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            sql = "Update T_Categori set f_카테고리색 = " & "'" & rgbvalue & "'" & "where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
            db.ExecuteNonQuery((sql))
        ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
            sql = "Update T_Categori set f_카테고리색 = " & "'" & rgbvalue & "'" & "where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
            db.ExecuteNonQuery((sql))
        ElseIf Categori_plag = "주소록추가" Then

        End If
        Save_DateHourUpdate()
        PnlColor.Visible = False
    End Sub

    ''' <summary>
    ''' Same background change as the palette labels, but with any color picked in colordialog.
    ''' Cancelling the dialog leaves the grid, the table and the panel unchanged.
    ''' </summary>
    Private Sub btnBackColor_Click(sender As Object, e As EventArgs) Handles btnBackColor.Click
        Dim rgbvalue As String
        Dim sql As String

        If GrdCategori.Rows.Count.ToString = 0 Then
            MsgBox("선택된 카테고리가 없습니다.")
            Exit Sub
        End If

        If colordialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(4).Style.BackColor = colordialog.Color
            GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(5).Style.BackColor = colordialog.Color
            rgbvalue = CStr(colordialog.Color.ToArgb())
            If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
                sql = "Update T_Categori set f_카테고리색 = " & "'" & rgbvalue & "'" & "where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                db.ExecuteNonQuery((sql))
            ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                sql = "Update T_Categori set f_카테고리색 = " & "'" & rgbvalue & "'" & "where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                db.ExecuteNonQuery((sql))
            ElseIf Categori_plag = "주소록추가" Then

            End If
            PnlColor.Visible = False
            Save_DateHourUpdate()
        End If

    End Sub

    ''' <summary>
    ''' Sets the text color: the name cell's ForeColor and the swatch in column 6 change, and
    ''' f_카테고리글자색 receives the ARGB text. The palette panel is closed before the dialog opens, and
    ''' any exception raised inside is caught and dropped.
    ''' </summary>
    Private Sub btnFontColor_Click(sender As Object, e As EventArgs) Handles btnFontColor.Click
        Try
            Dim rgbvalue As String = "-16777216"  '"디폴트 색상 없음
            Dim sql As String
            If GrdCategori.Rows.Count.ToString = 0 Then
                MsgBox("선택된 카테고리가 없습니다.")
                Exit Sub
            End If
            PnlColor.Visible = False
            If colordialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(4).Style.ForeColor = colordialog.Color
                GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(6).Style.BackColor = colordialog.Color
                rgbvalue = CStr(colordialog.Color.ToArgb())

                If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
                    sql = "Update T_Categori set f_카테고리글자색 = " & "'" & rgbvalue & "'" & "where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                    db.ExecuteNonQuery((sql))
                ElseIf Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                    sql = "Update T_Categori set f_카테고리글자색 = " & "'" & rgbvalue & "'" & "where str(f_id) = '" & Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) & "'"
                    db.ExecuteNonQuery((sql))
                ElseIf Categori_plag = "주소록추가" Then

                End If
                PnlColor.Visible = False
                Save_DateHourUpdate()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The click and selection handlers call this just before checking one row, which keeps column
    ''' 2 down to a single checked box.
    ''' </summary>
    Private Sub grdCheckAllFalse() '일정 및 특기사항을 선택할때 체크를 초기화 함
        Dim grdidx As Short

        Try
            ' Each row's check cell is set to False; an exception in the loop is caught and
            ' ignored.
            For grdidx = 0 To GrdCategori.Rows.Count - 1
                GrdCategori.Rows(grdidx).Cells(2).Value = False
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GrdCategori_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdCategori.CellContentClick
    End Sub

    ''' <summary>
    ''' When not suppressed, checks the current row's box and moves the selection onto that box. The
    ''' flag is raised meanwhile because ClearSelection and Selected raise SelectionChanged again,
    ''' which would re-enter this handler.
    ''' </summary>
    Private Sub GrdCategori_SelectionChanged(sender As Object, e As EventArgs) Handles GrdCategori.SelectionChanged
        ' CurrentRow is Nothing when the grid is empty. The handler is also called by hand from
        ' GrdCategori조회 with Nothing arguments, which it does not read.
        If selectChangeStop = False AndAlso GrdCategori.CurrentRow IsNot Nothing Then
            selectChangeStop = True
            grdCheckAllFalse()
            GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(2).Value = True
            GrdCategori.ClearSelection()
            GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(2).Selected = True
            selectChangeStop = False
        End If
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
