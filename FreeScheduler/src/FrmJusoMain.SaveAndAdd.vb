' Loads the address-book search and group combo boxes, saves the entry being edited or added into
' T_Juso, and handles the form's mode switching, lifecycle and keyboard events. btnAdd.Tag acts as
' a mode flag shared by btnAdd_Click and btnSave_Click: while it is "추가" and the grid has rows,
' saving updates the selected record, and any other case inserts a new one. While it is "취소", a
' new entry is in progress and the browsing controls are locked. After a save, GrdJuso조회 reloads
' the grid and the saved row is found again by the id held in txtiMiD. Every database method first
' calls DbOpen when Db_Open_Plag is False.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class frmJusoMain
    Inherits Form

    ''' <summary>
    ''' Fills cmb검색 with "항목전체" followed by the captions stored in the T_JusoName row whose f_구분 is
    ''' '이름'. They are added in a fixed order that differs from the SELECT list: f_메모 comes before
    ''' f_사용자1 to f_사용자6. If no such row exists, the combo holds only "항목전체".
    ''' </summary>
    Sub cmb검색조회()
        Dim rd1 As OleDbDataReader
        Dim strSqlselect As String
        If Not Db_Open_Plag Then
            DbOpen()
        End If

        cmb검색.Items.Clear() '콤보박스를 클리어 한다.

        cmb검색.Items.Add("항목전체")
        strSqlselect = "Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'"
        rd1 = db.ExecuteReader(strSqlselect)
        With cmb검색.Items
            ' Only the first matching row is read, so a single caption row is expected.
            If rd1.Read Then
                .Add(rd1("f_성명"))
                .Add(rd1("f_회사명"))
                .Add(rd1("f_그룹"))
                .Add(rd1("f_직책"))
                .Add(rd1("f_부서"))
                .Add(rd1("f_회사전화"))
                .Add(rd1("f_자택전화"))
                .Add(rd1("f_휴대폰"))
                .Add(rd1("f_팩스"))
                .Add(rd1("f_홈페이지"))
                .Add(rd1("f_이메일"))
                .Add(rd1("f_생일"))
                .Add(rd1("f_기념일"))
                .Add(rd1("f_회사우편"))
                .Add(rd1("f_회사주소"))
                .Add(rd1("f_자택우편"))
                .Add(rd1("f_자택주소"))
                .Add(rd1("f_메모"))
                .Add(rd1("f_사용자1"))
                .Add(rd1("f_사용자2"))
                .Add(rd1("f_사용자3"))
                .Add(rd1("f_사용자4"))
                .Add(rd1("f_사용자5"))
                .Add(rd1("f_사용자6"))
            End If
        End With
        rd1.Close()
        cmb검색.SelectedIndex = 0
        cmb검색.Tag = "j0"
    End Sub

    ''' <summary>
    ''' Cmb조회그룹 gets an extra leading "그룹전체 조회" entry that cmb그룹 lacks. Every group therefore sits
    ''' one index higher in Cmb조회그룹 than in cmb그룹, and btnSave_Click relies on this offset.
    ''' </summary>
    Sub cmb그룹조회()
        Dim rd1 As OleDbDataReader
        Dim strSqlselect As String
        If Not Db_Open_Plag Then
            DbOpen()
        End If
        strSqlselect = "Select * from T_Categori where f_소속 = '주소록' order by f_이름"
        rd1 = db.ExecuteReader(strSqlselect)
        Cmb조회그룹.Items.Clear()
        Cmb조회그룹.Items.Add("그룹전체 조회")
        cmb그룹.Items.Clear()
        Do While rd1.Read
            Cmb조회그룹.Items.Add(rd1("f_이름"))
            cmb그룹.Items.Add(rd1("f_이름"))
        Loop
        rd1.Close()
        Cmb조회그룹.SelectedIndex = 0
        Cmb조회그룹.Tag = "j0"

        ' This assumes T_Categori holds at least one row for '주소록', because cmb그룹 has no leading
        ' entry of its own.
        cmb그룹.SelectedIndex = 0
        cmb그룹.Tag = "j0"
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim strSqlInsert As String
        Dim yyyy As String
        Dim mm As String
        Dim dd As String
        Dim cmbcurrdate As String
        Dim RdS As OleDbDataReader
        Dim [iS] As Integer
        Dim iA As Integer
        Dim strSqlSelect As String

        Dim str그룹 As String = ""
        Dim str생일 As String = ""
        Dim str기념일 As String = ""
        Dim strQuerySave As String

        Try
            ' At least one of txt성명 and txt회사명 must be non-blank; whitespace-only text counts as
            ' blank.
            If Trim(txt성명.Text) = "" And Trim(txt회사명.Text) = "" Then
                MsgBox(Lbl성명.Text + "이나 " + Lbl회사명.Text + "을(를) 모두 생략할 수는 없습니다.")
                Exit Sub
            End If

            If Not Db_Open_Plag Then
                DbOpen()
            End If

            ' Moving focus to the button lets the Leave and Validating events of the control being
            ' edited run before its text is read below.
            btnSave.Focus()

            ' On the update path, the record id comes from column 0 of the first selected grid
            ' row. The duplicate check excludes that id so the record is not reported as its own
            ' duplicate, and only rows with f_삭제여부 = '0' count. Answering No aborts the save and
            ' returns focus to txt성명.
            If btnAdd.Tag = "추가" And GrdJuso.Rows.Count.ToString > 0 Then
                txtiMiD.Text = Trim(GrdJuso(0, GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                strSqlSelect = "Select f_성명 from T_Juso where f_성명 = '" + Trim(txt성명.Text.Replace("'", "''")) + "'" + " and str(f_id) <> '" + Str(txtiMiD.Text) + "' and f_삭제여부 = '0'"
                RdS = db.ExecuteReader(strSqlSelect)
                If RdS.Read Then
                    If MsgBox(txt성명.Text + " 이라는 " + Lbl성명.Text + "이 이미 존재합니다." + vbNewLine + vbNewLine + "계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "중복확인") = MsgBoxResult.No Then
                        RdS.Close()
                        txt성명.Focus()
                        Exit Sub
                    End If
                End If
                RdS.Close()
            Else
                ' On the insert path, every non-deleted row with the same trimmed txt성명 counts as
                ' a duplicate.
                strSqlSelect = "Select f_성명 from T_Juso where f_성명 = '" + Trim(txt성명.Text.Replace("'", "''")) + "' and f_삭제여부 = '0'"
                RdS = db.ExecuteReader(strSqlSelect)
                If RdS.Read Then
                    If MsgBox(txt성명.Text + " 이라는 " + Lbl성명.Text + "이 이미 존재합니다." + vbNewLine + vbNewLine + "계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "중복확인") = MsgBoxResult.No Then
                        RdS.Close()
                        txt성명.Focus()
                        Exit Sub
                    End If
                End If
                RdS.Close()
            End If

            ' Builds today's date as eight digits, yyyymmdd; for example, month 3 and day 5 give
            ' the suffix 0305. Both f_수정일 and, on insert, f_입력일 use this value.
            yyyy = Format(Now.Date.Year, "0000")
            mm = Format(Now.Date.Month, "00")
            dd = Format(Now.Date.Day, "00")
            cmbcurrdate = yyyy + mm + dd

            ' Looks up the group code for the name shown in cmb그룹; if no row matches, str그룹 stays
            ' "" and is stored as such.
            strSqlSelect = "Select f_코드 from T_Categori where f_소속 = '주소록'" + " and f_이름 = '" + cmb그룹.Text.Replace("'", "''") + "'"
            RdS = db.ExecuteReader(strSqlSelect)
            If RdS.Read Then
                str그룹 = RdS("f_코드")
            End If
            RdS.Close()

            If Trim(txt생일.Text) = "" Then
                str생일 = ""
                chk생일음력.Checked = False
            Else
                ' Takes characters 1–4, 6–7 and 9–10, so text shaped yyyy-mm-dd, with any single
                ' separator, becomes yyyymmdd. A blank date also unchecks its 음력 box, so the
                ' stored flag is "0".
                str생일 = Mid(txt생일.Text, 1, 4) + Mid(txt생일.Text, 6, 2) + Mid(txt생일.Text, 9, 2)
            End If

            If Trim(txt기념일.Text) = "" Then
                str기념일 = ""
                chk기념일음력.Checked = False
            Else
                str기념일 = Mid(txt기념일.Text, 1, 4) + Mid(txt기념일.Text, 6, 2) + Mid(txt기념일.Text, 9, 2)
            End If


            If btnAdd.Tag = "추가" And GrdJuso.Rows.Count.ToString > 0 Then
                Dim SS특기1 As String = "" 'sqlselect중 명절용
                Dim SS특기2 As String = "" 'sqlselect중 명절용
                ' Reads the record's link keys into T_Holiday before the update overwrites them.
                strSqlSelect = "Select f_특기연결1,f_특기연결2 from T_Juso where str(f_id) = '" + Str(txtiMiD.Text) + "'"
                RdS = db.ExecuteReader(strSqlSelect)
                If RdS.Read Then
                    SS특기1 = RdS("f_특기연결1")
                    SS특기2 = RdS("f_특기연결2")
                End If
                RdS.Close()

                ' If the birthday was blanked while a link key exists, the linked T_Holiday rows
                ' are deleted and the key is emptied, so the update stores "". A non-blank
                ' birthday leaves the key and its T_Holiday rows unchanged here; the same applies
                ' to the anniversary below.
                If Trim(txt생일.Text) = "" And SS특기1 <> "" Then
                    strSqlSelect = "delete from T_Holiday where f_특기연결1 = '" + SS특기1 + "'"
                    db.ExecuteNonQuery(strSqlSelect)
                    SS특기1 = ""
                End If

                If Trim(txt기념일.Text) = "" And SS특기2 <> "" Then
                    strSqlSelect = "delete from T_Holiday where f_특기연결2 = '" + SS특기2 + "'"
                    db.ExecuteNonQuery(strSqlSelect)
                    SS특기2 = ""
                End If

                ' Rewrites every editable column of the record. PBSajin.Tag must hold a String,
                ' because Replace is called on it directly. The WHERE clause compares str(f_id)
                ' with Str(txtiMiD.Text). Both add a leading space for a positive number, so id 12
                ' matches as " 12" on each side.
                strQuerySave = "Update T_Juso set " + "f_그룹 = '" + str그룹 + "'," + "f_수정일 = '" + cmbcurrdate + "'," + "f_성명 = '" + Trim(txt성명.Text.Replace("'", "''")) + "'," + "f_직책 = '" + txt직책.Text.Replace("'", "''") + "'," + "f_회사명 = '" + txt회사명.Text.Replace("'", "''") + "'," + "f_부서 = '" + txt부서.Text.Replace("'", "''") + "'," + "f_회사전화 = '" + txt회사전화.Text.Replace("'", "''") + "'," +
                    "f_자택전화 = '" + txt자택전화.Text.Replace("'", "''") + "'," +
                    "f_휴대폰 = '" + txt휴대폰.Text.Replace("'", "''") + "'," +
                    "f_팩스 = '" + txt팩스.Text.Replace("'", "''") + "'," +
                    "f_홈페이지 = '" + txt홈페이지.Text.Replace("'", "''") + "'," +
                    "f_이메일 = '" + txt이메일.Text.Replace("'", "''") + "'," +
                    "f_생일 = '" + str생일 + "'," +
                    "f_기념일 = '" + str기념일 + "'," +
                    "f_생일음력 = '" + IIf(chk생일음력.Checked = True, "1", "0") + "'," +
                    "f_기념일음력 = '" + IIf(chk기념일음력.Checked = True, "1", "0") + "'," +
                    "f_라벨인쇄회사 = '" + IIf(rbtn라벨회사.Checked = True, "1", "0") + "'," +
                    "f_라벨인쇄존칭 = '" + cmb라벨존칭.Text.Replace("'", "''") + "'," +
                    "f_주소전환회사 = '" + IIf(rbtn회사주소.Checked = True, "1", "0") + "'," +
                    "f_회사우편 = '" + txt회사우편.Text.Replace("'", "''") + "'," +
                    "f_회사주소1 = '" + txt회사주소1.Text.Replace("'", "''") + "'," +
                    "f_회사주소2 = '" + txt회사주소2.Text.Replace("'", "''") + "'," +
                    "f_자택우편 = '" + txt자택우편.Text.Replace("'", "''") + "'," +
                    "f_자택주소1 = '" + txt자택주소1.Text.Replace("'", "''") + "'," +
                    "f_자택주소2 = '" + txt자택주소2.Text.Replace("'", "''") + "'," +
                    "f_사용자1 = '" + txt사용자1.Text.Replace("'", "''") + "'," +
                    "f_사용자2 = '" + txt사용자2.Text.Replace("'", "''") + "'," +
                    "f_사용자3 = '" + txt사용자3.Text.Replace("'", "''") + "'," +
                    "f_사용자4 = '" + txt사용자4.Text.Replace("'", "''") + "'," +
                    "f_사용자5 = '" + txt사용자5.Text.Replace("'", "''") + "'," +
                    "f_사용자6 = '" + txt사용자6.Text.Replace("'", "''") + "'," +
                    "f_사진주소 = '" + PBSajin.Tag.Replace("'", "''") + "'," +
                    "f_메모 = '" + Trim(Replace(txt메모.Text, "'", "''")) + "'," +
                    "f_특기연결1 = '" + SS특기1 + "'," +
                    "f_특기연결2 = '" + SS특기2 + "'" +
                    "where str(f_id) = '" + Str(txtiMiD.Text) + "'"

                db.ExecuteNonQuery(strQuerySave)
            Else

                '인서트 쿼리
                '추가일자 : 2008-03-23
                '그룹 = 인서트의 첫번째 콤보박스에서 선택한 내역이 인서트됨
                '입력일 = 현재시스템날짜
                '수정일 = 초기에는 입력일과 그 내용이 같음
                strSqlInsert = "insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_특기연결1,f_특기연결2,f_사진주소,f_삭제여부)" + _
                "values ('" + str그룹 + "','" + cmbcurrdate + "','" + cmbcurrdate + "','" + Trim(txt성명.Text.Replace("'", "''")) + "','" + txt직책.Text.Replace("'", "''") + "','" + txt회사명.Text.Replace("'", "''") + "','" + txt부서.Text.Replace("'", "''") + "','" + txt회사전화.Text.Replace("'", "''") + "','" + txt자택전화.Text.Replace("'", "''") + "','" + txt휴대폰.Text.Replace("'", "''") + "','" + txt팩스.Text.Replace("'", "''") + "','" + txt홈페이지.Text.Replace("'", "''") + "','" + txt이메일.Text.Replace("'", "''") + "','" + str생일 + "','" + str기념일 + "','" + IIf(chk생일음력.Checked = True, "1", "0") + "','" + IIf(chk기념일음력.Checked = True, "1", "0") + "','" + IIf(rbtn라벨회사.Checked = True, "1", "0") + "','" + cmb라벨존칭.Text.Replace("'", "''") + "','" + IIf(rbtn회사주소.Checked = True, "1", "0") + "','" + txt회사우편.Text.Replace("'", "''") + "','" + txt회사주소1.Text.Replace("'", "''") + "','" + txt회사주소2.Text.Replace("'", "''") + "','" + txt자택우편.Text.Replace("'", "''") + "','" + txt자택주소1.Text.Replace("'", "''") + "','" + txt자택주소2.Text.Replace("'", "''") + "','" + txt사용자1.Text.Replace("'", "''") + "','" + txt사용자2.Text.Replace("'", "''") + "','" + txt사용자3.Text.Replace("'", "''") + "','" + txt사용자4.Text.Replace("'", "''") + "','" + txt사용자5.Text.Replace("'", "''") + "','" + txt사용자6.Text.Replace("'", "''") + "','" + Trim(Replace(txt메모.Text, "'", "''")) + "','" + "" + "','" + "" + "','" + Replace(CStr(PBSajin.Tag), "'", "''") + "','" + "0" + "')"
                ' The new row gets today for both f_입력일 and f_수정일, empty link keys, and f_삭제여부
                ' '0'.
                db.ExecuteNonQuery(strSqlInsert)

                ' After an insert the form returns to browse mode, unlocking the same controls
                ' that btnAdd_Click locked.
                btnAdd.Text = "추가(&A)"
                btnAdd.Tag = "추가"
                Cmb조회그룹.Enabled = True
                ToolStrip1.Enabled = True
                gbExtend.Enabled = True
                pnl탐색.Enabled = True
                pnl새로고침.Enabled = True
                GrdJuso.Enabled = True
                btnDelete.Enabled = True

                ' The new record's id is taken as the largest f_id. The reselect loop below uses
                ' this id to find the row after the reload.
                strSqlInsert = "select max(f_id) from T_Juso"
                iA = db.ExecuteScalar(strSqlInsert)

                txtiMiD.Text = Trim(iA)
            End If

            txt성명.Focus()

            ' When a single group is being browsed, the filter switches to the saved record's
            ' group. The +1 skips the "그룹전체 조회" entry; for example, cmb그룹 index 2 becomes Cmb조회그룹
            ' index 3. When all groups are shown, the filter is left unchanged.
            If Cmb조회그룹.SelectedIndex <> 0 Then
                Cmb조회그룹.SelectedIndex = cmb그룹.SelectedIndex + 1
            End If

            GrdJuso조회()

            ' Finds the grid row whose column 0 equals txtiMiD. GrdSelectChangeStop is True only
            ' while the selection is cleared, so only the following Selected = True runs with it
            ' False. The grid scrolls only when that row is off screen.
            If GrdJuso.Rows.Count.ToString > 0 Then '그리드에 레코드 숫자만큼 돌리면서..
                For iA = 0 To (CDbl(GrdJuso.Rows.Count.ToString) - 1)
                    If txtiMiD.Text = Trim(GrdJuso(0, iA).Value) Then
                        GrdSelectChangeStop = True
                        GrdJuso.ClearSelection()
                        GrdSelectChangeStop = False
                        GrdJuso.Rows(iA).Selected = True
                        If GrdJuso.Rows(iA).Displayed = False Then
                            GrdJuso.FirstDisplayedScrollingRowIndex = iA
                        End If
                        Exit For
                    End If
                Next iA
            End If

            ' GetFirstRow returns -1 when no row is selected, so the position label then shows 0.
            [iS] = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
            Lbl건수.Text = "현위치/총건수  :  " + CStr([iS]) + " / " + CStr(GrdJuso.Rows.Count)
        Catch ex As Exception
            ' Any failure shows its message and skips the remaining steps, leaving the mode and
            ' the controls as they were at that point.
            MsgBox(ex.Message(), MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles between starting and cancelling a new entry, keyed on btnAdd.Tag. Starting clears
    ''' the whole form when chk추가시화면지움 is checked; otherwise only txt성명 is cleared and the other
    ''' fields stay as a template. Starting also locks grid navigation until the entry is saved or
    ''' cancelled.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            If btnAdd.Tag = "추가" Then
                If chk추가시화면지움.Checked = True Then
                    Call BonmunClear()
                Else
                    txt성명.Text = ""
                End If

                btnAdd.Tag = "취소"
                btnAdd.Text = "취소(&A)"
                Cmb조회그룹.Enabled = False
                ToolStrip1.Enabled = False
                gbExtend.Enabled = False
                pnl탐색.Enabled = False
                pnl새로고침.Enabled = False
                GrdJuso.Enabled = False
                btnDelete.Enabled = False
                ToolTip1.SetToolTip(btnAdd, "신규입력을 취소할때 클릭하세요")
            ElseIf btnAdd.Tag = "취소" Then
                Call BonmunLoad()

                btnAdd.Tag = "추가"
                btnAdd.Text = "추가(&A)"
                Cmb조회그룹.Enabled = True
                ToolStrip1.Enabled = True
                gbExtend.Enabled = True
                pnl탐색.Enabled = True
                pnl새로고침.Enabled = True
                GrdJuso.Enabled = True
                btnDelete.Enabled = True
                ToolTip1.SetToolTip(btnAdd, "새로입력할때 클릭하세요.")
            End If
            txt성명.Focus()
        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmJusoMain_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' The INI value is in seconds and is multiplied by 1000; the default "20" gives 20000 ms,
        ' and a non-numeric value gives 0.
        ToolTipCell.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
    End Sub

    ''' <summary>
    ''' Clears iM폼완전실행이후, which frmJusoMain_Shown sets, and saves whether the window was maximized
    ''' ("Max") or not (""). FrmRecycle's grid is refreshed only when it is the active MDI child;
    ''' the ?. operator covers the case where no child is active.
    ''' </summary>
    Private Sub frmJusoMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        iM폼완전실행이후 = False

        If WindowState = FormWindowState.Maximized Then
            WriteIni(IniFileName, "fsched", "JusoMax", "Max")
        Else
            WriteIni(IniFileName, "fsched", "JusoMax", "")
        End If
        If FrmMain.ActiveMdiChild?.Name = "FrmRecycle" Then
            FrmRecycle.GrdRecycle조회()
        End If
        MyBase.Dispose()
    End Sub

    Private Sub frmJusoMain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        iM폼완전실행이후 = True
        GrdJuso칼럼넓이와보이기()
        txt검색.Focus()
    End Sub

    ''' <summary>
    ''' Enter runs FastFind while txt검색.Tag is "검색". Otherwise, unless txt메모.Tag is "수정중", the key
    ''' is swallowed and a Tab is sent so focus moves to the next control.
    ''' </summary>
    Private Sub frmJusoMain_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = ChrW(13) Then
            If txt검색.Tag = "검색" Then
                FastFind()
            ElseIf txt메모.Tag <> "수정중" Then
                e.Handled = True
                SendKeys.Send(ChrW(9))
            End If
        End If
    End Sub

    Private Sub frmJusoMain_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 refreshes the list by calling the group-filter handler directly with Nothing for both
        ' arguments.
        If e.KeyCode = Keys.F5 Then
            Cmb조회그룹_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub
End Class
