' Lets the memo form move memos and folders by dragging tree nodes, with each move written to the
' database, and drives the editor toolbar, the save/print/find commands and the keyboard
' shortcuts. rtxtMemo_TextChanged sets BonmunChange. The drag start and FormClosing check that
' flag to offer a save before the current memo is left. SetAll copies the formatting at the caret
' back onto the toolbar buttons after each edit command. The bold, italic and underline handlers
' raise NoChange_Plag while they move the selection one character at a time, so SetAll is not run
' for every step. Database work first opens the shared db connection through DbOpen whenever
' Db_Open_Plag is False.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

#Region "treeView Drag"
    Private Sub treeView1_ItemDrag(sender As System.Object, e As System.Windows.Forms.ItemDragEventArgs) Handles TreeView1.ItemDrag
        ' Before a drag starts, unsaved edits (BonmunChange) are settled unless lbl보호중 is showing.
        ' Yes saves them, and No reloads the stored text through LoadBonmun. This means a moved
        ' node never carries unsaved text away.
        If BonmunChange = True And lbl보호중.Visible = False Then
            Dim ReturnVal As VariantType
            ' The prompt names the node found by PreNodeKey, searching the whole tree. This
            ' assumes that key still exists, because Find(...)(0) throws on an empty result.
            ReturnVal = MsgBox("[" & TreeView1.Nodes.Find(PreNodeKey, True)(0).Text & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & "변경된 내용을 저장하시겠습니까?" & vbCrLf & vbCrLf & "아니오를 선택하면 수정되기 전의 내용으로 되돌아갑니다.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "저장")
            If ReturnVal = MsgBoxResult.Yes Then
                ' A blank title is replaced with a default before SaveMemo runs, so a memo is
                ' never saved without a name.
                If Trim(txtTitle.Text) = "" Then
                    txtTitle.Text = "이름없음"
                End If
                SaveMemo()
            Else
                LoadBonmun()
            End If
        End If

        ' A left drag with Ctrl held starts no drag operation. A plain left drag offers only Move,
        ' the one effect that DragDrop acts on.
        If e.Button = Windows.Forms.MouseButtons.Left And My.Computer.Keyboard.CtrlKeyDown Then
            Exit Sub
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            ' 좌측버튼으로 끌기시
            DoDragDrop(e.Item, DragDropEffects.Move)
        End If
    End Sub

    Private Sub treeView1_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragEnter
        ' Any effect the source offers is accepted. DragDrop then checks for Move itself.
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub treeView1_DragOver(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragOver
        ' e.X and e.Y are screen coordinates, so they are converted before hit-testing. The node
        ' under the cursor becomes selected, which shows where the drop would land.
        Dim targetPoint As Point = TreeView1.PointToClient(New Point(e.X, e.Y))
        TreeView1.SelectedNode = TreeView1.GetNodeAt(targetPoint)
    End Sub

    Private Sub treeView1_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragDrop

        Dim targetPoint As Point = TreeView1.PointToClient(New Point(e.X, e.Y))
        Dim targetNode As TreeNode = TreeView1.GetNodeAt(targetPoint)
        ' A drop on a memo is redirected to the memo's parent folder. A drop over empty tree space
        ' leaves targetNode Nothing, and is ignored.
        If targetNode Is Nothing Then Exit Sub
        ' Node names begin with a type letter. "G" marks a folder, and "M" is tested for memos
        ' further down. The rest of the name is matched against the f_id column as text.
        If Not Strings.Left(targetNode.Name, 1) = "G" Then
            targetNode = targetNode.Parent
        End If

        Dim DraggedNode As TreeNode
        ' The node was placed in the drag data by DoDragDrop in treeView1_ItemDrag.
        DraggedNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)

        Dim MoveIdx As String = ""
        Dim MoveGroupCode As String = ""

        ' A node cannot be dropped onto itself or into one of its own descendants, since that
        ' would make the tree cyclic.
        If Not DraggedNode.Equals(targetNode) AndAlso Not ContainsNode(DraggedNode, targetNode) Then

            If Db_Open_Plag = False Then DbOpen()

            If e.Effect = DragDropEffects.Move Then
                ' A memo is moved by copying the target folder's f_메모철코드 from T_MemoChul into the
                ' memo's row in T_Memo. If the folder row is not found, MoveGroupCode stays empty
                ' and the memo is updated with an empty code.
                If Strings.Left(DraggedNode.Name, 1) = "M" Then
                    MoveIdx = Str(Microsoft.VisualBasic.Right(targetNode.Name, Len(targetNode.Name) - 1))

                    Dim DR4 As OleDbDataReader
                    DR4 = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(MoveIdx) & "'")
                    If DR4.Read = True Then
                        MoveGroupCode = DR4.Item("f_메모철코드")
                    End If
                    DR4.Close()

                    MoveIdx = Str(Microsoft.VisualBasic.Right(DraggedNode.Name, Len(DraggedNode.Name) - 1))
                    Dim UTk As String = "Update T_Memo set f_메모철코드 = '" & Replace(MoveGroupCode, "'", "''") & "' where str(f_id) = '" & Str(MoveIdx) & "'"
                    db.ExecuteNonQuery(UTk)
                Else
                    MoveIdx = Str(Microsoft.VisualBasic.Right(DraggedNode.Name, Len(DraggedNode.Name) - 1))
                    Dim DR4 As OleDbDataReader
                    DR4 = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where str(f_id) = '" & Str(MoveIdx) & "'")
                    If DR4.Read = True Then
                        If Trim(CType(DR4.Item("f_메모철제목"), String)) = "휴지통복원메모" Then
                            DR4.Close()
                            Exit Sub
                        End If
                    End If

                    DR4.Close()

                    MoveIdx = Str(Microsoft.VisualBasic.Right(targetNode.Name, Len(targetNode.Name) - 1))
                    DR4 = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(MoveIdx) & "'")
                    If DR4.Read = True Then
                        MoveGroupCode = DR4.Item("f_메모철코드")
                    End If
                    DR4.Close()

                    MoveIdx = Str(Microsoft.VisualBasic.Right(DraggedNode.Name, Len(DraggedNode.Name) - 1))
                    Dim UTk As String = "Update T_MemoChul set f_상위메모철 = '" & Replace(MoveGroupCode, "'", "''") & "' where str(f_id) = '" & Str(MoveIdx) & "'"
                    db.ExecuteNonQuery(UTk)
                End If

                ' The tree is changed only after the database update, so that the display follows
                ' the stored parent. The node is removed first, because a TreeNode can belong to
                ' only one collection.
                DraggedNode.Remove()
                targetNode.Nodes.Add(DraggedNode)
            End If

            ' The target is expanded even when the drop was refused by the checks above.
            targetNode.Expand()

        End If
    End Sub

    ''' <summary>
    ''' Returns True when node1 is a proper ancestor of node2, by walking up node2's parents
    ''' recursively. For A &gt; B &gt; C, ContainsNode(A, C) checks B and then A, giving True.
    ''' ContainsNode(C, A) stops at the root and gives False.
    ''' </summary>
    Private Function ContainsNode(node1 As TreeNode,
                                  node2 As TreeNode) As Boolean
        If node2.Parent Is Nothing Then Return False

        If node2.Parent.Equals(node1) Then Return True

        Return ContainsNode(node1, node2.Parent)
    End Function
#End Region


#Region "파일메뉴"
    ''' <summary>
    ''' Saves the memo as an RTF file. The dialog suggests the memo title as the file name.
    ''' </summary>
    Private Sub tlsRtfSave_Click(sender As System.Object, e As System.EventArgs) Handles tlsRtfSave.Click
        Dim objWriter As StreamWriter = Nothing

        Try
            With SaveFileDialog1
                .FileName = txtTitle.Text
                .Filter = "Rich Text (*.rtf)|*.rtf"

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim txtFileName As String = .FileName
                    Dim RtfFileName As String = SaveFileDialog1.FileName

                    ' The StreamWriter creates or truncates the chosen file. It is closed in both
                    ' branches before SaveFile, so the file is not held open while RichTextBox
                    ' writes the rich text to the same path.
                    objWriter = New StreamWriter(txtFileName)
                    txtFileName = RtfFileName.Substring(RtfFileName.LastIndexOf("\") + 1)

                    If txtFileName.Contains(".txt") Then
                        objWriter.Close()
                        rtxtMemo.SaveFile(RtfFileName, RichTextBoxStreamType.RichText)
                    Else
                        objWriter.Close()
                        rtxtMemo.SaveFile(RtfFileName, RichTextBoxStreamType.RichText)
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes the writer when an exception came before either Close call.
            If objWriter IsNot Nothing Then
                objWriter.Close()
            End If
        End Try
    End Sub

    Private Sub tlsDateTime_Click(sender As System.Object, e As System.EventArgs) Handles tlsDateTime.Click
        ' Date.Now is turned into text with the current culture's default format and replaces the
        ' selection. Ctrl+T in frmMemo_KeyDown does the same.
        rtxtMemo.SelectedText = Date.Now
    End Sub

    Private Sub tlsPrint_Click(sender As System.Object, e As System.EventArgs) Handles tlsPrint.Click
        ' Whitespace-only text is treated as empty, and nothing is printed.
        If Trim(rtxtMemo.Text) = "" Then
            MsgBox("인쇄할 내용이 없습니다.")
            Exit Sub
        End If
        If Db_Open_Plag = False Then DbOpen()

        ' T_PrintTask is emptied first, so the report reads only the single row inserted next.
        ' Single quotes are doubled so that the text stays inside the SQL literal.
        Dim Stk As String = "delete from T_PrintTask"
        db.ExecuteNonQuery(Stk)

        Stk = "insert into T_PrintTask (f_내용)values ('" & rtxtMemo.Text.Trim().Replace("'", "''") & "')"
        db.ExecuteNonQuery(Stk)

        ' The connection is closed and reopened after writing the row, before the report is opened
        ' on the table.
        If Db_Open_Plag = True Then DbClose()
        If Db_Open_Plag = False Then DbOpen()

        ' QUERY_STRING and DATATABLE_NAME are shared values set before frmReport.Show. The memo
        ' title and an empty string go to the report along with the RptMemo.rdlc layout.
        QUERY_STRING = "SELECT * FROM " & "T_PrintTask"
        DATATABLE_NAME = "T_PrintTask"

        Dim gipanmein As String = txtTitle.Text
        Dim jakssisgan As String = ""

        frmReport.Show(Me, QUERY_STRING, gipanmein, jakssisgan, "RptMemo.rdlc")
    End Sub

    Private Sub tlsCut_Click(sender As System.Object, e As System.EventArgs) Handles tlsCut.Click
        rtxtMemo.Cut()
        ' Cut, paste, undo and redo change the text under the caret, so SetAll resyncs the toolbar
        ' after each one.
        SetAll()
    End Sub

    Private Sub tlsCopy_Click(sender As System.Object, e As System.EventArgs) Handles tlsCopy.Click
        ClipText쓰기()
    End Sub

    Private Sub tlsPaste_Click(sender As System.Object, e As System.EventArgs) Handles tlsPaste.Click
        rtxtMemo.Paste()
        SetAll()
    End Sub

    Private Sub tlsUndo_Click(sender As System.Object, e As System.EventArgs) Handles tlsUndo.Click
        rtxtMemo.Undo()
        rtxtMemo.Refresh()
        ' Redo is enabled after an undo, because there is now something to redo.
        tlsRedo.Enabled = True
        SetAll()
    End Sub

    Private Sub tlsRedo_Click(sender As System.Object, e As System.EventArgs) Handles tlsRedo.Click
        rtxtMemo.Redo()
        SetAll()
    End Sub

    Private Sub tlsFind_Click(sender As System.Object, e As System.EventArgs) Handles tlsFind.Click
        ' The find form is hidden first, so that the Show call below always opens a hidden form
        ' and passes it this owner and the "메모관리" argument.
        If frmMemoFind.Visible = True Then
            frmMemoFind.Visible = False
        End If
        frmMemoFind.Show(Me, "메모관리")
    End Sub
#End Region

    Private Sub tlsLeftAlign_Click(sender As System.Object, e As System.EventArgs) Handles tlsLeftAlign.Click
        rtxtMemo.SelectionAlignment = HorizontalAlignment.Left
        ' The left-align button is disabled once left alignment is in effect. The center and right
        ' handlers and SetAll enable it again.
        If rtxtMemo.SelectionAlignment = HorizontalAlignment.Left Then
            tlsLeftAlign.Enabled = False
        End If
        SetAll()
    End Sub

    Private Sub tlsCenterAlign_Click(sender As System.Object, e As System.EventArgs) Handles tlsCenterAlign.Click
        rtxtMemo.SelectionAlignment = HorizontalAlignment.Center
        tlsLeftAlign.Enabled = True
        SetAll()
    End Sub

    Private Sub tlsRightAlign_Click(sender As System.Object, e As System.EventArgs) Handles tlsRightAlign.Click
        rtxtMemo.SelectionAlignment = HorizontalAlignment.Right
        tlsLeftAlign.Enabled = True
        SetAll()
    End Sub

    ''' <summary>
    ''' The toggle direction is read once, from the character at ss, and then applied to every
    ''' selected character. Each character keeps its own italic and underline. If that character is
    ''' bold, the whole selection loses bold. With nothing selected the loop doesn't run.
    ''' </summary>
    Private Sub tlsBold_Click(sender As Object, e As EventArgs) Handles tlsBold.Click
        Try
            ' NoChange_Plag stays True throughout the per-character loop, so that
            ' rtxtMemo_SelectionChanged skips SetAll on every step. The Finally block clears the
            ' flag even when an exception ends the loop.
            NoChange_Plag = True
            Dim newFontStyle As FontStyle
            Dim backFont As FontStyle
            Dim newFont As Dictionary(Of Font, Font) = New Dictionary(Of Font, Font)

            Try
                ' we need to iterate through the richTextBox
                Dim ss, sl As Integer
                ' save current selection
                ss = rtxtMemo.SelectionStart
                sl = rtxtMemo.SelectionLength

                rtxtMemo.SelectionStart = ss
                rtxtMemo.SelectionLength = 1
                ' Only the first character decides the direction. For "ab" with 'a' bold italic
                ' and 'b' regular, 'a' is bold, so newFontStyle is Regular. 'a' becomes Italic,
                ' and 'b' stays Regular.
                If rtxtMemo.SelectionFont.Bold Then
                    newFontStyle = FontStyle.Regular
                Else
                    newFontStyle = FontStyle.Bold
                End If


                ' iterate the richTextBox
                For i = 0 To sl - 1
                    rtxtMemo.SelectionStart = ss + i
                    rtxtMemo.SelectionLength = 1

                    Dim font As Font = Me.rtxtMemo.SelectionFont

                    ' backFont holds the two styles this button does not control. Because
                    ' FontStyle.Regular is zero, "backFont Or newFontStyle" either adds bold or
                    ' leaves it out.
                    If font.Italic And font.Underline Then
                        backFont = FontStyle.Italic Or FontStyle.Underline
                    ElseIf font.Italic Then
                        backFont = FontStyle.Italic
                    ElseIf font.Underline Then
                        backFont = FontStyle.Underline
                    Else
                        backFont = FontStyle.Regular
                    End If


                    If font IsNot Nothing Then

                        ' Are we already caching this style?
                        If Not newFont.ContainsKey(font) Then
                            newFont.Add(font, New Font(font, backFont Or newFontStyle))
                        End If

                        ' set font
                        rtxtMemo.SelectionFont = newFont(font)
                    End If
                Next

                ' restore selection
                rtxtMemo.SelectionStart = ss
                rtxtMemo.SelectionLength = sl
                NoChange_Plag = False
            Finally
                NoChange_Plag = False
            End Try
        Catch exN As Exception
            ' Err.Number is included in the message next to the exception text.
            MessageBox.Show(Err.Number & " " & exN.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as bold. The toggle comes from the character at ss, and bold and underline
    ''' are kept per character.
    ''' </summary>
    Private Sub tlsitalic_Click(sender As Object, e As EventArgs) Handles tlsitalic.Click
        Try
            NoChange_Plag = True
            Dim newFontStyle As FontStyle
            Dim backFont As FontStyle
            Dim newFont As Dictionary(Of Font, Font) = New Dictionary(Of Font, Font)

            Try
                ' we need to iterate through the richTextBox
                Dim ss, sl As Integer
                ' save current selection
                ss = rtxtMemo.SelectionStart
                sl = rtxtMemo.SelectionLength

                rtxtMemo.SelectionStart = ss
                rtxtMemo.SelectionLength = 1
                ' The first character decides whether italic is set or cleared across the whole
                ' selection, as in tlsBold_Click.
                If rtxtMemo.SelectionFont.Italic Then
                    newFontStyle = FontStyle.Regular
                Else
                    newFontStyle = FontStyle.Italic
                End If

                ' iterate the richTextBox
                For i = 0 To sl - 1
                    rtxtMemo.SelectionStart = ss + i
                    rtxtMemo.SelectionLength = 1

                    Dim font As Font = Me.rtxtMemo.SelectionFont

                    ' Bold and underline are carried over from each character, so italic is the
                    ' only style that changes.
                    If font.Bold And font.Underline Then
                        backFont = FontStyle.Bold Or FontStyle.Underline
                    ElseIf font.Bold Then
                        backFont = FontStyle.Bold
                    ElseIf font.Underline Then
                        backFont = FontStyle.Underline
                    Else
                        backFont = FontStyle.Regular
                    End If


                    If font IsNot Nothing Then

                        ' Are we already caching this style?
                        If Not newFont.ContainsKey(font) Then
                            newFont.Add(font, New Font(font, backFont Or newFontStyle))
                        End If

                        ' set font
                        rtxtMemo.SelectionFont = newFont(font)
                    End If
                Next

                ' restore selection
                rtxtMemo.SelectionStart = ss
                rtxtMemo.SelectionLength = sl
                NoChange_Plag = False

            Finally
                NoChange_Plag = False
            End Try
        Catch exN As Exception
            MessageBox.Show(exN.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as bold. The toggle comes from the character at ss, and bold and italic are
    ''' kept per character.
    ''' </summary>
    Private Sub tlsUnderbar_Click(sender As Object, e As EventArgs) Handles tlsUnderline.Click
        Try
            NoChange_Plag = True
            Dim newFontStyle As FontStyle
            Dim backFont As FontStyle
            Dim newFont As Dictionary(Of Font, Font) = New Dictionary(Of Font, Font)

            Try
                ' we need to iterate through the richTextBox
                Dim ss, sl As Integer
                ' save current selection
                ss = rtxtMemo.SelectionStart
                sl = rtxtMemo.SelectionLength

                rtxtMemo.SelectionStart = ss
                rtxtMemo.SelectionLength = 1
                ' The first character decides whether underline is set or cleared across the whole
                ' selection.
                If rtxtMemo.SelectionFont.Underline Then
                    newFontStyle = FontStyle.Regular
                Else
                    newFontStyle = FontStyle.Underline
                End If

                ' iterate the richTextBox
                For i = 0 To sl - 1
                    rtxtMemo.SelectionStart = ss + i
                    rtxtMemo.SelectionLength = 1

                    Dim font As Font = Me.rtxtMemo.SelectionFont

                    ' Bold and italic are carried over from each character, so underline is the
                    ' only style that changes.
                    If font.Bold And font.Italic Then
                        backFont = FontStyle.Bold Or FontStyle.Italic
                    ElseIf font.Bold Then
                        backFont = FontStyle.Bold
                    ElseIf font.Italic Then
                        backFont = FontStyle.Italic
                    Else
                        backFont = FontStyle.Regular
                    End If


                    If font IsNot Nothing Then

                        ' Are we already caching this style?
                        If Not newFont.ContainsKey(font) Then
                            newFont.Add(font, New Font(font, backFont Or newFontStyle))
                        End If

                        ' set font
                        rtxtMemo.SelectionFont = newFont(font)
                    End If
                Next

                ' restore selection
                rtxtMemo.SelectionStart = ss
                rtxtMemo.SelectionLength = sl
                NoChange_Plag = False

            Finally
                NoChange_Plag = False
            End Try
        Catch exN As Exception
            MessageBox.Show(exN.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tlsBullets_Click(sender As Object, e As EventArgs) Handles tlsBullets.Click
        ' The bullet state of the selection is toggled. BulletIndent is set to 10 only when
        ' bullets are switched on.
        If rtxtMemo.SelectionBullet = False Then
            rtxtMemo.BulletIndent = 10
            rtxtMemo.SelectionBullet = True
        Else
            rtxtMemo.SelectionBullet = False
        End If
        SetAll()
    End Sub

    Private Sub tlsIncIndent_Click(sender As Object, e As EventArgs) Handles tlsIncIndent.Click
        ' Indents move in steps of 5, and an increase always makes decreasing possible again.
        rtxtMemo.SelectionIndent += 5
        tlsDecIndent.Enabled = True
        SetAll()
    End Sub

    Private Sub tlsDecIndent_Click(sender As Object, e As EventArgs) Handles tlsDecIndent.Click
        rtxtMemo.SelectionIndent -= 5
        ' The decrease button is disabled once the indent drops below 1, which stops further
        ' decreases from the toolbar.
        If rtxtMemo.SelectionIndent < 1 Then
            tlsDecIndent.Enabled = False
        End If
        SetAll()
    End Sub

    Private Sub tlsFontColor_Click(sender As Object, e As EventArgs) Handles tlsFontColor.Click
        ' If the dialog is cancelled, the text color is left unchanged. LblColor mirrors the
        ' chosen color.
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        rtxtMemo.SelectionColor = ColorDialog1.Color
        LblColor.BackColor = ColorDialog1.Color
        SetAll()
    End Sub

    Private Sub rtxtMemo_GotFocus(sender As Object, e As EventArgs) Handles rtxtMemo.GotFocus
        ' KeyPreview is off while the editor has focus, so frmMemo_KeyDown shortcuts do not fire
        ' during typing. rtxtMemo_LostFocus turns it back on.
        Me.KeyPreview = False
    End Sub

    Private Sub rtxtMemo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles rtxtMemo.KeyPress
    End Sub

    Private Sub rtxtMemo_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles rtxtMemo.LinkClicked
        ' The link text is passed as the argument to IExplore.exe, and the started process is kept
        ' in p.
        p = Process.Start("IExplore.exe", e.LinkText)
    End Sub

    Private Sub rtxtMemo_LostFocus(sender As Object, e As EventArgs) Handles rtxtMemo.LostFocus
        Me.KeyPreview = True
    End Sub

    Private Sub rtxtMemo_MouseDown(sender As Object, e As MouseEventArgs) Handles rtxtMemo.MouseDown
    End Sub

    Private Sub rtxtMemo_SelectionChanged(sender As Object, e As EventArgs) Handles rtxtMemo.SelectionChanged
        ' SetAll is skipped while a style loop moves the selection one character at a time.
        If NoChange_Plag = False Then
            SetAll()
        End If
    End Sub
    Private Sub rtxtMemo_TextChanged(sender As Object, e As EventArgs) Handles rtxtMemo.TextChanged
        ' Any text change marks the memo as changed. The flag drives the save prompts at drag
        ' start and on closing.
        BonmunChange = True
    End Sub

    Private Sub SetAll()

        ' SelectionFont is Nothing when the selection mixes fonts. Resume Next lets the lines that
        ' read it fail and be skipped while the rest still updates.
        On Error Resume Next

        ' Exactly one alignment button is checked, matching the alignment of the selection.
        If rtxtMemo.SelectionAlignment = HorizontalAlignment.Left Then
            tlsLeftAlign.Checked = True
            tlsCenterAlign.Checked = False
            tlsRightAlign.Checked = False
        ElseIf rtxtMemo.SelectionAlignment = HorizontalAlignment.Center Then
            tlsLeftAlign.Checked = False
            tlsCenterAlign.Checked = True
            tlsLeftAlign.Enabled = True
            tlsRightAlign.Checked = False
        ElseIf rtxtMemo.SelectionAlignment = HorizontalAlignment.Right Then
            tlsLeftAlign.Checked = False
            tlsCenterAlign.Checked = False
            tlsRightAlign.Checked = True
            tlsLeftAlign.Enabled = True
        End If

        If rtxtMemo.SelectionFont.Bold = True Then
            tlsBold.Checked = True
        Else
            tlsBold.Checked = False
        End If

        If rtxtMemo.SelectionFont.Italic = True Then
            tlsitalic.Checked = True
        Else
            tlsitalic.Checked = False
        End If

        If rtxtMemo.SelectionFont.Underline = True Then
            tlsUnderline.Checked = True
        Else
            tlsUnderline.Checked = False
        End If

        If rtxtMemo.SelectionBullet = True Then
            tlsBullets.Checked = True
        Else
            tlsBullets.Checked = False
        End If

        ' The font name, size and color boxes show the font at the selection.
        tlsFontName.Text = rtxtMemo.SelectionFont.Name
        tlsFontSize.Text = CStr(rtxtMemo.SelectionFont.Size)
        LblColor.BackColor = rtxtMemo.SelectionColor

    End Sub

    Private Sub frmMemo_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' The save prompt names the memo from grid column 2 of the first selected row while the tree
    ''' is hidden, and from the selected tree node otherwise. Any exception during closing is
    ''' reported, and the form still closes.
    ''' </summary>
    Private Sub frmMemo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            Dim ReturnVal As VariantType

            ' The save prompt appears only when there are unsaved edits and lbl보호중 is hidden. With
            ' the tree hidden, the prompt also needs at least one grid row.
            If BonmunChange = True And lbl보호중.Visible = False Then
                If TreeView1.Visible = False Then
                    If GrdTitle.RowCount > 0 Then
                        ReturnVal = MsgBox("메모 : [" & Microsoft.VisualBasic.Trim(GrdTitle.Item(2, GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & "변경된 내용을 저장하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "저장")
                        If ReturnVal = MsgBoxResult.Yes Then
                            SaveMemo()
                        End If
                    End If
                Else
                    ReturnVal = MsgBox("메모 : [" & If(TreeView1.SelectedNode Is Nothing, txtTitle.Text, TreeView1.SelectedNode.Text) & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & "변경된 내용을 저장하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "저장")
                    If ReturnVal = MsgBoxResult.Yes Then
                        SaveMemo()
                    End If
                End If
            End If

            ' Memo_Sp_Load is cleared before the form goes away.
            Memo_Sp_Load = False

            ' Whether the window is maximized is stored under fsched/MemoMax in the ini file, as
            ' "Max" or an empty string.
            If Me.WindowState = FormWindowState.Maximized Then
                WriteIni(IniFileName, "fsched", "MemoMax", "Max")
            Else
                WriteIni(IniFileName, "fsched", "MemoMax", "")
            End If
            ' The recycle grid is reloaded only when FrmRecycle is the active MDI child. The ?.
            ' operator makes the check False when no child is active.
            If FrmMain.ActiveMdiChild?.Name = "FrmRecycle" Then
                FrmRecycle.GrdRecycle조회()
            End If

            ' The form is disposed here, inside the Try, so a failure in the steps above skips
            ' Dispose and shows the error instead.
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Shortcuts are checked in order, and the first match exits. They arrive only while the editor
    ''' lacks focus (see rtxtMemo_GotFocus). Handlers are called with Nothing for sender and e.
    ''' </summary>
    Private Sub frmMemo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+N, Ctrl+M and Ctrl+D act only in tree mode. With the tree hidden they fall through
        ' and match nothing further down.
        If e.Control = True And e.KeyCode = Keys.N Then
            If TreeView1.Visible = True Then
                frmMemoAdd.ShowDialog(Me, "폴더")
                Exit Sub
            End If
        End If
        If e.Control = True And e.KeyCode = Keys.M Then
            If TreeView1.Visible = True Then
                frmMemoAdd.ShowDialog(Me, "메모")
                Exit Sub
            End If
        End If
        If e.Control = True And e.KeyCode = Keys.D Then
            If TreeView1.Visible = True Then
                MemoDel()
                Exit Sub
            End If
        End If
        If e.Control = True And e.KeyCode = Keys.S Then
            SaveMemo()
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.T Then
            rtxtMemo.SelectedText = Date.Now
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.P Then
            tlsPrint_Click(Nothing, Nothing)
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.F Then
            tlsFind_Click(Nothing, Nothing)
            Exit Sub
        End If

        If e.Control = True And e.KeyCode = Keys.W Then
            tls자동줄바꿈안함_Click(Nothing, Nothing)
            Exit Sub
        End If
        ' Ctrl+Alt+R must be tested before Ctrl+R. Otherwise the plain Ctrl+R check would also
        ' catch it and run redo instead of the RTF save.
        If e.Control = True And e.Alt = True And e.KeyCode = Keys.R Then
            tlsRtfSave_Click(Nothing, Nothing)
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.O Then
            tlsOption_Click(Nothing, Nothing)
            Exit Sub
        End If

        If e.Control = True And e.KeyCode = Keys.I Then
            tlsIncIndent_Click(Nothing, Nothing)
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.J Then
            tlsDecIndent_Click(Nothing, Nothing)
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.R Then
            tlsRedo_Click(Nothing, Nothing)
            Exit Sub
        End If
        ' Enter runs the search only while the tree is hidden, and it is consumed either way.
        If e.KeyCode = Keys.Enter Then
            If TreeView1.Visible = False Then
                btnFind_Click(Nothing, Nothing)
            End If
            Exit Sub
        End If

        If e.KeyCode = Keys.F7 Then
            btn검색모드_Click(Nothing, Nothing)
            Exit Sub
        End If
        If e.KeyCode = Keys.F6 Then
            btn일반모드_Click(Nothing, Nothing)
            Exit Sub
        End If
        ' F5 rebuilds the tree through TreeGusung. F7 and F6 switch between the 검색 and 일반 modes.
        If e.KeyCode = Keys.F5 Then
            TreeGusung()
            Exit Sub
        End If

    End Sub

End Class
