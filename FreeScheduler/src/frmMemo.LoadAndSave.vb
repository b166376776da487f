Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the saved window geometry, prepares the toolbars and editor options, then builds
    ''' the tree. Memo_Sp_Load is set True only after the Location and Size assignments. Unless the
    ''' flag is already True, the Move and SizeChanged events those assignments raise therefore do
    ''' not write the values straight back to the ini file.
    ''' </summary>
    Private Sub frmMemo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GrdTitle.Visible = False
        btnFind.Visible = False

        Dim scrSize As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea

        Dim iWidth As Integer
        Dim iHeight As Integer
        Dim iX As Integer
        Dim iY As Integer

        Try
            ' A MemoMax value of exactly "Max" maximizes the form and skips the saved size and
            ' position. Any other value, including the empty default, falls through to the saved
            ' geometry.
            If ReadIni(IniFileName, "fsched", "MemoMax", "") = "Max" Then
                Me.WindowState = FormWindowState.Maximized
            Else
                ' The saved width is used only when it is smaller than the screen's working area;
                ' otherwise the form takes the full working width at X = 0. With a 1366-pixel
                ' working area, MemoWidth 800 keeps 800 and the saved X, while MemoWidth 1400
                ' becomes 1366 at X 0. A non-numeric ini value makes CDbl throw and lands in the
                ' Catch below.
                If scrSize.Width > CDbl(ReadIni(IniFileName, "fsched", "MemoWidth", "800")) Then
                    iWidth = CInt(ReadIni(IniFileName, "fsched", "MemoWidth", "800"))
                    ' IIf evaluates both branches, so the ini key is read twice. A negative saved
                    ' X such as -8 is clamped to 0, and a positive one is used as saved.
                    iX = CInt(IIf(CDbl(ReadIni(IniFileName, "fsched", "MemoPoX", "0")) < 0, 0, ReadIni(IniFileName, "fsched", "MemoPoX", "0")))
                Else
                    iWidth = CInt(scrSize.Width)
                    iX = CInt(0)
                End If

                ' Height follows the same rule against the working-area height, with 600 as the
                ' default and a negative MemoPoY clamped to 0.
                If scrSize.Height > CDbl(ReadIni(IniFileName, "fsched", "MemoHeight", "600")) Then
                    iHeight = CInt(ReadIni(IniFileName, "fsched", "MemoHeight", "600"))
                    iY = CInt(IIf(CDbl(ReadIni(IniFileName, "fsched", "MemoPoY", "0")) < 0, 0, ReadIni(IniFileName, "fsched", "MemoPoY", "0")))
                Else
                    iHeight = CInt(scrSize.Height)
                    iY = CInt(0)
                End If

                Me.Location = New System.Drawing.Point(iX, iY)
                Me.Size = New System.Drawing.Size(iWidth, iHeight)
            End If

        Catch ex As Exception
            ' Any failure while parsing the ini values falls back to an 800 by 600 window at the
            ' screen origin, whatever had already been assigned.
            iWidth = 800
            iHeight = 600

            Me.Location = New System.Drawing.Point(0, 0)
            Me.Size = New System.Drawing.Size(iWidth, iHeight)
        End Try

        ' Panel1 keeps its width when the form resizes, so only the other panel grows. Its saved
        ' width comes from MemoSpW, which SpCon_SplitterMoved writes.
        SpCon.FixedPanel = FixedPanel.Panel1
        SpCon.Panel1MinSize = 10
        SpCon.SplitterDistance = CInt(ReadIni(IniFileName, "fsched", "MemoSpW", "150"))

        TreeView1.Dock = DockStyle.Fill
        GrdTitle.Dock = DockStyle.Fill

        Dim blnNetVal As Boolean

        ' The counter pages are requested only when a network is reported available. blnNetVal
        ' carries that result on to the once-a-day request below.
        If My.Computer.Network.IsAvailable Then
            blnNetVal = True
            WebBrowserMemoAll.Navigate(New Uri("http://www.memo-counter.example/hcounter_memo_all.php"))
        Else
            blnNetVal = False
        End If

        ' Today's date as eight digits: a four-digit year, then a two-digit month and a two-digit
        ' day.
        Dim 우선순위 As String
        우선순위 = Format(Now.Year, "0000") + Format(Now.Month, "00") + Format(Now.Day, "00")

        ' The once-per-day request fires only when MemoRunYmd differs from today's stamp and the
        ' network is up. MemoRunYmd is written only after the request is made, so a load while
        ' offline leaves it unchanged and a later load the same day tries again.
        If ReadIni(IniFileName, "fsched", "MemoRunYmd", "") <> 우선순위 Then
            If blnNetVal = True Then
                WebBrowserMemoOnce.Navigate(New Uri("http://www.memo-counter.example/hcounter_memo_once.php"))
                WriteIni(IniFileName, "fsched", "MemoRunYmd", 우선순위)
            End If
        End If
        WebBrowser엔진요청(pnlWeb)

        Dim FontsList As New System.Drawing.Text.InstalledFontCollection()

        ' Every installed font family name is offered in the name list.
        For Each fonts As System.Drawing.FontFamily In FontsList.Families
            tlsFontName.Items.Add(fonts.Name)
        Next

        ' Sizes 8 through 72 are listed, while typed sizes are clamped to 5..200 by the KeyDown
        ' and LostFocus handlers.
        For i As Integer = 8 To 72
            tlsFontSize.Items.Add(i)
        Next

        ' The combo starts on the family of the font at the caret and on size 10. The Integer 10
        ' matches the Integer items added above.
        tlsFontName.SelectedItem = rtxtMemo.SelectionFont.FontFamily.Name
        tlsFontSize.SelectedItem = CInt(10)

        ' From here on, Move, SizeChanged and SplitterMoved persist geometry, and
        ' TreeView1_AfterSelect prompts and loads content.
        Memo_Sp_Load = True

        ' The database is opened on demand. Db_Open_Plag records whether it is already open, and
        ' the data methods repeat this check before querying.
        If Not Db_Open_Plag Then
            DbOpen()
        End If

        ' Only the first T_JusoOption row is read. A trimmed f_메모자동줄바꿈 of "1" turns word wrap on
        ' and leaves tls자동줄바꿈안함 unchecked, because that check mark means wrapping is off; any
        ' other value does the reverse. With no row, the designer settings stay.
        Dim SPDR = db.ExecuteReader("Select f_메모자동줄바꿈, f_메모인증여부 from T_JusoOption")

        If SPDR.Read Then
            If Trim(SPDR("f_메모자동줄바꿈")) = "1" Then
                rtxtMemo.WordWrap = True
                tls자동줄바꿈안함.Checked = False
            Else
                rtxtMemo.WordWrap = False
                tls자동줄바꿈안함.Checked = True
            End If

            ' chk암호인증 mirrors f_메모인증여부. LoadBonmun asks for the password on a secret memo only
            ' while this box is checked.
            If Trim(SPDR("f_메모인증여부")) = "1" Then
                chk암호인증.Checked = True
            Else
                chk암호인증.Checked = False
            End If
        End If

        SPDR.Close()

        ' str비번 holds the trimmed password from the first T_Option row. An empty value lets
        ' LoadBonmun open secret memos without the login dialog.
        SPDR = db.ExecuteReader("Select f_비번 from T_Option")

        If SPDR.Read Then
            str비번 = Trim(SPDR("f_비번"))
        End If

        SPDR.Close()

        ' The title label, title box and both check boxes are laid out left to right, starting 10
        ' pixels past the splitter. frmMemo_Resize and SpCon_SplitterMoved repeat the same chain,
        ' so any spacing change must be made in all three places.
        lbl제목.Left = SpCon.SplitterDistance + 10
        txtTitle.Left = lbl제목.Left + lbl제목.Width + 10

        chk암호화.Left = txtTitle.Left + txtTitle.Width + 20
        chk암호인증.Left = chk암호화.Left + chk암호화.Width + 10

        ' TreeGusung may select the last used node. Because Memo_Sp_Load is already True, the
        ' resulting AfterSelect loads that node's content into the editor.
        TreeGusung()

        ' The form opens in tree mode, so only the search-mode button is enabled.
        btn검색모드.Enabled = True
        btn일반모드.Enabled = False

        txtFindMemoid.Text = ""
    End Sub

    Private Sub tlsFontName_Click(sender As Object, e As EventArgs) Handles tlsFontName.Click

    End Sub

    ''' <summary>
    ''' Changes the font family of the selected text while keeping each character's own size and
    ''' style.
    ''' </summary>
    Private Sub tlsFontName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tlsFontName.SelectedIndexChanged
        Try

            ' With an empty selection, only the font used for the next typed text changes, and the
            ' current size is kept.
            If rtxtMemo.SelectionLength = 0 Then
                rtxtMemo.SelectionFont = New Font(tlsFontName.Text, rtxtMemo.SelectionFont.Size)
                Return
            End If

            ' NoChange_Plag stays True while the selection is moved one character at a time. The
            ' Finally resets it even when a font cannot be created.
            NoChange_Plag = True
            ' Unique list of fonts
            Dim dict As New Dictionary(Of Font, Font)()

            Try

                ' Saves and restores both start and length so we again change back the selection lenght
                ' to ensure it's not manipulated...
                Dim ss = rtxtMemo.SelectionStart
                Dim sl = rtxtMemo.SelectionLength

                ' A range holding several fonts has no single SelectionFont, so the loop selects
                ' one character at a time. Font compares by family, size and style, so dict gives
                ' characters with equal fonts one shared replacement. For "abc", where a and b are
                ' bold 10-point and c is regular 12-point, two new fonts are created.
                For i As Integer = 0 To sl - 1
                    rtxtMemo.SelectionStart = ss + i
                    rtxtMemo.SelectionLength = 1
                    Dim f = rtxtMemo.SelectionFont
                    ' A character whose font cannot be read keeps its font.
                    If f Is Nothing Then
                        Continue For
                    End If

                    ' Check if we have this font style instance from before
                    If Not dict.ContainsKey(f) Then
                        ' We didn't so we make a new one
                        Dim fNew = New Font(tlsFontName.Text, f.Size, f.Style)
                        ' And add it in the dictionary
                        dict.Add(f, fNew)
                    End If
                    rtxtMemo.SelectionFont = dict(f)

                Next
                ' The original range is selected again after the per-character walk.
                rtxtMemo.SelectionStart = ss
                rtxtMemo.SelectionLength = sl
                NoChange_Plag = False

            Finally
                NoChange_Plag = False
            End Try

        Catch ex As Exception
            ' Font style change not supported (BulletRTB for example)...
            MessageBox.Show(ex.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Enter commits a typed size after clamping it to 5..200. Val of non-numeric text is 0, so
    ''' "abc" becomes 5.
    ''' </summary>
    Private Sub tlsFontSize_KeyDown(sender As Object, e As KeyEventArgs) Handles tlsFontSize.KeyDown
        If e.KeyCode = Keys.Enter Then

            If Val(tlsFontSize.Text) < 5 Then
                tlsFontSize.Text = 5
            End If

            If Val(tlsFontSize.Text) > 200 Then
                tlsFontSize.Text = 200
            End If

            SizeChange()
        End If
    End Sub

    Private Sub tlsFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tlsFontSize.SelectedIndexChanged
        ' Focus returns True when the editor takes the focus. The size box then loses focus, and
        ' tlsFontSize_LostFocus applies the size. SizeChange runs here only when the focus could
        ' not move.
        If rtxtMemo.Focus() Then
        Else
            SizeChange()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same per-character walk as the font-name handler, but changes only the size; each
    ''' character keeps its family and style. A non-numeric size makes CSng throw, and the Catch
    ''' shows the message.
    ''' </summary>
    Private Sub SizeChange()
        Try

            If rtxtMemo.SelectionLength = 0 Then
                rtxtMemo.SelectionFont = New Font(rtxtMemo.SelectionFont.FontFamily, CSng(tlsFontSize.Text))
                Return
            End If

            NoChange_Plag = True
            ' Unique list of fonts
            Dim dict As New Dictionary(Of Font, Font)()

            Try

                ' Saves and restores both start and length so we again change back the selection lenght
                ' to ensure it's not manipulated...
                Dim ss = rtxtMemo.SelectionStart
                Dim sl = rtxtMemo.SelectionLength
                Dim fontsize As Short

                For i As Integer = 0 To sl - 1
                    rtxtMemo.SelectionStart = ss + i
                    rtxtMemo.SelectionLength = 1
                    Dim f = rtxtMemo.SelectionFont
                    If f Is Nothing Then
                        Continue For
                    End If

                    ' Val followed by CShort rounds to a whole size with banker's rounding, so
                    ' 10.5 becomes 10 and 11.5 becomes 12. The empty-selection branch above keeps
                    ' 10.5 through CSng.
                    fontsize = CShort(Val(tlsFontSize.Text))

                    ' Check if we have this font style instance from before
                    If Not dict.ContainsKey(f) Then
                        ' We didn't so we make a new one
                        Dim fNew = New Font(f.FontFamily, fontsize, f.Style)
                        ' And add it in the dictionary
                        dict.Add(f, fNew)
                    End If
                    rtxtMemo.SelectionFont = dict(f)

                Next
                rtxtMemo.SelectionStart = ss
                rtxtMemo.SelectionLength = sl
                NoChange_Plag = False

            Finally
                NoChange_Plag = False
            End Try

        Catch ex As Exception
            ' Font style change not supported (BulletRTB for example)...
            MessageBox.Show(ex.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the size box commits its text with the same 5..200 clamp as the Enter key, so 300
    ''' becomes 200.
    ''' </summary>
    Private Sub tlsFontSize_LostFocus(sender As Object, e As EventArgs) Handles tlsFontSize.LostFocus
        If Val(tlsFontSize.Text) < 5 Then
            tlsFontSize.Text = 5
        End If

        If Val(tlsFontSize.Text) > 200 Then
            tlsFontSize.Text = 200
        End If

        SizeChange()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree: folders first through GroupGusung1, then each listed memo under its
    ''' folder. It then picks the node to work with from PreNodeKey or from the MemoLastUseNode ini
    ''' key.
    ''' </summary>
    Private Sub TreeGusung()

        Try
            Dim RsGroup As OleDbDataReader
            Dim RsNote As OleDbDataReader

            TreeView1.BeginUpdate()
            TreeView1.Nodes.Clear()

            If Not Db_Open_Plag Then
                DbOpen()
            End If

            GroupGusung1()

            ' Memos trashed by MemoDel carry a timestamp in f_삭제여부 instead of '0', so they are not
            ' listed.
            RsGroup = db.ExecuteReader("Select f_id,f_메모철코드,f_제목 from T_Memo where f_삭제여부 = '0' order by f_메모철코드,f_제목")

            While RsGroup.Read()
                ' Each memo's folder is found by f_메모철코드 to build the parent key "G" & folder
                ' f_id. The memo node gets the key "M" & its own f_id, its title as text and image
                ' 2. A memo whose code matches no folder row is left out of the tree.
                RsNote = db.ExecuteReader("Select f_id from T_MemoChul where f_메모철코드 = '" + RsGroup("f_메모철코드").ToString().Replace("'", "''") + "'")

                If RsNote.Read() Then
                    TreeView1.Nodes.Find("G" & RsNote("f_id"), True)(0).Nodes.Add("M" & RsGroup("f_id"), RsGroup("f_제목"), 2)
                End If

                RsNote.Close()
            End While

            RsGroup.Close()
            TreeView1.EndUpdate()

            ' With no saved node, PreNodeKey takes the first root's key without selecting it. A
            ' saved key starting with neither "M" nor "G" leaves PreNodeKey as it was.
            If ReadIni(IniFileName, "fsched", "MemoLastUseNode", "") = "" Then
                PreNodeKey = TreeView1.Nodes(0).Name

            ElseIf Microsoft.VisualBasic.Left(ReadIni(IniFileName, "fsched", "MemoLastUseNode", ""), 1) = "M" Or
                    Microsoft.VisualBasic.Left(ReadIni(IniFileName, "fsched", "MemoLastUseNode", ""), 1) = "G" Then

                ' tndNodeMach starts at the first root, so a saved key that is no longer in the
                ' tree selects that root instead.
                strNodeMach = ""
                tndNodeMach = TreeView1.Nodes(0)

                ' The search stops at the first root whose subtree set strNodeMach.
                For Each n As TreeNode In TreeView1.Nodes
                    NodeFind(n)

                    If strNodeMach <> "" Then
                        Exit For
                    End If
                Next

                PreNodeKey = tndNodeMach.Name
                ' Selecting the node raises TreeView1_AfterSelect, which writes MemoLastUseNode
                ' and loads the node's content.
                TreeView1.SelectedNode = tndNodeMach
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Adds each top-level folder (f_상위메모철 = '0') as a root sorted by title, with key "G" &amp;
    ''' f_id and image 0. Each root's subfolders are filled through GroupGusung2 before the next
    ''' root is read.
    ''' </summary>
    Private Sub GroupGusung1()

        If Not Db_Open_Plag Then
            DbOpen()
        End If

        Dim RsNode As OleDbDataReader
        Dim SmKey As String

        RsNode = db.ExecuteReader("Select * from T_MemoChul where f_상위메모철 = '0' order by f_메모철제목")

        While RsNode.Read()
            TreeView1.Nodes.Add("G" & RsNode("f_id"), RsNode("f_메모철제목"), 0)
            SmKey = "G" & RsNode("f_id")
            Call GroupGusung2(SmKey, RsNode("f_메모철코드"))
        End While

        RsNode.Close()
    End Sub

    ''' <summary>
    ''' Adds the folders whose f_상위메모철 equals the parent's f_메모철코드 under the node keyed iMkey,
    ''' recursing depth-first. Each level keeps its reader open while its children are read. The
    ''' parent links must form a tree, or the recursion does not end.
    ''' </summary>
    Private Sub GroupGusung2(iMkey As String, iM메모철코드 As String)

        If Not Db_Open_Plag Then
            DbOpen()
        End If

        Dim RsNode As OleDbDataReader
        Dim SmKey As String

        RsNode = db.ExecuteReader("Select * from T_MemoChul where f_상위메모철 = '" & Replace(iM메모철코드, "'", "''") & "' order by f_메모철제목")

        While RsNode.Read()
            TreeView1.Nodes.Find(iMkey, True)(0).Nodes.Add("G" & RsNode("f_id"), RsNode("f_메모철제목"), 0)
            SmKey = "G" & RsNode("f_id")
            Call GroupGusung2(SmKey, RsNode("f_메모철코드"))
        End While

        RsNode.Close()
    End Sub

    ''' <summary>
    ''' Depth-first search that sets tndNodeMach and strNodeMach. At each node, a match on a
    ''' non-empty PreNodeKey is tested before a match on the saved MemoLastUseNode, whose null
    ''' characters are stripped first. strNodeMach records which of the two matched.
    ''' </summary>
    Private Sub NodeFind(n As TreeNode)
        If n.Name = PreNodeKey Then
            If PreNodeKey <> "" Then
                strNodeMach = "prenodekey"
                tndNodeMach = n

                Exit Sub
            End If
        End If

        If n.Name = ReadIni(IniFileName, "fsched", "MemoLastUseNode", "").Replace(vbNullChar, "") Then
            strNodeMach = "settings"
            tndNodeMach = n

            Exit Sub
        End If

        For Each n2 As TreeNode In n.Nodes
            If n2.Name = PreNodeKey Then
                If PreNodeKey <> "" Then
                    strNodeMach = "prenodekey"
                    tndNodeMach = n2

                    Exit Sub
                End If
            End If

            If n2.Name = ReadIni(IniFileName, "fsched", "MemoLastUseNode", "").Replace(vbNullChar, "") Then
                strNodeMach = "settings"
                tndNodeMach = n2

                Exit Sub
            End If

            NodeFind(n2)
        Next
    End Sub

    ''' <summary>
    ''' Saves the position only after loading and only in the Normal state, so a maximized or
    ''' minimized window's position is not stored.
    ''' </summary>
    Private Sub frmMemo_Move(sender As Object, e As EventArgs) Handles Me.Move
        If Memo_Sp_Load Then
            If Me.WindowState <> FormWindowState.Minimized Then
                If Me.WindowState <> FormWindowState.Maximized Then
                    If Me.WindowState = FormWindowState.Normal Then
                        WriteIni(IniFileName, "fsched", "MemoPoX", Me.Location.X)
                        WriteIni(IniFileName, "fsched", "MemoPoY", Me.Location.Y)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub frmMemo_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Panel1 follows the form with fixed margins, so an 800 by 600 form gives a 783 by 436
        ' panel. The mode buttons sit 5 pixels below it.
        Panel1.Width = Me.Width - 17
        Panel1.Height = Me.Height - 164

        btn일반모드.Top = Panel1.Top + Panel1.Height + 5
        btn검색모드.Top = Panel1.Top + Panel1.Height + 5

        lbl제목.Left = SpCon.SplitterDistance + 10
        txtTitle.Left = lbl제목.Left + lbl제목.Width + 10

        chk암호화.Left = txtTitle.Left + txtTitle.Width + 20
        chk암호인증.Left = chk암호화.Left + chk암호화.Width + 10

    End Sub

    Private Sub frmMemo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetAll()
    End Sub

    ''' <summary>
    ''' Width and height are persisted only after loading and never for a minimized or maximized
    ''' window, so Load restores the last normal size.
    ''' </summary>
    Private Sub frmMemo_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If Memo_Sp_Load Then
            If Me.WindowState <> FormWindowState.Minimized Then
                If Me.WindowState <> FormWindowState.Maximized Then
                    WriteIni(IniFileName, "fsched", "MemoWidth", Me.Width)
                    WriteIni(IniFileName, "fsched", "MemoHeight", Me.Height)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moving the splitter lays out the header controls again and stores the new width in MemoSpW
    ''' for the next load.
    ''' </summary>
    Private Sub SpCon_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SpCon.SplitterMoved
        If Memo_Sp_Load Then

            lbl제목.Left = SpCon.SplitterDistance + 10
            txtTitle.Left = lbl제목.Left + lbl제목.Width + 10

            chk암호화.Left = txtTitle.Left + txtTitle.Width + 20
            chk암호인증.Left = chk암호화.Left + chk암호화.Width + 10

            WriteIni(IniFileName, "fsched", "MemoSpW", CStr(SpCon.SplitterDistance))
        End If
    End Sub

    ''' <summary>
    ''' Writes the editor content back to the row behind PreNodeKey, or hands off to GrdSave in
    ''' search mode. Nothing is saved while lbl보호중 is visible, because the editor then holds nothing
    ''' of the locked memo.
    ''' </summary>
    Private Sub SaveMemo()

        Dim iidx As String
        Dim SmSQL As String

        Try
            If lbl보호중.Visible Then
                Exit Sub
            End If

            If Not TreeView1.Visible Then
                GrdSave()

                Exit Sub
            End If

            ' An empty title is refused. The prompts on node change fill in "이름없음" first, so this
            ' check passes for them.
            If txtTitle.Text = "" Then
                MsgBox("제목을 입력해주세요")
                txtTitle.Focus()
                Exit Sub

            Else
                Dim SPDR As OleDbDataReader
                Dim Pr As New Protects.DesPr("YOUR_DES_KEY")

                ' PreNodeKey is a type letter followed by f_id. Str gives positive numbers a
                ' leading space, so id 12 becomes " 12", and the queries compare that with
                ' str(f_id).
                iidx = Str(Microsoft.VisualBasic.Right(PreNodeKey, Microsoft.VisualBasic.Len(PreNodeKey) - 1))

                If Microsoft.VisualBasic.Left(PreNodeKey, 1) = "M" Then

                    If Not Db_Open_Plag Then
                        DbOpen()
                    End If

                    ' An encrypted memo stores the ProtectSt result of the RTF, sets f_비밀글 to '1'
                    ' and empties f_본문텍스트, so btnFind can match it only by title.
                    If chk암호화.Checked Then
                        SmSQL = "Update T_Memo set f_제목 = '" + txtTitle.Text.Trim.Replace("'", "''") +
                                "',f_본문 = '" +
                                Pr.ProtectSt(rtxtMemo.Rtf.Trim, "YOUR_PROTECT_PASSWORD").Replace("'", "''") + "',f_비밀글 = '1'," +
                                "f_본문텍스트 = '" +
                                "'" +
                                "where str(f_id) = '" + Str(iidx) + "'"

                        db.ExecuteNonQuery(SmSQL)
                    Else
                        ' A plain memo stores the RTF in f_본문 and the plain text in f_본문텍스트, which
                        ' the search reads.
                        SmSQL = "Update T_Memo set f_제목 = '" + txtTitle.Text.Trim.Replace("'", "''") +
                              "',f_본문 = '" + rtxtMemo.Rtf.Trim.Replace("'", "''") + "',f_비밀글 = '0'," +
                                "f_본문텍스트 = '" + rtxtMemo.Text.Trim.Replace("'", "''") +
                              "'" +
                              "where str(f_id) = '" + Str(iidx) + "'"

                        db.ExecuteNonQuery(SmSQL)
                    End If

                Else

                    ' For a folder, the one titled "휴지통복원메모" keeps that title, because its title
                    ' is forced back. No other folder may take that title; that case exits before
                    ' anything is written.
                    SPDR = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where str(f_id) = '" + Str(iidx) + "'")

                    If SPDR.Read() Then
                        If Trim(SPDR("f_메모철제목")) = "휴지통복원메모" Then
                            txtTitle.Text = "휴지통복원메모"
                        Else
                            If txtTitle.Text.Trim = "휴지통복원메모" Then
                                MsgBox("휴지통복원메모 이름은 사용할 수 없습니다.")
                                SPDR.Close()
                                Exit Sub
                            End If
                        End If
                    End If

                    SPDR.Close()

                    If Not Db_Open_Plag Then
                        DbOpen()
                    End If

                    ' A folder stores only its title and RTF. chk암호화 is disabled for folders, so
                    ' no encryption applies.
                    SmSQL = "Update T_MemoChul set f_메모철제목 = '" + txtTitle.Text.Trim.Replace("'", "''") +
                          "',f_메모철내용 = '" + rtxtMemo.Rtf.Trim.Replace("'", "''") +
                          "'" +
                          "where str(f_id) = '" + Str(iidx) + "'"
                    db.ExecuteNonQuery(SmSQL)

                End If

                ' The tree node takes the saved title, and BonmunChange is cleared so the next
                ' node change does not prompt again.
                TreeView1.Nodes.Find(PreNodeKey, True)(0).Text = txtTitle.Text

                BonmunChange = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the memo selected in search mode. Its id comes from txtFindMemoid, which
    ''' GrdTitle_SelectionChanged fills. An empty title becomes "제목없음" instead of being refused, and
    ''' errors surface through SaveMemo's Catch when it is called from there.
    ''' </summary>
    Private Sub GrdSave()
        If GrdTitle.Rows.Count = 0 Then
            MsgBox("저장할 검색된 내용이 없습니다.")
            txtFind.Focus()
            Exit Sub
        End If

        If txtTitle.Text = "" Then
            txtTitle.Text = "제목없음"
        End If

        Dim iidx As String
        Dim SmSQL As String

        Dim SPDR As OleDbDataReader
        Dim Pr As New Protects.DesPr("YOUR_DES_KEY")

        iidx = txtFindMemoid.Text

        SPDR = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where str(f_id) = '" + Str(iidx) + "'")

        If SPDR.Read() Then
            If Trim(SPDR("f_메모철제목")) = "휴지통복원메모" Then
                txtTitle.Text = "휴지통복원메모"
            End If
        End If

        SPDR.Close()

        If Not Db_Open_Plag Then
            DbOpen()
        End If

        ' The update is the same as the memo branch of SaveMemo, but it is keyed by the grid's id
        ' instead of PreNodeKey.
        If chk암호화.Checked Then
            SmSQL = "Update T_Memo set f_제목 = '" + txtTitle.Text.Trim.Replace("'", "''") +
                    "',f_본문 = '" +
                    Pr.ProtectSt(rtxtMemo.Rtf.Trim, "YOUR_PROTECT_PASSWORD").Replace("'", "''") + "',f_비밀글 = '1'," +
                    "f_본문텍스트 = '" +
                    "'" +
                    "where str(f_id) = '" + Str(iidx) + "'"

            db.ExecuteNonQuery(SmSQL)
        Else
            SmSQL = "Update T_Memo set f_제목 = '" + txtTitle.Text.Trim.Replace("'", "''") +
                  "',f_본문 = '" + rtxtMemo.Rtf.Trim.Replace("'", "''") + "',f_비밀글 = '0'," +
                    "f_본문텍스트 = '" + rtxtMemo.Text.Trim.Replace("'", "''") +
                  "'" +
                  "where str(f_id) = '" + Str(iidx) + "'"
            db.ExecuteNonQuery(SmSQL)
        End If

        BonmunChange = False
    End Sub

End Class
