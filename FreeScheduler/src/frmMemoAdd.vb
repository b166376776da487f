' Runs one dialog in three modes, chosen through the ShowDialog overload and kept in strGubun: add
' a folder, add a memo, or rename the selected tree node. btnOk_Click writes the change to
' T_MemoChul or T_Memo and then mirrors it into frmMemo's TreeView1, PreNodeKey and title box.
' Tree node names are a one-letter prefix plus the record's f_id: "M" marks a memo, "G" a folder.
' The selected node decides the parent folder, and LoadBonmun then reloads the memo form for the
' node left selected.
Imports System.Data.OleDb
Public Class frmMemoAdd

    ''' <summary>
    ''' Holds "폴더", "메모" or "이름변경". Any other value leaves the default captions, and OK then only
    ''' reloads and closes.
    ''' </summary>
    Dim strGubun As String
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This overload must be used instead of the base ShowDialog, or strGubun stays unset. Rename
    ''' mode reads frmMemo.TreeView1.SelectedNode, so a node must be selected first.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal imGubun As String)
        strGubun = imGubun
        If strGubun = "폴더" Then
            Me.Text = "폴더 추가"
            lblMemo.Text = "폴더 이름"
        ElseIf strGubun = "메모" Then
            Me.Text = "메모 추가"
            lblMemo.Text = "메모 이름"
            chk루트.Visible = False
            Me.Height = 120
        ElseIf strGubun = "이름변경" Then
            If Microsoft.VisualBasic.Left(frmMemo.TreeView1.SelectedNode.Name, 1) = "M" Then
                Me.Text = "메모 이름변경"
                lblMemo.Text = "메모 이름"
            Else
                Me.Text = "폴더 이름변경"
                lblMemo.Text = "폴더 이름"
            End If
            txtMemo.Text = frmMemo.TreeView1.SelectedNode.Text
            txtMemo.SelectAll()
            chk루트.Visible = False
            btn날짜.Visible = False
            btnOk.Text = "이름변경(&O)"
            Me.Height = 120
        End If

        Me.ShowDialog(parent)
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        Dim strTitle, strMCode, strID, strPMCode, strPID, strRoot, strMID As String
        strTitle = ""
        strMCode = ""
        strID = ""
        strPMCode = ""
        strPID = ""
        strRoot = ""
        strMID = ""
        Try
            If strGubun = "이름변경" Then
                strTitle = Trim(txtMemo.Text)
                If strTitle = "" Then MsgBox("변경 할 이름을 입력해 주세요") : txtMemo.Focus() : Exit Sub

                If Db_Open_Plag = False Then DbOpen()

                ' Drops the one-letter prefix, e.g. "M15" becomes "15".
                strMID = Microsoft.VisualBasic.Right(frmMemo.TreeView1.SelectedNode.Name, Len(frmMemo.TreeView1.SelectedNode.Name) - 1)
                Dim mstrSQL, stRample As String
                If Microsoft.VisualBasic.Left(frmMemo.TreeView1.SelectedNode.Name, 1) = "M" Then
                    ' Str() puts a leading space before a non-negative number ("15" gives " 15"),
                    ' so the id is compared in the same form as str(f_id) in the SQL. Doubling the
                    ' quotes keeps titles with apostrophes valid inside the literal.
                    mstrSQL = "Update T_Memo set f_제목 = '" & Replace(txtMemo.Text.Trim(), "'", "''") & "' where str(f_id) = '" & Str(strMID) & "'"
                    db.ExecuteNonQuery(mstrSQL)
                    frmMemo.TreeView1.SelectedNode.Text = txtMemo.Text.Trim()
                    frmMemo.txtTitle.Text = txtMemo.Text.Trim()
                Else
                    Dim Reader As OleDbDataReader = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where str(f_id) = '" & Str(strMID) & "'")

                    If Reader.Read Then
                        ' The folder titled 휴지통복원메모 is silently left as it is, and no other folder
                        ' may take that name.
                        If Trim(Reader.Item("f_메모철제목")) = "휴지통복원메모" Then

                        Else
                            If txtMemo.Text.Trim() = "휴지통복원메모" Then
                                ' The reader is closed here because Exit Sub skips the Close
                                ' below.
                                Reader.Close() : MsgBox("휴지통복원메모 이름으로 변경할 수 없습니다.") : Exit Sub
                            End If

                            mstrSQL = "Update T_MemoChul set f_메모철제목 = '" & Replace(txtMemo.Text.Trim(), "'", "''") & "' where str(f_id) = '" & Str(strMID) & "'"
                            db.ExecuteNonQuery(mstrSQL)
                            frmMemo.TreeView1.SelectedNode.Text = txtMemo.Text.Trim()
                            frmMemo.txtTitle.Text = txtMemo.Text.Trim()
                        End If
                    End If
                    Reader.Close()

                End If

            ElseIf strGubun = "폴더" Then
                strTitle = Trim(txtMemo.Text)
                If strTitle = "" Then MsgBox("폴더 이름을 입력해 주세요") : txtMemo.Focus() : Exit Sub
                If strTitle.Trim() = "휴지통복원메모" Then MsgBox("휴지통복원메모 이름은 사용할 수 없습니다.") : Exit Sub

                If Db_Open_Plag = False Then DbOpen()
                Dim Reader As OleDbDataReader
                Reader = db.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")
                If Reader.Read() Then
                    ' Takes the next code from the counter, e.g. a stored 41 gives strID "42" and
                    ' code "M42". Trim removes the space Str adds.
                    strID = Trim(Str(Val(Reader.Item("f_메모코드증가번호")) + 1))
                    strMCode = "M" & strID
                End If
                Reader.Close()
                Dim mstrSQL, stRample As String
                ' The folder is inserted with parent '0'. The real parent code is filled in below
                ' once it has been looked up.
                mstrSQL = "insert into T_MemoChul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용,f_삭제여부)" & _
                "values ('" & strMCode & "','" & Replace(strTitle, "'", "''") & "','" & "0" & "','" & _
                "','" & "0" & "')"
                db.ExecuteNonQuery(mstrSQL)
                mstrSQL = "Update T_JusoOption set f_메모코드증가번호 = '" & strID & "'"
                db.ExecuteNonQuery(mstrSQL)
                ' The f_id is assigned by the database, so it is read back through the new code to
                ' build the tree key "G" + f_id.
                Reader = db.ExecuteReader("Select f_id from T_MemoChul where f_메모철코드 = '" & strMCode & "'")

                If Reader.Read Then
                    strPMCode = "G" & Reader.Item("f_id")
                    strMID = Reader.Item("f_id")
                    frmMemo.TreeView1.SelectedImageIndex = 1
                    ' A root folder leaves strPID empty, which skips the parent update.
                    If chk루트.Checked = True Then
                        strPID = ""
                        frmMemo.TreeView1.Nodes.Add(strPMCode, strTitle, 0)
                    Else
                        ' With a memo selected, its parent folder becomes the container.
                        If Microsoft.VisualBasic.Left(frmMemo.TreeView1.SelectedNode.Name, 1) = "M" Then
                            frmMemo.TreeView1.SelectedNode = frmMemo.TreeView1.SelectedNode.Parent
                        End If
                        stRample = frmMemo.TreeView1.SelectedNode.Name
                        strPID = Microsoft.VisualBasic.Right(stRample, Len(stRample) - 1)
                        frmMemo.TreeView1.Nodes.Find(stRample, True)(0).Nodes.Add(strPMCode, strTitle, 0)
                    End If
                    frmMemo.PreNodeKey = strPMCode
                End If
                Reader.Close()
                ' Folders store their parent by folder code, not by id, so the parent's f_메모철코드 is
                ' fetched first.
                If strPID <> "" Then
                    Reader = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(strPID) & "'")
                    If Reader.Read Then
                        mstrSQL = "Update T_MemoChul set f_상위메모철 = " & "'" & Reader.Item("f_메모철코드") & "' where str(f_id) = '" & Str(strMID) & "'"
                        db.ExecuteNonQuery(mstrSQL)
                    End If
                    Reader.Close()
                End If
                ' Find searches every level, and the first match becomes the selection that
                ' LoadBonmun reads.
                frmMemo.TreeView1.SelectedNode = frmMemo.TreeView1.Nodes.Find(strPMCode, True)(0)

            ElseIf strGubun = "메모" Then
                strTitle = Trim(txtMemo.Text)
                If strTitle = "" Then MsgBox("메모 이름을 입력해 주세요") : txtMemo.Focus() : Exit Sub
                If Db_Open_Plag = False Then DbOpen()

                ' Builds a yyyyMMddHHmmss stamp, e.g. 14:05:09 adds "140509" after the eight date
                ' digits. It is used for both the created and modified fields.
                strRoot = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & _
                    Format(Now.TimeOfDay.Hours, "00") & Format(Now.TimeOfDay.Minutes, "00") & Format(Now.TimeOfDay.Seconds, "00")

                Dim mstrSQL, stRample As String
                ' The memo starts with an empty body and folder code; the folder code is set
                ' below.
                mstrSQL = "insert into T_Memo (f_제목,f_본문,f_본문텍스트,f_메모철코드,f_입력일,f_수정일,f_비밀글,f_삭제여부)" & _
                "values ('" & Replace(strTitle, "'", "''") & "','" & "','" & "','" & "','" & _
                strRoot & "','" & strRoot & "','0','0')"
                db.ExecuteNonQuery(mstrSQL)
                ' The highest f_id is taken as the id of the row just inserted.
                stRample = "select max(f_id) from T_Memo"

                strMID = CInt(db.ExecuteScalar(stRample))
                strMCode = "M" & strMID
                If Microsoft.VisualBasic.Left(frmMemo.TreeView1.SelectedNode.Name, 1) = "M" Then
                    frmMemo.TreeView1.SelectedNode = frmMemo.TreeView1.SelectedNode.Parent
                End If
                stRample = frmMemo.TreeView1.SelectedNode.Name
                strPID = Microsoft.VisualBasic.Right(stRample, Len(stRample) - 1)
                ' Image index 2 is used for memo nodes, and 0 for the folder nodes added above.
                frmMemo.TreeView1.Nodes.Find(stRample, True)(0).Nodes.Add(strMCode, strTitle, 2)

                frmMemo.PreNodeKey = strMCode
                Dim Reader As OleDbDataReader
                If strPID <> "" Then
                    Reader = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(strPID) & "'")
                    If Reader.Read Then
                        mstrSQL = "Update T_Memo set f_메모철코드 = " & "'" & Reader.Item("f_메모철코드") & "' where str(f_id) = '" & Str(strMID) & "'"
                        db.ExecuteNonQuery(mstrSQL)
                    End If
                    Reader.Close()
                End If
                frmMemo.TreeView1.SelectedNode = frmMemo.TreeView1.Nodes.Find(strMCode, True)(0)


            End If
            ' Runs for every mode. An exception instead shows its message under the dialog's
            ' caption and leaves the dialog open.
            frmMemo.LoadBonmun()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub frmMemoAdd_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed whenever it closes, so it cannot be shown again afterwards.
        Me.Dispose()
    End Sub

    Private Sub btn날짜_Click(sender As Object, e As EventArgs) Handles btn날짜.Click
        ' Replaces the selection with today's date, converted to text by the implicit
        ' Date-to-String conversion.
        txtMemo.SelectedText = Now.Date
        txtMemo.Focus()
    End Sub

    Private Sub frmMemoAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
