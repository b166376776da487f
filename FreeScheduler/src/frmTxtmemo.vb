''' <summary>
''' A notepad-style dialog that opens, edits, saves, searches and prints plain text held in
''' TextBox1. Three flags work together: ne marks unsaved edits and is set by TextChanged, fl
''' swallows the TextChanged raised when the code itself replaces the text, and exit_plag tells
''' FormClosing that the save prompt was already answered. The new, open, exit and close paths all
''' offer to save through the Ctrl+S handler, which falls back to Save As when no file name exists,
''' and they stop if ne is still True afterwards. The ShowDialog overload stores a caller tag that
''' the link-exit menu later uses to send the saved path back to the calling form.
''' </summary>
Public Class frmTxtmemo
    Public Shared ft As RichTextBox
    Dim mem As String
    Dim fn As String
    Dim tt As String
    Dim fl, ne, kk As Boolean
    Dim exit_plag As Boolean
    Dim TxtMemo_Plag As String
    Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal imGubun As String)
        ' The tag is stored before the modal loop starts because it is read only later, when a
        ' link-exit menu item runs.
        TxtMemo_Plag = imGubun
        Call MyBase.ShowDialog(parent)

    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        If pd1.ShowDialog = DialogResult.OK Then
            ' Printing raises pd2_PrintPage below, which draws the text.
            pd2.Print()
        End If
    End Sub

    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        ' 단축키 CTRL+L
        If fd.ShowDialog() <> DialogResult.OK Then Exit Sub
        Me.TextBox1.Font = fd.Font
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        ' 단축키 없음
        If ne Then
            If MsgBox("변경 내용이 있습니다." & vbCrLf & "저장하시겠습니까?", MsgBoxStyle.YesNo, "저장확인") = vbYes Then
                kk = True
                MenuItem7_Click(1, e)
                If ne Then Exit Sub
                exit_plag = True
            Else
                exit_plag = True
            End If
        End If
        Me.Close()
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        ' 단축키 CTRL+X
        Me.TextBox1.Cut()
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        ' 단축키 CTRL+A
        Me.TextBox1.SelectAll()
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        ' 단축키 CTRL+C
        Me.TextBox1.Copy()
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        ' 단축키 CTRL+V
        Me.TextBox1.Paste()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' 단축키 CTRL+S
        If fn = "" Then
            MenuItem8_Click(1, e)
            ' A cancelled Save As leaves fn empty and the note still changed.
            If fn <> "" Then ne = False
            Exit Sub
        End If
        ' ne is cleared before the write. With a known name, the whole text overwrites the file in
        ' the system's default ANSI encoding.
        ne = False
        Dim strw1 As New System.IO.StreamWriter(fn, False, System.Text.Encoding.Default)
        Call strw1.Write(TextBox1.Text)
        strw1.Flush()
        strw1.Close()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ' 단축키 CTRL+O
        Dim encode As System.Text.Encoding = System.Text.Encoding.GetEncoding(949)
        of1.Filter = "모든파일(*.*) |*.*|텍스트파일(*.txt)|*.txt"
        of1.FilterIndex = 2
        If ne Then
            If MsgBox("변경 내용이 있습니다." & vbCrLf & "저장하시겠습니까?", MsgBoxStyle.YesNo, "저장확인") = vbYes Then
                MenuItem7_Click(1, e)
                If ne Then Exit Sub
            End If
        End If
        If of1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If of1.FileName = "" Then Exit Sub

        ' fl makes the TextChanged raised by loading the text skip setting ne, so a freshly opened
        ' file counts as unchanged.
        fl = True
        ne = False
        Dim strr1 As New System.IO.StreamReader(of1.FileName, encode)
        fn = of1.FileName
        TextBox1.Text = strr1.ReadToEnd()
        fl = False
        strr1.Close()
        strr1 = Nothing
        ' The title goes on whichever form is active, which is this dialog while its own menu is
        ' in use.
        System.Windows.Forms.Form.ActiveForm.Text = Me.fn

    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' 단축키 없음
        ps.ShowDialog()
    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        ' 단축키 CTRL+W
        If Me.MenuItem28.Checked Then
            Me.TextBox1.WordWrap = False
            Me.MenuItem28.Checked = False
            Exit Sub
        End If
        Me.TextBox1.WordWrap = True
        Me.MenuItem28.Checked = True

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' fl only suppresses one change event: the handler resets it, so the next user edit sets
        ' ne again.
        If fl Then
            fl = False
        Else
            ne = True
        End If
    End Sub

    Private Sub frmTxtmemo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' exit_plag skips the prompt after a menu exit has already handled it. If the save leaves
        ' ne True, setting e.Cancel keeps the window open.
        If ne And Not exit_plag Then
            If MsgBox("변경 내용이 있습니다." & vbCrLf & "저장하시겠습니까?", MsgBoxStyle.YesNo, "저장확인") = vbYes Then
                kk = True
                MenuItem7_Click(1, e)
                If ne Then e.Cancel = True : Exit Sub
            End If
        End If
        Dispose()
    End Sub

    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click
        ' Now is converted to text in the current culture's date and time format and replaces the
        ' selection, or is inserted at the caret.
        TextBox1.SelectedText = Now
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        TextBox1.Undo()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        TextBox1.SelectedText = ""
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click

        Dim st As Integer
        tt = InputBox("찾을 단어를 입력하세요.", "Search Word")
        ' Cancelling the input box gives an empty word, so the message below appears only for a
        ' real word.
        st = Len(tt)
        If InStr(TextBox1.Text, tt) = 0 Then
            If tt <> "" Then
                MsgBox("입력하신 단어가 하나도 없습니다.", MsgBoxStyle.Information, "")
            End If
            Exit Sub
        End If
        ' InStr is 1-based and SelectionStart is 0-based. In "abc hello", searching "hello" gives
        ' 5, so the selection starts at 4 and runs for 5 characters.
        TextBox1.SelectionStart = (InStr(TextBox1.Text, tt) - 1)
        TextBox1.SelectionLength = st
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click

        ' 단축키 없음
        sf1.Filter = "모든파일(*.*) |*.*|텍스트파일(*.txt)|*.txt"
        ' Save As proposes "noname" with the .txt filter preselected. The chosen name becomes fn
        ' and the title, so later Ctrl+S saves go to this file without a dialog.
        sf1.FileName = "noname"
        sf1.FilterIndex = 2
        If sf1.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim strw1 As New System.IO.StreamWriter(sf1.FileName, False, System.Text.Encoding.Default)
        Me.Text = sf1.FileName
        Me.fn = sf1.FileName
        Call strw1.Write(TextBox1.Text)
        strw1.Flush()
        strw1.Close()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If ne Then
            If MsgBox("변경 내용이 있습니다." & vbCrLf & "저장하시겠습니까?", MsgBoxStyle.YesNo, "저장확인") = vbYes Then
                MenuItem7_Click(1, e)
                If ne Then Exit Sub
            End If
        End If
        ' New turns word wrap back on, forgets the file name and clears the text. fl keeps the
        ' Clear from marking the note as changed.
        MenuItem28.Checked = True
        ne = False
        fn = ""
        fl = True
        System.Windows.Forms.Form.ActiveForm.Text = "제목없음"
        TextBox1.Clear()
        fl = False
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        Dim st As Integer
        Dim strr As Integer
        ' With no earlier word, Find Next behaves as Find.
        If tt = "" Then
            Call MenuItem21_Click(e, e)
            Exit Sub
        End If
        st = Len(tt)
        ' The search starts just past the current match: SelectionStart + 1 converts to 1-based,
        ' and Len(tt) skips the match. With a match at 4 and a 5-letter word, the search resumes
        ' at position 10. This search ignores case.
        strr = InStr(TextBox1.SelectionStart + 1 + Len(tt), TextBox1.Text, tt, CompareMethod.Text)

        If strr = 0 Then
            ' With nothing after the current match, the search wraps to the start of the text. If
            ' the word is absent, the selection is left unchanged.
            strr = InStr(1, TextBox1.Text, tt, CompareMethod.Text)
            If strr = 0 Then Exit Sub
            TextBox1.SelectionStart = (strr - 1)
            TextBox1.SelectionLength = st
            Exit Sub
        Else
            TextBox1.SelectionStart = InStr(TextBox1.SelectionStart + 1 + Len(tt), TextBox1.Text, tt, CompareMethod.Text) - 1
            TextBox1.SelectionLength = st
        End If
    End Sub

    Private Sub pd2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pd2.PrintPage
        ' The whole text is drawn in one DrawString call from the top-left margin corner.
        ' HasMorePages is never set, so only one page is printed.
        Dim x = (e.MarginBounds.Left / 1.0F)
        Dim y = (e.MarginBounds.Top / 1.0F)
        Dim drawFont As Font = Me.TextBox1.Font
        e.Graphics.DrawString(Me.TextBox1.Text, drawFont, Brushes.Black, x, y)
    End Sub

    Private Sub frmTxtmemo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ft exposes this form's text box through a shared field.
        ft = TextBox1
        MenuItem28.Checked = True
        ne = False
        fn = ""
        fl = False
        kk = False
        exit_plag = False
        TextBox1.Text = ""
        Me.Text = "제목없음"
    End Sub

    ''' <summary>
    ''' Both link menu items first give the same save prompt as plain exit. If the note has a file
    ''' name, it is written into the link box that matches the tag from ShowDialog. An unsaved note
    ''' or an unknown tag writes nothing.
    ''' </summary>
    Private Sub MenuExit_Click(sender As Object, e As EventArgs) Handles mnu종료후링크1.Click, mnu종료후링크2.Click
        If ne Then
            If MsgBox("변경 내용이 있습니다." & vbCrLf & "저장하시겠습니까?", MsgBoxStyle.YesNo, "저장확인") = vbYes Then
                kk = True
                MenuItem7_Click(1, e)
                If ne Then Exit Sub
                exit_plag = True
            Else
                exit_plag = True
            End If
        End If
        If fn = "" Then
        Else
            If (TxtMemo_Plag = "일정1") Then
                frmLink.txtLink1.Text = fn
            ElseIf (TxtMemo_Plag = "일정2") Then
                frmLink.txtLink2.Text = fn
            ElseIf (TxtMemo_Plag = "일정3") Then
                frmLink.txtLink3.Text = fn
            ElseIf (TxtMemo_Plag = "일정4") Then
                frmLink.txtLink4.Text = fn
            ElseIf (TxtMemo_Plag = "일정5") Then
                frmLink.txtLink5.Text = fn
            ElseIf (TxtMemo_Plag = "일정추가메인") Then
                frmTaskadd.txt링크1.Text = fn
            ElseIf (TxtMemo_Plag = "추진메인") Then
                frmTodoadd.txt링크1.Text = fn
            End If
        End If
        Me.Close()
    End Sub
End Class
