''' <summary>
''' Lists the T_Holiday entries that are not marked deleted in a grid, filtered by the category
''' chosen in LstCategori or by the text in txtFind, and lets the user add, edit, print or move
''' selected rows to the trash. Load reads f_HolidaySelect from T_Option into the two radio buttons,
''' then fills the category list and the grid. Checking rbtnKorea is written back to T_Option and
''' hides category LEGALHOLIDAY_CODE from both the list and the grid. Grd특기사항조회 is the single
''' refresh path: category selection, base-year change, search, deletion and option change all end
''' by calling it, and it rebuilds the columns through Grd특기사항초기화 before reading rows. Closing the
''' form or pressing the close button calls HolidayRefresh, so FrmMain and its active MDI child
''' redraw with the changed data.
''' </summary>
Public Class frmHoliday
    ''' <summary>
    ''' Category code that is left out of the category list, and out of the all-category and search
    ''' queries, whenever rbtnKorea is checked.
    ''' </summary>
    Const LEGALHOLIDAY_CODE As String = "t1"

    ''' <summary>
    ''' Set only once Shown fires, so resizes during construction and Load, including the height
    ''' restored from the ini file, are not written back to the ini file.
    ''' </summary>
    Dim bln폼완전실행 As Boolean = False

    Private Sub btn추가_Click(sender As Object, e As EventArgs) Handles btn추가.Click
        ' Same dialog as btn수정 but with False as the third argument; a double-click on an empty
        ' grid also passes False.
        frmHolidayadd.ShowDialog(Me, "특기관리", False)
    End Sub

    Private Sub btn수정_Click(sender As Object, e As EventArgs) Handles btn수정.Click
        frmHolidayadd.ShowDialog(Me, "특기관리", True)
    End Sub


    Private Sub frmHoliday_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Keeps the list and the grid 110 pixels shorter than the form, the same sizing that
        ' SizeChanged applies.
        LstCategori.Height = Me.Height - 110
        Grd특기사항.Height = LstCategori.Height
    End Sub

    Private Sub frmHoliday_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Refreshes the main form and the active child before disposal, so they show any edits
        ' made here.
        Call HolidayRefresh()
        Me.Dispose()
    End Sub

    Private Sub frmHoliday_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim R오늘알람 As OleDb.OleDbDataReader
        ' Opens the shared connection only when the global flag says it is closed; every database
        ' method here repeats this check.
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        R오늘알람 = db.ExecuteReader("Select f_HolidaySelect from T_Option")

        ' Only the first T_Option row is read: '1' checks rbtnKorea and any other value checks
        ' rbtnUserSel. If this changes the checked button, rbtnKorea_CheckedChanged runs, writes
        ' the same value back and reloads. The radio state must be set before Lst특기종류조회, which
        ' reads it.
        If R오늘알람.Read Then
            If Trim(R오늘알람("f_HolidaySelect")) = "1" Then
                rbtnKorea.Checked = True
            Else
                rbtnUserSel.Checked = True
            End If

        End If
        R오늘알람.Close()
        ' The base year drives the lunar conversion and the fifth column header; a changed value
        ' raises ValueChanged, which also reloads the grid.
        dtp기준년도.Value = Now.Date
        ' The list must be filled first because Grd특기사항조회 reads LstCategori.Text and
        ' SelectedIndex.
        Call Lst특기종류조회()
        Call Grd특기사항조회()
        ' Restores the height that SizeChanged saved, defaulting to 600; bln폼완전실행 is still False
        ' here, so this resize is not saved again.
        Me.Height = ReadIni(IniFileName, "fsched", "HolidayFormHeight", "600")

    End Sub

    ''' <summary>
    ''' Rebuilds LstCategori with two fixed entries at indexes 0 and 1, followed by T_Categori names
    ''' with f_소속 '특기' in f_카테고리순서 order. Code 't0' is always skipped, and LEGALHOLIDAY_CODE is also
    ''' skipped while rbtnKorea is checked.
    ''' </summary>
    Sub Lst특기종류조회()

        Dim R특기종류 As OleDb.OleDbDataReader

        If Db_Open_Plag = False Then
            DbOpen()
        End If

        LstCategori.Items.Clear()
        LstCategori.Items.Add("카테고리 전체")
        LstCategori.Items.Add("카테고리없음")
        R특기종류 = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")

        While R특기종류.Read
            If Trim(R특기종류("f_코드")) <> "t0" Then
                If rbtnKorea.Checked = True Then
                    If Trim(R특기종류("f_코드")) <> LEGALHOLIDAY_CODE Then
                        LstCategori.Items.Add(R특기종류("f_이름"))
                    End If
                Else
                    LstCategori.Items.Add(R특기종류("f_이름"))
                End If
            End If
        End While

        R특기종류.Close()
        ' When the index actually changes, SelectedIndexChanged fires, which clears txtFind and
        ' reloads the grid with all categories.
        LstCategori.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reloads Grd특기사항. Non-empty txtFind overrides the category list and searches f_특기내용 across
    ''' categories; otherwise index 0 loads every category, and any other entry is first turned into
    ''' its f_코드. Each row gets display text for repeat, date, base-year date, category and notice
    ''' days, plus a style built from its bold flag and either its own colour or its category's
    ''' colours.
    ''' </summary>
    Sub Grd특기사항조회()

        Dim scategori As String = ""

        Dim R특기사항 As OleDb.OleDbDataReader = Nothing

        Dim Forder(1, 0) As String
        Dim str반복, str음력, strWhere, strSQL As String
        Dim str양력변환, str양력변환년월일템프 As String
        Dim str이전예고일, str이후예고일 As String
        Dim i년도, i월, i일 As Integer
        Dim 기준년도 As String = ""
        Dim str년월일 As String
        Dim strcategori, strcategoribackcolor, strcategoriforecolor, strcategoriforeFontcolor As String
        Dim str특기카테고리foreColor As String = ""
        Dim str특기카테고리BackColor As String = ""
        Dim str글자색여부 As String = ""

        Try

            Grd특기사항초기화()

            Grd특기사항.SuspendLayout()
            '데이타베이트 열기
            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' '카테고리없음' maps to an empty name, so the code lookup below searches for a category
            ' whose f_이름 is empty.
            If LstCategori.Text = "카테고리없음" Then
                scategori = ""
            Else
                scategori = LstCategori.Text
            End If

            If Trim(txtFind.Text) <> "" Then
                If rbtnKorea.Checked = True Then
                    ' Quotes in the search text are doubled so they stay inside the SQL literal.
                    ' Rows sort by category, then by the month-day part of f_년월일 (characters 5 to
                    ' 8), then by content and lunar flag.
                    R특기사항 = db.ExecuteReader("select * from T_Holiday where f_특기내용 like '%" & Replace(Trim(txtFind.Text), "'", "''") & "%' and f_카테고리 <> '" & LEGALHOLIDAY_CODE & "' and f_삭제여부 = '0' order by f_카테고리,mid(f_년월일,5,4),f_특기내용,f_음력")
                Else
                    R특기사항 = db.ExecuteReader("select * from T_Holiday where f_특기내용 like '%" & Replace(Trim(txtFind.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_카테고리,mid(f_년월일,5,4),f_특기내용,f_음력")
                End If
            Else

                If LstCategori.SelectedIndex = 0 Then '전체
                    If rbtnKorea.Checked = True Then
                        R특기사항 = db.ExecuteReader("select * from T_Holiday where f_카테고리 <> '" & LEGALHOLIDAY_CODE & "' and f_삭제여부 = '0' order by f_카테고리,mid(f_년월일,5,4),f_특기내용,f_음력")
                    Else
                        R특기사항 = db.ExecuteReader("select * from T_Holiday where f_삭제여부 = '0' order by f_카테고리,mid(f_년월일,5,4),f_특기내용,f_음력")
                    End If
                Else
                    '코드구하기   
                    R특기사항 = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(scategori, "'", "''") & "'")
                    If R특기사항.Read Then
                        strcategori = R특기사항("f_코드")
                    End If
                    R특기사항.Close()
                    R특기사항 = db.ExecuteReader("select * from T_Holiday where f_카테고리 = '" & Replace(strcategori, "'", "''") & "' and f_삭제여부 = '0' order by mid(f_년월일,5,4),f_특기내용,f_음력")
                End If
            End If

            While R특기사항.Read()
                '반복
                str반복 = IIf(Trim(R특기사항("f_반복")) = "0", "한해", "매년")

                '음력
                If Trim(R특기사항("f_음력")) = "0" Then
                    str음력 = ""
                ElseIf Trim(R특기사항("f_음력")) = "1" Then
                    str음력 = "(음)"
                Else
                    str음력 = ""
                End If

                '특기일
                If Trim(R특기사항("f_요일")) = "9" Then
                    str년월일 = Mid(R특기사항("f_년월일"), 1, 4) & "." & Mid(R특기사항("f_년월일"), 5, 2) & "." & Mid(R특기사항("f_년월일"), 7, 2)
                    If Trim(R특기사항("f_음력")) = "1" Then
                        '양력변환
                        i년도 = dtp기준년도.Value.Year
                        i월 = Val(Mid(R특기사항("f_년월일"), 5, 2))
                        i일 = Val(Mid(R특기사항("f_년월일"), 7, 2))
                        Try

                            Call fun음양변환(i년도, i월, i일)

                            str양력변환년월일템프 = Format(i년도, "0000") & Format(i월, "00") & Format(i일, "00")
                            '올해 음력 양력 변환 
                            If Format(i년도, "0000") > dtp기준년도.Value.Year Then
                                i년도 = dtp기준년도.Value.Year - 1
                                i월 = Val(Mid(R특기사항("f_년월일"), 5, 2))
                                i일 = Val(Mid(R특기사항("f_년월일"), 7, 2))
                                Call fun음양변환(i년도, i월, i일)
                                str양력변환년월일템프 = Format(i년도, "0000") & Format(i월, "00") & Format(i일, "00")
                            End If

                            str양력변환 = Format(i월, "00") & "월 " & Format(i일, "00") & "일"

                        Catch ex As Exception

                            ' A failed conversion shows as text in the column instead of aborting
                            ' the whole load.
                            str양력변환 = "양력변환 오류"
                        End Try
                    Else
                        ' Solar fixed dates need no conversion: '20240315' shows as '03월 15일'.
                        str양력변환 = Mid(R특기사항("f_년월일"), 5, 2) & "월 " & Mid(R특기사항("f_년월일"), 7, 2) & "일"
                    End If

                Else
                    ' Choose is 1-based: f_주순서 1 to 6 picks 첫째주 through 마지막주, and f_요일 1 to 7
                    ' picks 일요일 through 토요일. For example, month 05, order 2, weekday 1 gives '05월
                    ' 둘째주 일요일'. The base-year column gets the same text because nothing is
                    ' converted.
                    str년월일 = Mid(R특기사항("f_년월일"), 5, 2) & "월 " & Choose(Val(R특기사항("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") & Choose(Val(R특기사항("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")
                    str양력변환 = Mid(R특기사항("f_년월일"), 5, 2) & "월 " & Choose(Val(R특기사항("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") & Choose(Val(R특기사항("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")
                End If
                ' str음력 is '(음)' only when f_음력 is '1', so lunar rows show, for example,
                ' '2024.01.15 (음)'.
                str년월일 = str년월일 & " " & str음력

                '예고일
                If Trim(R특기사항("f_이전예고일")) = "0" Then
                    str이전예고일 = ""
                Else
                    str이전예고일 = Trim(R특기사항("f_이전예고일")) & "일전"
                End If
                If Trim(R특기사항("f_이후예고일")) = "0" Then
                    str이후예고일 = ""
                Else
                    str이후예고일 = Trim(R특기사항("f_이후예고일")) & "일후"
                End If

                ' A NULL f_알람예고일, or one whose numeric value is 9999 or more, leaves the hidden 알람
                ' column blank.
                If IsDBNull(R특기사항("f_알람예고일")) = False Then
                    If Val(R특기사항("f_알람예고일")) < "9999" Then
                        strWhere = Trim(R특기사항("f_알람예고일"))
                    Else
                        strWhere = ""
                    End If

                Else
                    strWhere = ""
                End If

                ' fun카테고리조회 receives the row's code and '특기', after which the code reads scategori
                ' and the three colour strings as the category's name and colours. scategori is
                ' reused here because the query no longer needs it. An empty name is shown as
                ' 카테고리없음.
                strcategori = R특기사항("f_카테고리")
                scategori = "특기"
                strcategoribackcolor = " "
                strcategoriforecolor = " "
                strcategoriforeFontcolor = " "
                Call fun카테고리조회(strcategori, scategori, strcategoribackcolor, strcategoriforecolor, strcategoriforeFontcolor)
                If scategori = "" Then
                    scategori = "카테고리없음"
                End If

                ' Values follow the column order set in Grd특기사항초기화: hidden id, content, repeat,
                ' 지정일, base-year date, category, before notice, hidden after notice, hidden alarm.
                Grd특기사항.Rows.Add(R특기사항("f_id"), R특기사항("f_특기내용"), str반복, str년월일, str양력변환, scategori, str이전예고일, str이후예고일, strWhere)
                Dim styleBold As New DataGridViewCellStyle

                If Trim(R특기사항("f_글자굵게")) = "1" Then
                    styleBold.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                End If

                If IsDBNull(R특기사항("f_글자색여부")) = True Then
                    str글자색여부 = "0"
                Else
                    str글자색여부 = Trim(R특기사항("f_글자색여부"))
                End If


                '특기글자칼라 
                If str글자색여부 = "1" Then
                    styleBold.ForeColor = Color.FromArgb(R특기사항("f_글자색"))
                    '글자박스칼라
                    If strcategori <> "i0" Then
                        If strcategoribackcolor <> "-1" Then
                            styleBold.BackColor = Color.FromArgb(strcategoribackcolor)
                        End If
                    End If
                Else
                    styleBold.ForeColor = Color.FromArgb(strcategoriforecolor)
                    '글자박스칼라
                    If strcategori <> "i0" Then
                        If strcategoribackcolor <> "-1" Then
                            styleBold.BackColor = Color.FromArgb(strcategoribackcolor)
                        End If
                    End If
                End If

                ' A new style object is made for each row, so bold and colours apply only to that
                ' row.
                Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = styleBold
            End While

            R특기사항.Close()

            Grd특기사항.ResumeLayout()

            Dim iRowIndex As Integer
            ' GetFirstRow returns -1 when nothing is selected, so the position shows 0; otherwise
            ' it shows the 1-based index of the first selected row.
            iRowIndex = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
            Lbl건수.Text = "현위치/총건수  :  " & iRowIndex & " / " & Grd특기사항.Rows.Count

        Catch ex As Exception
            ' A failure in the middle of reading leaves the reader open, so it is closed here
            ' before the message box appears.
            If R특기사항 IsNot Nothing AndAlso Not R특기사항.IsClosed Then
                R특기사항.Close()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the rows and redefines the nine columns on every reload. The fifth header shows the
    ''' base year's last two digits, so 2024 gives '24년기준'. Columns 0 (id), 7 and 8 are hidden, and
    ''' btn삭제 reads the id from column 0.
    ''' </summary>
    Private Sub Grd특기사항초기화()
        Dim strWorkDate As String

        Try


            Grd특기사항.Rows.Clear()

            Grd특기사항.ColumnCount = 9

            With Grd특기사항
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "Grd특기사항"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False

                .Columns(0).Name = "id"
                .Columns(1).Name = "특기사항 내용"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).Name = "반복"
                .Columns(3).Name = "지정일"

                strWorkDate = Format(dtp기준년도.Value.Year, "0000")  '기준연도
                .Columns(4).Name = Mid(strWorkDate, 3, 2) & "년기준"

                .Columns(5).Name = "카테고리"
                .Columns(6).Name = "예고"
                .Columns(7).Name = "+예고"
                .Columns(8).Name = "알람"


                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(0).Visible = False
                .Columns(7).Visible = False
                .Columns(8).Visible = False


                .Columns(1).Width = 220
                .Columns(2).Width = 50
                .Columns(3).Width = 120
                .Columns(4).Width = 60
                .Columns(5).Width = 90
                .Columns(6).Width = 100
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .BackgroundColor = Color.White
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected rows to the trash by writing a 14-character timestamp into f_삭제여부:
    ''' yyyyMMdd followed by two digits each for hour, minute and second. Queries filtering on '0'
    ''' then no longer show those rows.
    ''' </summary>
    Private Sub btn삭제_Click(sender As Object, e As EventArgs) Handles btn삭제.Click

        Dim i As Short
        Dim ID As String
        Dim strSql, SaveDate As String

        Dim iFirstRow, iLastRow As Integer
        Dim 선택건수 As Integer

        Try
            선택건수 = Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If 선택건수 > 0 Then
                iFirstRow = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                iLastRow = Grd특기사항.Rows.GetLastRow(DataGridViewElementStates.Selected)

                Dim 선택배열(0 To 1) As Integer
                ReDim 선택배열(0 To 선택건수 - 1)
                Dim ic As Short = 0
                Dim iforou As Short = -1

                ' The loop only counts iterations; GetNextRow, starting from -1, walks the
                ' selected rows in index order, so a non-contiguous selection is covered. Indexes
                ' are collected before any update because the reload afterwards clears the
                ' selection.
                For i = iFirstRow To iFirstRow + 선택건수 - 1
                    If ic = -1 Then
                        Exit For
                    End If
                    iforou = Grd특기사항.Rows.GetNextRow(iforou, DataGridViewElementStates.Selected)
                    선택배열(ic) = iforou
                    ic = ic + 1

                Next

                If MsgBox("선택하신 " & 선택건수 & "개의 특기사항을 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제") = MsgBoxResult.Yes Then
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If
                    For i = 0 To 선택건수 - 1
                        ID = Trim(Grd특기사항.Item(0, 선택배열(i)).Value)
                        SaveDate = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Holiday set f_삭제여부 = '" & SaveDate & "'where str(f_id) = '" & Str(ID) & "'"
                        db.ExecuteNonQuery(strSql)
                    Next
                Else
                    Exit Sub
                End If
            End If
            ' Also reached when nothing is selected, so the grid still reloads; answering No
            ' returns before this point.
            Call Save_DateHourUpdate()
            Call Grd특기사항조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Owner-draws each category entry. Selected items get the system highlight colour with white
    ''' text, an item named '공휴일' gets the brush named gold with white text, and all other items are
    ''' black on white. All brushes and the StringFormat are created on each call and disposed at
    ''' the end.
    ''' </summary>
    Private Sub LstCategori_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles LstCategori.DrawItem

        Dim bus As New SolidBrush(Color.White)
        Dim txt As New SolidBrush(Color.Black)
        Dim selbus As New SolidBrush(Color.FromKnownColor(KnownColor.Highlight))
        Dim bbus As New SolidBrush(Color.White)
        Dim gold As New SolidBrush(Color.FromArgb(-4122075))
        Dim sf As New StringFormat()
        Dim rect As Rectangle = New Rectangle(1, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        Dim itemtext As String
        Dim nowsel As Boolean
        Dim nowindex As Integer

        sf.Alignment = StringAlignment.Near
        sf.LineAlignment = StringAlignment.Center
        e.DrawBackground()
        nowsel = ((e.State And DrawItemState.Selected) = DrawItemState.Selected)
        nowindex = e.Index

        ' The index can be -1 when the list is empty, so only real items are filled and drawn.
        If nowindex >= 0 AndAlso nowindex < LstCategori.Items.Count Then
            itemtext = LstCategori.Items(nowindex).ToString()
            With e.Graphics
                .FillRectangle(If(nowsel, selbus, If(itemtext = "공휴일", gold, bbus)), e.Bounds)
                .DrawString(itemtext, e.Font, If(nowsel, bus, If(itemtext = "공휴일", bus, txt)), rect, sf)
            End With
        End If

        e.DrawFocusRectangle()
        bus.Dispose()
        txt.Dispose()
        selbus.Dispose()
        bbus.Dispose()
        gold.Dispose()
        sf.Dispose()
    End Sub

    Private Sub LstCategori_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstCategori.SelectedIndexChanged
        ' txtFind must be cleared first, because any non-blank search text would override the
        ' newly chosen category.
        txtFind.Text = ""
        Call Grd특기사항조회()
    End Sub


    Private Sub Grd특기사항_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd특기사항.CellContentClick

    End Sub

    Private Sub Grd특기사항_DoubleClick(sender As Object, e As EventArgs) Handles Grd특기사항.DoubleClick

        ' An empty grid opens the dialog with False, like btn추가; otherwise it opens with True,
        ' like btn수정.
        If Grd특기사항.Rows.Count.ToString = 0 Then
            frmHolidayadd.ShowDialog(Me, "특기관리", False)
            Exit Sub
        End If
        frmHolidayadd.ShowDialog(Me, "특기관리", True)

    End Sub

    Private Sub btn닫기_Click(sender As Object, e As EventArgs) Handles btn닫기.Click
        Call HolidayRefresh()
    End Sub

    ''' <summary>
    ''' Reloads FrmMain's alarm list, then refreshes whichever MDI child of FrmMain is active,
    ''' matched by form name. frmFind and any unlisted form get nothing beyond the alarm reload.
    ''' </summary>
    Private Sub HolidayRefresh()
        Dim ff As Form

        Call FrmMain.Grd오늘알람조회()
        ff = FrmMain.ActiveMdiChild

        If ff.Name = "FrmDaily" Then
            Call FrmDaily.Grd특기사항조회()
        ElseIf ff.Name = "FrmMonthly" Then
            Call FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
        ElseIf ff.Name = "FrmWeekly" Then
            Call FrmWeekly.Calender_build()
        ElseIf ff.Name = "frmFind" Then
        Else

            If ff.Name = "FrmRecycle" Then
                Call FrmRecycle.GrdRecycle조회()
            End If
        End If

    End Sub

    Private Sub btn인쇄_Click(sender As Object, e As EventArgs) Handles btn인쇄.Click
        frmPrint.ShowDialog(Me, "특기", Now.Date)
    End Sub

    Private Sub frmHoliday_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        bln폼완전실행 = True
    End Sub

    Private Sub frmHoliday_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Writes the height to the ini file only after Shown, then keeps the list and the grid
        ' matched to the new height.
        If bln폼완전실행 = True Then
            Call WriteIni(IniFileName, "fsched", "HolidayFormHeight", Me.Height)
        End If
        LstCategori.Height = Me.Height - 110
        Grd특기사항.Height = LstCategori.Height

    End Sub

    Private Sub dtp기준년도_ValueChanged(sender As Object, e As EventArgs) Handles dtp기준년도.ValueChanged
        Call Grd특기사항조회()
    End Sub

    ''' <summary>
    ''' Updates the same position/total label that the end of Grd특기사항조회 sets, keeping it current as
    ''' the selection moves.
    ''' </summary>
    Private Sub Grd특기사항_SelectionChanged(sender As Object, e As EventArgs) Handles Grd특기사항.SelectionChanged
        Dim iRowIndex As Integer
        iRowIndex = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
        Lbl건수.Text = "현위치/총건수  :  " & iRowIndex & " / " & Grd특기사항.Rows.Count
    End Sub


    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        Call Grd특기사항조회()
    End Sub

    Private Sub txtFind_GotFocus(sender As Object, e As EventArgs) Handles txtFind.GotFocus
        txtFind.SelectAll()
    End Sub

    Private Sub txtFind_TextChanged(sender As Object, e As EventArgs) Handles txtFind.TextChanged
        ' A yellow background marks an active search, because any non-blank text makes Grd특기사항조회
        ' ignore the category list.
        If Trim(txtFind.Text) = "" Then
            txtFind.BackColor = Color.White
        Else
            txtFind.BackColor = Color.Yellow
        End If

    End Sub

    ''' <summary>
    ''' Handles both buttons, so switching between them runs this twice, once for each button. Each
    ''' run writes the current choice to every T_Option row and to StrHolidaySelect, then rebuilds
    ''' the list and the grid.
    ''' </summary>
    Private Sub rbtnKorea_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnKorea.CheckedChanged, rbtnUserSel.CheckedChanged
        Dim strSql As String

        Try
            If Db_Open_Plag = False Then
                DbOpen()
            End If

            If rbtnKorea.Checked = True Then
                strSql = "Update T_Option set f_HolidaySelect = '1'"
                db.ExecuteNonQuery(strSql)
                StrHolidaySelect = "1"
            Else
                strSql = "Update T_Option set f_HolidaySelect = '0'"
                db.ExecuteNonQuery(strSql)
                StrHolidaySelect = "0"
            End If


            Call Lst특기종류조회()
            Call Grd특기사항조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
End Class
