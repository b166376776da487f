' Handles events for an address-book form: checking two date boxes, updating a position label when
' the grid selection changes, moving selected records to the trash, saving the search choice,
' loading menu captions and check marks from the database, and attaching or removing a photo. The
' handlers share the database connection, which DbOpen opens only when Db_Open_Plag is false. They
' also share form flags that make the selection handler return early. btnDelete_Click sets
' GrdSelectChangeStop while it reselects a row, so that SelectionChanged does not load the record
' mid-update. It then calls Grd검색후본문조회 itself.
Option Strict Off
Option Explicit On

Imports Microsoft.Reporting.WinForms
Imports System.Windows.Forms


Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts only yyyy.MM.dd text such as "2004.02.09", or an empty box. The checks run in order:
    ''' length 10, year 1000–5000, a dot at position 5, month 1–12, a dot at position 8, day 1–31,
    ''' then a calendar check. The first failure shows a message, puts focus back in the box and
    ''' stops, so the user sees one error at a time. The trimmed text is written back even when a
    ''' check fails.
    ''' </summary>
    Private Sub txt생일_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt생일.LostFocus, txt기념일.LostFocus
        Dim txt As System.Windows.Forms.TextBox
        txt = CType(sender, System.Windows.Forms.TextBox)
        txt.Text = Trim(txt.Text)

        ' An empty box is a valid way to leave the date unset, so no checks run.
        If Len(txt.Text) = 0 Then
            Exit Sub
        End If
        If Len(txt.Text) <> 10 Then
            MsgBox("날자 입력형태가 잘못 되었습니다." & vbNewLine & vbNewLine & _
                   "다음과 같은 형태로 입력해 주세요." & vbNewLine & vbNewLine & _
                   "2004.02.09  (중간자 . 은 자동입력됨)" & vbNewLine & vbNewLine & _
                   "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        ' Val reads only leading digits, so "20a4" gives 20 and fails the range.
        If Val(Mid(txt.Text, 1, 4)) < 1000 Or Val(Mid(txt.Text, 1, 4)) > 5000 Then
            MsgBox("유효한 년도가 아닙니다." & vbNewLine & vbNewLine & _
                   "다음과 같은 형태로 입력해 주세요." & vbNewLine & vbNewLine & _
                   "2004.02.09  (중간자 . 은 자동입력됨)" & vbNewLine & vbNewLine & _
                   "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        If Mid(txt.Text, 5, 1) <> "." Then
            MsgBox("날자 입력형태가 잘못 되었습니다." & vbNewLine & vbNewLine & _
                   "다음과 같은 형태로 입력해 주세요." & vbNewLine & vbNewLine & _
                   "2004.02.09  (중간자 . 은 자동입력됨)" & vbNewLine & vbNewLine & _
                   "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        ' Mid(…, 6, 2) takes the two month digits; "2004.13.01" gives 13 and is rejected here.
        If Val(Mid(txt.Text, 6, 2)) < 1 Or Val(Mid(txt.Text, 6, 2)) > 12 Then
            MsgBox("유효한 월이 아닙니다." & vbNewLine & vbNewLine & _
                   "다음과 같은 형태로 입력해 주세요." & vbNewLine & vbNewLine & _
                   "2004.02.09  (중간자 . 은 자동입력됨)" & vbNewLine & vbNewLine & _
                   "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        If Mid(txt.Text, 8, 1) <> "." Then
            MsgBox("날자 입력형태가 잘못 되었습니다." & vbNewLine & vbNewLine & _
                   "다음과 같은 형태로 입력해 주세요." & vbNewLine & vbNewLine & _
                   "2004.02.09  (중간자 . 은 자동입력됨)" & vbNewLine & vbNewLine & _
                   "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        ' This range allows 31 for every month, so a day like "2004.04.31" gets past this check
        ' and is left to the IsDate check below.
        If Val(Mid(txt.Text, 9, 2)) < 1 Or Val(Mid(txt.Text, 9, 2)) > 31 Then
            MsgBox("유효한 일자가 아닙니다." & vbNewLine & vbNewLine & _
                   "다음과 같은 형태로 입력해 주세요." & vbNewLine & vbNewLine & _
                   "2004.02.09  (중간자 . 은 자동입력됨)" & vbNewLine & vbNewLine & _
                   "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        ' Rearranges the parts into #MM/dd/yyyy# order for IsDate, so a day that does not exist in
        ' its month can be caught here.
        If IsDate("#" & Mid(txt.Text, 6, 2) & "/" & _
                      Mid(txt.Text, 9, 2) & "/" & _
                      Mid(txt.Text, 1, 4) & "#") = False Then
            MsgBox("입력한 날짜는 유효한 날짜가아닙니다.")
            txt.Focus()
            Exit Sub
        End If

    End Sub


    Private Sub GrdJuso_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdJuso.SelectionChanged
        Dim i As Integer     'Current Row No.

        ' Grid selection events fired while the column order is being adjusted must not reload the
        ' record.
        If iMJuso칼럼순서조정 Then
            Exit Sub
        End If

        ' True only while btnDelete_Click reselects a row after requerying.
        If GrdSelectChangeStop Then
            Exit Sub
        End If

        ' The grid raises this event with no row selected too; there is nothing to load then.
        If GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) < 0 Then Exit Sub

        ' Runs BonmunLoad before the label update, so it happens only when a row is actually
        ' selected.
        BonmunLoad()

        ' GetFirstRow is 0-based and returns -1 when nothing is selected. Selected row index 4 of
        ' 20 shows "5 / 20".
        i = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
        Lbl건수.Text = "현위치/총건수  :  " & i & " / " & GrdJuso.Rows.Count

    End Sub

    ''' <summary>
    ''' Moves selected records to the trash rather than removing them. Each record's f_삭제여부 gets a
    ''' yyyyMMddHHmmss stamp. Then the grid is requeried and the row just above the first deleted
    ''' one is reselected. Any exception is shown in a message box instead of being thrown.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim selectedRowCount As Integer
        Dim selectedFirstRowNo As Integer
        Dim selectedLastRowNo As Integer
        Dim str죄 As String
        Dim strID(1) As Integer
        Try
            selectedRowCount = GrdJuso.Rows.GetRowCount(DataGridViewElementStates.Selected)
            selectedFirstRowNo = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            selectedLastRowNo = GrdJuso.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' With nothing selected the count is 0, so the array bound becomes -1 and the array is
            ' empty. The loop below then runs zero times, and the check after it exits.
            ReDim strID(selectedRowCount - 1)

            Dim tmp As Short = 0
            Dim tmpSelectline As Short = 0
            Dim tmpBeforeRowNo As Short = -1        '처음 시작번호는 -1이어야한다.
            Dim tmpCurrRowNo As Short
            Dim tmpLastRow As Short

            tmpCurrRowNo = selectedFirstRowNo
            tmpLastRow = selectedFirstRowNo + selectedRowCount - 1
            ' Runs once per selected row. GetNextRow starting from -1 returns each selected index
            ' in turn, so a non-contiguous selection works. For example, rows 2, 5 and 9 give
            ' strID = {2, 5, 9}.
            For tmp = tmpCurrRowNo To tmpLastRow          '마지막 선택R/N까지
                If tmpSelectline = -1 Then Exit For
                tmpBeforeRowNo = GrdJuso.Rows.GetNextRow(tmpBeforeRowNo, DataGridViewElementStates.Selected)
                strID(tmpSelectline) = tmpBeforeRowNo
                tmpSelectline = tmpSelectline + 1
            Next

            ' The confirmation and all database work come after the indexes are gathered, so
            ' cancelling changes nothing.
            If selectedRowCount <= 0 Then Exit Sub
            If MsgBox("선택하신 " & selectedRowCount & "개의 항목을 휴지통에 버리겠습니까?", _
                       MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제") <> MsgBoxResult.Yes Then Exit Sub

            If Db_Open_Plag = False Then DbOpen()
            For tmp = 0 To selectedRowCount - 1
                Dim str조건절 As String
                ' Column 0 of each selected row supplies the record id used in the WHERE clause.
                str조건절 = Trim(GrdJuso.Item(0, strID(tmp)).Value)
                Dim str휴지통일시 As String
                ' Built once per row from the current time. At 14:05:07 the time part is "140507",
                ' after the eight-digit date.
                str휴지통일시 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

                str죄 = "Update T_Juso set f_삭제여부 = '" & str휴지통일시 & _
                        "'where str(f_id) = '" & Str(str조건절) & "'"

                db.ExecuteNonQuery(str죄)
            Next tmp

            ' These run only after every update has been sent, so the detail area is cleared and
            ' the grid is reloaded once.
            Save_DateHourUpdate()

            BonmunClear()

            GrdJuso조회()

            ' Reselects the row before the first deleted index, or row 0 if the first deleted row
            ' was 0. For example, deleting rows 3–5 selects row 2.
            If GrdJuso.Rows.Count.ToString > 0 Then
                ' Suppresses SelectionChanged during ClearSelection and the new selection;
                ' Grd검색후본문조회 runs once afterwards instead.
                GrdSelectChangeStop = True
                GrdJuso.ClearSelection()
                If selectedFirstRowNo = 0 Then
                    selectedFirstRowNo = selectedFirstRowNo + 1
                End If
                GrdJuso.Rows(selectedFirstRowNo - 1).Selected = True
                GrdSelectChangeStop = False
                ' Scrolls only when the reselected row is off screen.
                If GrdJuso.Rows(selectedFirstRowNo - 1).Displayed = False Then
                    GrdJuso.FirstDisplayedScrollingRowIndex = selectedFirstRowNo - 1
                End If
            End If
            Grd검색후본문조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub cmb검색_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb검색.SelectedIndexChanged
        If iM폼완전실행이후 = True Then
            ' The saved index is written only when iM폼완전실행이후 is true, so selections made while it
            ' is false are not saved.
            WriteIni(IniFileName, "fsched", "JuLastFindItem", cmb검색.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' Sets menu captions from the T_JusoName row whose f_구분 is '이름', then check marks from two
    ''' T_Columnwv rows. If no name row exists, the captions keep their current text.
    ''' </summary>
    Private Sub TSMenu1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMenu1.Click
        Dim db읽기 As OleDb.OleDbDataReader

        If Db_Open_Plag = False Then DbOpen()

        db읽기 = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")

        If db읽기.Read() Then

            Mnu성명.Text = db읽기("f_성명")
            Mnu휴대폰.Text = db읽기("f_휴대폰")
            Mnu회사명.Text = db읽기("f_회사명")
            Mnu그룹.Text = db읽기("f_그룹")
            Mnu직책.Text = db읽기("f_직책")
            Mnu부서.Text = db읽기("f_부서")
            Mnu회사전화.Text = db읽기("f_회사전화")
            Mnu자택전화.Text = db읽기("f_자택전화")
            Mnu팩스.Text = db읽기("f_팩스")
            Mnu홈페이지.Text = db읽기("f_홈페이지")
            Mnu이메일.Text = db읽기("f_이메일")
            Mnu생일.Text = db읽기("f_생일")
            Mnu기념일.Text = db읽기("f_기념일")
            Mnu회사우편.Text = db읽기("f_회사우편")
            Mnu회사주소1.Text = db읽기("f_회사주소")
            ' The second company-address item uses the same caption with "2" appended; the
            ' home-address pair below works the same way.
            Mnu회사주소2.Text = db읽기("f_회사주소") & "2"
            Mnu자택우편.Text = db읽기("f_자택우편")
            Mnu자택주소1.Text = db읽기("f_자택주소")
            Mnu자택주소2.Text = db읽기("f_자택주소") & "2"
            Mnu사용자1.Text = db읽기("f_사용자1")
            Mnu사용자2.Text = db읽기("f_사용자2")
            Mnu사용자3.Text = db읽기("f_사용자3")
            Mnu사용자4.Text = db읽기("f_사용자4")
            Mnu사용자5.Text = db읽기("f_사용자5")
            Mnu사용자6.Text = db읽기("f_사용자6")
        End If
        db읽기.Close()


        ' Row 주소록1 holds flags f_col1v–f_col13v for the first thirteen items. Row 주소록2 holds
        ' f_col1v–f_col12v for the remaining twelve.
        db읽기 = db.ExecuteReader("Select * from T_Columnwv where f_name = '주소록1' or f_name = '주소록2'")

        Do While db읽기.Read = True
            If db읽기("f_name") = "주소록1" Then
                ' Only a trimmed value of "1" checks an item; anything else unchecks it.
                Mnu성명.Checked = IIf(Trim(db읽기("f_col1v")) = "1", True, False)
                Mnu휴대폰.Checked = IIf(Trim(db읽기("f_col2v")) = "1", True, False)
                Mnu회사명.Checked = IIf(Trim(db읽기("f_col3v")) = "1", True, False)
                Mnu그룹.Checked = IIf(Trim(db읽기("f_col4v")) = "1", True, False)
                Mnu직책.Checked = IIf(Trim(db읽기("f_col5v")) = "1", True, False)
                Mnu부서.Checked = IIf(Trim(db읽기("f_col6v")) = "1", True, False)
                Mnu회사전화.Checked = IIf(Trim(db읽기("f_col7v")) = "1", True, False)
                Mnu자택전화.Checked = IIf(Trim(db읽기("f_col8v")) = "1", True, False)
                Mnu팩스.Checked = IIf(Trim(db읽기("f_col9v")) = "1", True, False)
                Mnu홈페이지.Checked = IIf(Trim(db읽기("f_col10v")) = "1", True, False)
                Mnu이메일.Checked = IIf(Trim(db읽기("f_col11v")) = "1", True, False)
                Mnu생일.Checked = IIf(Trim(db읽기("f_col12v")) = "1", True, False)
                Mnu기념일.Checked = IIf(Trim(db읽기("f_col13v")) = "1", True, False)
            ElseIf db읽기("f_name") = "주소록2" Then
                Mnu회사우편.Checked = IIf(Trim(db읽기("f_col1v")) = "1", True, False)
                Mnu회사주소1.Checked = IIf(Trim(db읽기("f_col2v")) = "1", True, False)
                Mnu회사주소2.Checked = IIf(Trim(db읽기("f_col3v")) = "1", True, False)
                Mnu자택우편.Checked = IIf(Trim(db읽기("f_col4v")) = "1", True, False)
                Mnu자택주소1.Checked = IIf(Trim(db읽기("f_col5v")) = "1", True, False)
                Mnu자택주소2.Checked = IIf(Trim(db읽기("f_col6v")) = "1", True, False)
                Mnu사용자1.Checked = IIf(Trim(db읽기("f_col7v")) = "1", True, False)
                Mnu사용자2.Checked = IIf(Trim(db읽기("f_col8v")) = "1", True, False)
                Mnu사용자3.Checked = IIf(Trim(db읽기("f_col9v")) = "1", True, False)
                Mnu사용자4.Checked = IIf(Trim(db읽기("f_col10v")) = "1", True, False)
                Mnu사용자5.Checked = IIf(Trim(db읽기("f_col11v")) = "1", True, False)
                Mnu사용자6.Checked = IIf(Trim(db읽기("f_col12v")) = "1", True, False)
            End If
        Loop

        db읽기.Close()

    End Sub

    Private Sub Mnu주소록옵션_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu주소록옵션.Click
        ' Opens as a modal dialog, so this handler waits until the options window closes.
        frmJusoOption.ShowDialog()
    End Sub


    ''' <summary>
    ''' Lets the user pick a jpg, bmp or gif, but only from the photo drive set in the INI file. It
    ''' shows the image and stores the path without its drive in PBSajin.Tag.
    ''' </summary>
    Private Sub btn사진추가_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn사진추가.Click
        Dim str사진폴더 As String
        Dim str사진드라이브 As String = ""
        ' The INI value "fsd" means the application's own drive. The first three characters of its
        ' folder, such as "C:\", are used, which is the same form as the drive check below.
        If ReadIni(IniFileName, "fsched", "strPhotoDrive", "") = "fsd" Then
            str사진드라이브 = Mid(My.Application.Info.DirectoryPath, 1, 3)
        Else
            str사진드라이브 = Trim(ReadIni(IniFileName, "fsched", "strPhotoDrive", "").Replace(vbNullChar, ""))
        End If

        Try
            ' Falls back to the application folder when PhotoLastFolder is empty or reading it
            ' throws.
            str사진폴더 = IIf(ReadIni(IniFileName, "fsched", "PhotoLastFolder", "").Replace(vbNullChar, "") = "", _
            My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "PhotoLastFolder", "").Replace(vbNullChar, ""))
        Catch ex As Exception
            str사진폴더 = My.Application.Info.DirectoryPath
        End Try

        With OFDial
            .Reset()
            .InitialDirectory = str사진폴더
            .AddExtension = False
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            .Filter = "그림파일(jpg,bmp,gif)|*.jpg;*.bmp;*.gif"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .Title = "주소록옵션에 설정된 " & str사진드라이브 & "드라이브에 있는 파일만 선택 가능."
            .ValidateNames = True
        End With

        If OFDial.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Compares the first three characters of the chosen path with the configured drive; on
            ' a mismatch nothing about the current photo changes.
            If str사진드라이브 <> Strings.Left(OFDial.FileName, 3) Then
                MsgBox("주소록 옵션에서 설정한 [사진파일 드라이브 위치]와 일치하지 않습니다." & vbNewLine & vbNewLine & _
                "오랜기간의 유지관리를 위해 사진파일이 위치하는 드라이브를 통일해 저장하고자 합니다." & vbNewLine & vbNewLine & _
                "[매뉴]-[주소록 옵션]에서 설정한 드라이브와 동일한 위치에 있는 사진을 선택해 주십시오.")
                Exit Sub
            End If
            ' Image.FromFile keeps the file open while the image lives, so the old image is
            ' disposed once the new one is in place.
            Dim img이전 As System.Drawing.Image = PBSajin.Image
            PBSajin.Image = System.Drawing.Image.FromFile(OFDial.FileName)
            If img이전 IsNot Nothing Then img이전.Dispose()
            ' Drops the first three characters, so "D:\pics\a.jpg" is stored as "pics\a.jpg".
            PBSajin.Tag = Strings.Right(OFDial.FileName, Len(OFDial.FileName) - 3)
            Lbl사진없음.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Disposes the current image to free its file, clears the box, and sets Tag to "" to record
    ''' that there is no photo.
    ''' </summary>
    Private Sub btn사진삭제_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn사진삭제.Click
        If PBSajin.Image IsNot Nothing Then PBSajin.Image.Dispose()
        PBSajin.Image = Nothing
        PBSajin.Refresh()
        PBSajin.Tag = ""
        Lbl사진없음.Visible = True
        Lbl사진없음.Text = "사진없음"
    End Sub

End Class
