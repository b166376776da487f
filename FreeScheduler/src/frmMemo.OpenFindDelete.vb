Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the title box and editor for the current item. In search mode, the id comes from
    ''' column 0 of the selected grid row. In tree mode, "M" keys read T_Memo and every other key
    ''' reads the folder row in T_MemoChul. The editor is cleared first, so an early exit leaves it
    ''' empty.
    ''' </summary>
    Public Sub LoadBonmun()
        Try
            BonmunClear()
            If txtFind.Visible Then
                ' The memo branches enable chk암호화 and use one back color. The folder branch
                ' disables the box and uses another.
                chk암호화.Enabled = True
                txtTitle.BackColor = Color.FromArgb(-1)
                rtxtMemo.BackColor = Color.FromArgb(-1)
                ' With Option Strict Off, the count string is compared as a number, so an empty
                ' grid leaves the cleared editor.
                If GrdTitle.RowCount.ToString = 0 Then Exit Sub
                ' 메모내용 읽기
                lbl제목.Text = "메모이름 : "

                If Db_Open_Plag = False Then DbOpen()

                Dim DesPr As New Protects.DesPr("YOUR_DES_KEY")
                Dim str메모아이디 = Trim(Me.GrdTitle.Item(0, Me.GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Dim reader As OleDb.OleDbDataReader = db.ExecuteReader2("Select * from T_Memo where str(f_id) = '" & Str(str메모아이디) & "'")
                If reader.Read() Then
                    txtTitle.Text = reader("f_제목")
                    ' A secret memo asks for the password only when chk암호인증 is checked and a
                    ' password is stored. frmLogin must set blnPass_Plag to True. Otherwise lbl보호중
                    ' is shown, the body stays empty, and SaveMemo will not write over it.
                    If Trim(reader("f_비밀글")) = "1" Then
                        chk암호화.Checked = True
                        If chk암호인증.Checked And Trim(str비번) <> "" Then
                            blnPass_Plag = False
                            frmLogin.ShowDialog(Me, str비번, "tray")
                            If blnPass_Plag = True Then
                                lbl보호중.Visible = False
                            Else
                                lbl보호중.Visible = True
                                reader.Close()
                                Exit Sub
                            End If
                        Else
                            lbl보호중.Visible = False
                        End If
                        ' UnProtectSt reverses the ProtectSt call in SaveMemo and GrdSave, so both
                        ' sides must keep the same key and password strings.
                        rtxtMemo.Rtf = DesPr.UnProtectSt(reader("f_본문"), "YOUR_PROTECT_PASSWORD")
                    Else
                        chk암호화.Checked = False
                        lbl보호중.Visible = False
                        rtxtMemo.Rtf = reader("f_본문")
                    End If
                End If

                reader.Close()
            ElseIf Microsoft.VisualBasic.Left(PreNodeKey, 1) = "M" Then  '메모
                ' 메모내용 읽기
                chk암호화.Enabled = True
                txtTitle.BackColor = Color.FromArgb(-1)
                rtxtMemo.BackColor = Color.FromArgb(-1)
                If Db_Open_Plag = False Then DbOpen()
                Dim reader As OleDb.OleDbDataReader
                lbl제목.Text = "메모이름 : "
                ' The id is PreNodeKey after its type letter, so "M12" gives " 12" to compare with
                ' str(f_id).
                Dim str메모아이디 = Str(Microsoft.VisualBasic.Right(PreNodeKey, Len(PreNodeKey) - 1))

                Dim DesPr As New Protects.DesPr("YOUR_DES_KEY")
                reader = db.ExecuteReader("Select * from T_Memo where str(f_id) = '" & Str(str메모아이디) & "'")
                If reader.Read() Then
                    txtTitle.Text = reader("f_제목")
                    If Trim(reader("f_비밀글")) = "1" Then
                        chk암호화.Checked = True
                        If chk암호인증.Checked And Trim(str비번) <> "" Then
                            blnPass_Plag = False
                            frmLogin.ShowDialog(Me, str비번, "tray")
                            If blnPass_Plag = True Then
                                lbl보호중.Visible = False
                            Else
                                lbl보호중.Visible = True
                                reader.Close()
                                Exit Sub
                            End If
                        Else
                            lbl보호중.Visible = False
                        End If
                        rtxtMemo.Rtf = DesPr.UnProtectSt(reader("f_본문"), "YOUR_PROTECT_PASSWORD")
                    Else
                        chk암호화.Checked = False
                        lbl보호중.Visible = False
                        rtxtMemo.Rtf = reader("f_본문")
                    End If
                End If


                reader.Close()

            Else
                ' 폴더내용읽기
                chk암호화.Enabled = False
                lbl보호중.Visible = False
                txtTitle.BackColor = Color.FromArgb(-3289651)
                rtxtMemo.BackColor = Color.FromArgb(-3289651)
                If Db_Open_Plag = False Then DbOpen()
                Dim reader As OleDb.OleDbDataReader
                lbl제목.Text = "폴더이름 : "
                Dim str메모아이디 = Str(Microsoft.VisualBasic.Right(PreNodeKey, Len(PreNodeKey) - 1))
                reader = db.ExecuteReader("Select * from T_MemoChul where str(f_id) = '" & Str(str메모아이디) & "'")
                If reader.Read Then
                    txtTitle.Text = reader("f_메모철제목")
                    rtxtMemo.Rtf = reader("f_메모철내용")
                End If
                reader.Close()

            End If

            ' Setting txtTitle.Text above raises TextChanged and marks the content as changed, so
            ' the flag is cleared after loading. The early exit on a failed login skips this line,
            ' but the save prompts also test lbl보호중 and so do not ask in that case.
            BonmunChange = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Clearing txtTitle also raises TextChanged and sets BonmunChange, so callers clear the flag
    ''' afterwards.
    ''' </summary>
    Public Sub BonmunClear()
        rtxtMemo.Text = ""
        txtTitle.Text = ""
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Selection changes made before Memo_Sp_Load is set are ignored.
        If Me.Memo_Sp_Load = False Then Exit Sub
        ' The prompt and SaveMemo still see the previous node through PreNodeKey. Saving must
        ' therefore happen before PreNodeKey moves to the new node below.
        If BonmunChange = True And lbl보호중.Visible = False Then
            If MsgBox("[" & TreeView1.Nodes.Find(PreNodeKey, True)(0).Text & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & "변경된 내용을 저장하시겠습니까?", vbQuestion + vbYesNo, "저장") = MsgBoxResult.Yes Then
                If Trim(txtTitle.Text) = "" Then
                    txtTitle.Text = "이름없음"
                End If
                SaveMemo()
            End If
        End If

        ' Folder nodes show image 1 when selected, and memo nodes show image 3. The key is saved
        ' to MemoLastUseNode so the next load selects it again.
        If Mid(e.Node.Name, 1, 1) = "G" Then
            PreNodeKey = e.Node.Name
            TreeView1.Nodes.Find(PreNodeKey, True)(0).SelectedImageIndex = 1
        Else
            PreNodeKey = e.Node.Name
            TreeView1.Nodes.Find(PreNodeKey, True)(0).SelectedImageIndex = 3
        End If
        WriteIni(IniFileName, "fsched", "MemoLastUseNode", PreNodeKey)

        LoadBonmun()

    End Sub

    Private Sub tlsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsSave.Click
        SaveMemo()
    End Sub

    Private Sub tbtnNewFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnNewFolder.Click
        frmMemoAdd.ShowDialog(Me, "폴더")
    End Sub

    Private Sub tbtnNewmemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnNewmemo.Click
        frmMemoAdd.ShowDialog(Me, "메모")
    End Sub

    Private Sub btn일반모드_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn일반모드.Click
        ' Leaving search mode first offers to save the grid memo. Column 2 of the grid holds the
        ' memo title.
        If BonmunChange = True And lbl보호중.Visible = False And TreeView1.Visible = False And GrdTitle.RowCount > 0 Then
            If MsgBox("메모 : [" & Trim(Me.GrdTitle.Item(2, Me.GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & "변경된 내용을 저장하시겠습니까?", vbQuestion + vbYesNo, "저장") = MsgBoxResult.Yes Then
                SaveMemo()
            End If
        End If
        btn검색모드.Enabled = True
        btn일반모드.Enabled = False
        GrdTitle.Visible = False
        txtFind.Visible = False
        btnFind.Visible = False
        TreeView1.Visible = True
        ToolStrip3.Visible = True
        txtTitle.Enabled = True
        lbl보호중.Visible = False
        ' The editor then shows the tree item behind PreNodeKey again.
        LoadBonmun()
        rtxtMemo.Focus()
    End Sub

    Private Sub btn검색모드_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn검색모드.Click
        ' Only edits made in tree mode are offered for saving here.
        If TreeView1.Visible = True Then
            If BonmunChange = True And lbl보호중.Visible = False Then
                If MsgBox(TreeView1.Nodes.Find(PreNodeKey, True)(0).Text & "의 내용이 변경되었습니다." & vbCrLf & vbCrLf & "변경된 내용을 저장하시겠습니까?", vbQuestion + vbYesNo, "저장확인") = MsgBoxResult.Yes Then
                    If Trim(txtTitle.Text) = "" Then
                        txtTitle.Text = "이름없음"
                    End If
                    SaveMemo()
                End If
            End If
        End If
        ' The editor, grid and txtFindMemoid are emptied. BonmunChange is cleared after
        ' BonmunClear has set it.
        txtFindMemoid.Text = ""
        lbl보호중.Visible = False
        BonmunClear()
        Grd셀초기화()
        BonmunChange = False
        btn검색모드.Enabled = False
        btn일반모드.Enabled = True
        TreeView1.Visible = False
        ToolStrip3.Visible = False
        GrdTitle.Visible = True
        txtFind.Visible = True
        btnFind.Visible = True
        txtTitle.Enabled = False
        ' txtFind is placed 8 pixels left of btnFind, on the same row.
        txtFind.Left = btnFind.Left - txtFind.Width - 8
        txtFind.Top = btnFind.Top
        lbl제목.Text = "메모 이름 : "
        txtFind.Focus()
    End Sub


    ''' <summary>
    ''' Rebuilds the grid's three columns: column 0 holds the hidden f_id, column 1 the folder title
    ''' and column 2 the memo title. iMJuso칼럼순서조정 is True during the rebuild, so
    ''' GrdTitle_SelectionChanged ignores the selection events that clearing the rows raises.
    ''' </summary>
    Private Sub Grd셀초기화()

        iMJuso칼럼순서조정 = True

        GrdTitle.Rows.Clear()
        GrdTitle.ColumnCount = 3

        With GrdTitle.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GrdTitle.Font, FontStyle.Bold)
        End With

        With GrdTitle
            .Name = "GrdTitle"

            .Columns(0).Visible = False
            ' The 40/60 width split is set first; both columns then switch to Fill and share the
            ' grid width.
            .Columns(1).Width = .Width * 0.4
            .Columns(2).Width = .Width * 0.6
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False

            '칼럼 제목 셋팅
            .ColumnHeadersVisible = True
            .Columns(0).Name = "id"
            .Columns(1).Name = "폴더이름"
            .Columns(2).Name = "메모이름"

            '칼럼 사이즈 셋팅
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            '칼럼 상태
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .BackgroundColor = Color.Honeydew

        End With

        iMJuso칼럼순서조정 = False

    End Sub


    ''' <summary>
    ''' Searches the memos, fills the grid with the matches and shows the selected result, after
    ''' offering to save the memo being edited.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click

        Try

            If BonmunChange = True And lbl보호중.Visible = False And TreeView1.Visible = False And GrdTitle.RowCount > 0 Then
                If MsgBox("메모 : [" & Trim(Me.GrdTitle.Item(2, Me.GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & "변경된 내용을 저장하시겠습니까?", vbQuestion + vbYesNo, "저장") = MsgBoxResult.Yes Then
                    SaveMemo()
                End If
            End If

            If Db_Open_Plag = False Then DbOpen()    '디비 열기
            Dim reader2 As OleDb.OleDbDataReader
            Dim reader As OleDb.OleDbDataReader

            Dim str폴더이름 As String = ""

            txtFindMemoid.Text = ""

            Call Grd셀초기화()

            ' Matches the trimmed text anywhere in f_제목 or f_본문텍스트 among memos not in the trash.
            ' An empty box matches every such memo. Encrypted memos match only by title, because
            ' their f_본문텍스트 is empty.
            reader = db.ExecuteReader("Select * from T_Memo where (f_제목 like '%" & txtFind.Text.Trim.Replace("'", "''") & "%' or f_본문텍스트 like '%" & txtFind.Text.Trim.Replace("'", "''") & "%') and f_삭제여부 = '0'")
            While reader.Read
                str폴더이름 = ""
                ' Each result's folder title is looked up by f_메모철코드. A memo with no folder row
                ' shows an empty folder name.
                reader2 = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where f_메모철코드 = '" + reader("f_메모철코드") + "'")
                If reader2.Read Then
                    str폴더이름 = reader2("f_메모철제목")
                End If
                reader2.Close()
                ' The row gets its cells before it is added: Mono raises SelectionChanged for the
                ' first row inside Rows.Add(values), before the values are set.
                Dim rowTitle As New DataGridViewRow
                rowTitle.CreateCells(GrdTitle, reader("f_id"), str폴더이름, reader("f_제목"))
                GrdTitle.Rows.Add(rowTitle)
            End While
            reader.Close()

            BonmunClear()
            ' When there are results, the memo of the selected row is loaded. Otherwise the
            ' message explains that no memo matched.
            If GrdTitle.RowCount.ToString > 0 Then
                LoadBonmun()
            Else
                MsgBox("검색된 메모가 없습니다. 현재 폴더내용은 검색되지 않습니다.")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


    Private Sub tbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnDelete.Click
        MemoDel()
    End Sub

    ''' <summary>
    ''' Moves a memo, or a folder with everything under it, to the trash. Memo rows stay in the
    ''' table: f_삭제여부 gets a fourteen-digit yyyyMMddHHmmss stamp, which the '0' filters in
    ''' TreeGusung and btnFind then skip. Folder rows are deleted.
    ''' </summary>
    Private Sub MemoDel()
        Dim sql As String
        Dim sql2 As String
        Dim iMId As String
        If Microsoft.VisualBasic.Left(TreeView1.SelectedNode.Name, 1) = "M" Then
            iMId = Str(Microsoft.VisualBasic.Right(TreeView1.SelectedNode.Name, Len(TreeView1.SelectedNode.Name) - 1))
            If MsgBox("선택하신 메모 [" & TreeView1.SelectedNode.Text & "]을(를) 휴지통에 버립니다." & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제") = vbNo Then Exit Sub
            If Db_Open_Plag = False Then DbOpen()
            ' The stamp is the date as yyyyMMdd followed by the hour, minute and second as two
            ' digits each, so 14:05:09 ends the stamp with "140509".
            Dim sttime As String = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
            sql = "Update T_Memo set " & _
            "f_삭제여부 = '" & sttime & "'" & _
            "where str(f_id) = '" & Str(iMId) & "'"
            db.ExecuteNonQuery(sql)
            TreeView1.SelectedNode.Remove()
        Else
            ' The first root and the folder titled "휴지통복원메모" cannot be deleted. The latter exits
            ' without a message.
            If TreeView1.SelectedNode.Name = TreeView1.Nodes.Item(0).Name Then
                MsgBox("첫번째 ROOT는 삭제할 수 없습니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            iMId = Str(Microsoft.VisualBasic.Right(TreeView1.SelectedNode.Name, Len(TreeView1.SelectedNode.Name) - 1))
            Dim reader As OleDb.OleDbDataReader
            Dim str메모철코드 As String
            reader = db.ExecuteReader("Select f_메모철코드,f_메모철제목 from T_MemoChul where str(f_id) = '" & Str(iMId) & "'")
            If reader.Read() Then
                If Trim(reader("f_메모철제목")) = "휴지통복원메모" Then
                    reader.Close()
                    Exit Sub
                End If
                str메모철코드 = reader("f_메모철코드")
            End If
            reader.Close()
            If MsgBox("선택하신 폴드 [" & TreeView1.SelectedNode.Text & "]를(을) 삭제하고 그 하위의 모든 메모를 휴지통에 버립니다." & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?", vbQuestion + vbYesNo, "삭제") = vbNo Then Exit Sub
            ' The node leaves the tree before the database changes. The folder code is then read
            ' again, the folder row is deleted, its memos are stamped, and DbDelete handles each
            ' nested folder.
            TreeView1.SelectedNode.Remove()
            If Db_Open_Plag = False Then DbOpen()

            reader = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(iMId) & "'")
            If reader.Read() Then
                str메모철코드 = Trim(reader("f_메모철코드"))
                sql = "delete from T_MemoChul where str(f_id) = '" & Str(iMId) & "'"
                db.ExecuteNonQuery(sql)

                Dim sttime As String = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                sql2 = "Update T_Memo set " & _
                "f_삭제여부 = '" & sttime & "'" & _
                "where f_메모철코드 = '" & str메모철코드 & "'"
                db.ExecuteNonQuery(sql2)
                DbDelete(str메모철코드)
            End If
            reader.Close()

        End If
        ' Mono leaves no node selected once the selected one is removed: the first book takes it.
        If TreeView1.SelectedNode Is Nothing Then BonmunChange = False : TreeView1.SelectedNode = TreeView1.Nodes(0)
        ' PreNodeKey follows the node that is now selected, so the editor reloads from it rather
        ' than from the removed item.
        PreNodeKey = TreeView1.SelectedNode.Name

        BonmunChange = False

        LoadBonmun()

    End Sub

    ''' <summary>
    ''' Works depth-first. For each child folder of iMCode, it deletes the folder row, stamps that
    ''' folder's memos into the trash and recurses into its children, keeping its own reader open
    ''' throughout.
    ''' </summary>
    Private Sub DbDelete(ByVal iMCode As String)
        If Db_Open_Plag = False Then DbOpen()
        Dim reader As OleDb.OleDbDataReader
        reader = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where f_상위메모철 = '" & iMCode & "'")
        Do While reader.Read()
            Dim str메모철코드 As String
            str메모철코드 = Trim(reader("f_메모철코드"))
            Dim sql, sql2 As String

            sql = "delete from T_MemoChul where f_메모철코드 = '" & str메모철코드 & "'"
            db.ExecuteNonQuery(sql)
            Dim sttime As String = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
            sql2 = "Update T_Memo set " & _
            "f_삭제여부 = '" & sttime & "'" & _
            "where f_메모철코드 = '" & str메모철코드 & "'"
            db.ExecuteNonQuery(sql2)
            DbDelete(str메모철코드)

        Loop
        reader.Close()

    End Sub



    Private Sub Mnu새메모_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu새메모.Click
        frmMemoAdd.ShowDialog(Me, "메모")
    End Sub

    Private Sub Mnu새폴더_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu새폴더.Click
        frmMemoAdd.ShowDialog(Me, "폴더")
    End Sub

    Private Sub Mnu선택항목삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu선택항목삭제.Click
        MemoDel()
    End Sub


    Private Sub Mnu이름변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이름변경.Click
        frmMemoAdd.ShowDialog(Me, "이름변경")
    End Sub

    Private Sub tls자동줄바꿈안함_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tls자동줄바꿈안함.Click
        ' The check mark means word wrap is off. Each click flips wrapping and writes the new
        ' value to f_메모자동줄바꿈 on every T_JusoOption row, which Load reads back.
        Dim sql As String

        If Db_Open_Plag = False Then DbOpen()
        If tls자동줄바꿈안함.Checked = False Then
            sql = "Update T_JusoOption set f_메모자동줄바꿈 = '0'"
            db.ExecuteNonQuery(sql)
            rtxtMemo.WordWrap = False
            tls자동줄바꿈안함.Checked = True
        Else
            sql = "Update T_JusoOption set f_메모자동줄바꿈 = '1'"
            db.ExecuteNonQuery(sql)
            rtxtMemo.WordWrap = True
            tls자동줄바꿈안함.Checked = False
        End If

    End Sub

    Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        ' Any title change marks the content as changed, including text set by code, so the
        ' loaders clear the flag afterwards.
        BonmunChange = True
    End Sub

    Private Sub tls기호넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tls기호넣기.Click
        Try
            frmGiho.ShowDialog(Me, "메모관리")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub tlsOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsOption.Click

    End Sub

    Private Sub 잘라내기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 잘라내기ToolStripMenuItem.Click
        rtxtMemo.Cut()
        SetAll()
    End Sub

    Private Sub 복사ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사ToolStripMenuItem.Click
        ClipText쓰기()
    End Sub

    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        rtxtMemo.Paste()
        SetAll()
    End Sub

    Private Sub Mnu저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu저장.Click
        SaveMemo()
    End Sub

    Private Sub Mnu시간넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu시간넣기.Click
        ' With Option Strict Off, the current date and time are inserted as text in the current
        ' culture's format.
        rtxtMemo.SelectedText = DateTime.Now
    End Sub

    Private Sub Mnu메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu메모인쇄.Click
        tlsPrint_Click(Nothing, Nothing)
    End Sub

    Private Sub 찾기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 찾기ToolStripMenuItem.Click
        tlsFind_Click(Nothing, Nothing)
    End Sub

    Private Sub 줄바꾸지않음ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 줄바꾸지않음ToolStripMenuItem.Click
        tls자동줄바꿈안함_Click(Nothing, Nothing)
    End Sub

    Private Sub Mnu기호넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu기호넣기.Click
        tls기호넣기_Click(Nothing, Nothing)

    End Sub

    Private Sub RTF저장ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTF저장ToolStripMenuItem.Click
        tlsRtfSave_Click(Nothing, Nothing)
    End Sub

    Private Sub 들여쓰기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 들여쓰기ToolStripMenuItem.Click
        tlsIncIndent_Click(Nothing, Nothing)
    End Sub

    Private Sub 내어쓰기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 내어쓰기ToolStripMenuItem.Click
        tlsDecIndent_Click(Nothing, Nothing)
    End Sub

    Private Sub 재실행ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 재실행ToolStripMenuItem.Click
        tlsRedo_Click(Nothing, Nothing)
    End Sub

    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.GotFocus
        txtFind.SelectAll()
    End Sub

    ''' <summary>
    ''' Loads the memo of the newly selected grid row, after offering to save the memo that was
    ''' being edited.
    ''' </summary>
    Private Sub GrdTitle_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdTitle.SelectionChanged

        If iMJuso칼럼순서조정 = True Then Exit Sub
        ' No row selected: Mono clears the grid's selection when the form closes.
        If GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected) < 0 Then Exit Sub

        ' txtFindMemoid still holds the id of the memo shown before, so SaveMemo, through GrdSave,
        ' writes back to that memo. The id switches to the new row only afterwards.
        If BonmunChange = True And lbl보호중.Visible = False And TreeView1.Visible = False And GrdTitle.RowCount > 0 Then
            If MsgBox("메모 : [" & Trim(Me.GrdTitle.Item(2, Me.GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & "변경된 내용을 저장하시겠습니까?", vbQuestion + vbYesNo, "저장") = MsgBoxResult.Yes Then
                SaveMemo()
            End If
        End If
        txtFindMemoid.Text = Trim(Me.GrdTitle.Item(0, Me.GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
        BonmunClear()
        If GrdTitle.RowCount.ToString > 0 Then
            LoadBonmun()
        End If

    End Sub

    Private Sub Clip읽기()
        rtxtMemo.SelectedRtf = My.Computer.Clipboard.GetText()
    End Sub

    Private Sub chk암호화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk암호화.Click

    End Sub

    Private Sub chk암호화_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk암호화.CheckedChanged

    End Sub

    Private Sub Mnu최상위폴더이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu최상위폴더이동.Click
        Try
            ' Moves the selected folder to the top level by setting its parent code to '0', the
            ' value GroupGusung1 reads. Memo nodes are ignored, and the whole tree is rebuilt.
            If Microsoft.VisualBasic.Left(TreeView1.SelectedNode.Name, 1) = "M" Then Exit Sub
            Dim iMId As String
            iMId = Str(Microsoft.VisualBasic.Right(TreeView1.SelectedNode.Name, Len(TreeView1.SelectedNode.Name) - 1))
            Dim sql As String = "Update T_MemoChul set " & _
                                   "f_상위메모철 = '0' " & _
                                   "where str(f_id) = '" & Str(iMId) & "'"
            db.ExecuteNonQuery(sql)
            TreeGusung()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnutxt새메모_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnutxt새메모.Click
        ' New items can be added only in tree mode.
        If TreeView1.Visible = True Then
            frmMemoAdd.ShowDialog(Me, "메모")
        End If
    End Sub

    Private Sub Mnutxt새폴더_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnutxt새폴더.Click
        If TreeView1.Visible = True Then
            frmMemoAdd.ShowDialog(Me, "폴더")
        End If
    End Sub

    Private Sub ClipText쓰기()
        Try
            ' Only plain text is copied, not RTF. Clipboard.SetText rejects an empty string, so
            ' copying with nothing selected throws, and the exception is silently ignored.
            My.Computer.Clipboard.SetText(rtxtMemo.SelectedText, TextDataFormat.Text)
        Catch ex As Exception

        End Try
    End Sub


End Class
