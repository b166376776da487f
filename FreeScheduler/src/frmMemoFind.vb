''' <summary>
''' Finds the typed text in a rich text box on another form and selects each match in turn. Show
''' picks the target box from a mode string, btnFind_Click runs a first search and then repeated
''' next searches, and editing the search text resets it to a fresh search. The button caption is
''' the only state carried between clicks.
''' </summary>
Public Class frmMemoFind
    Dim SelRTextBox As RichTextBox
    Dim strGubun As String

    Overloads Sub Show(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String)
        strGubun = imGubun
        If imGubun = "일메모" Then
            SelRTextBox = My.Forms.frmDayMemo.txtMemo
        ElseIf imGubun = "일메모검색모드" Then
            SelRTextBox = My.Forms.frmDayMemo.txtMemoFind
        ElseIf imGubun = "메모관리" Then
            SelRTextBox = My.Forms.frmMemo.rtxtMemo
        End If
        MyBase.Show(parent)
    End Sub

    Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim StartPos As Integer

        Try
            ' The caption picks the mode: a first search starts at position 1, while any other
            ' caption continues past the current selection.
            If btnFind.Text = "찾기(&F)" OrElse btnFind.Text = "찾기" Then
                Dim MatchType As CompareMethod
                If chkMatchCase.Checked Then
                    MatchType = CompareMethod.Binary
                Else
                    MatchType = CompareMethod.Text
                End If
                ' InStr is 1-based and returns 0 when nothing matches; Binary compares
                ' case-sensitively, while Text ignores case.
                StartPos = InStr(1, SelRTextBox.Text, txtFindorReplace.Text, MatchType)
                If StartPos = 0 Then
                    MessageBox.Show("찾을 문장 : " & txtFindorReplace.Text.ToString & " 이 발견되지" & _
                    " 않았습니다.", "찾기", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' Subtracting 1 converts the 1-based InStr result to a 0-based index, so a match
                ' found at 5 is selected from index 4.
                SelRTextBox.Select((StartPos - 1), txtFindorReplace.Text.Length)
                SelRTextBox.ScrollToCaret()
            Else
                ' Adding 2 turns the 0-based SelectionStart into a 1-based position one past the
                ' current match's start, so a selection at index 4 resumes at 6 and the same match
                ' is not found again.
                StartPos = SelRTextBox.SelectionStart + 2
                Dim MatchType As CompareMethod
                If chkMatchCase.Checked Then
                    MatchType = CompareMethod.Binary
                Else
                    MatchType = CompareMethod.Text
                End If
                StartPos = InStr(StartPos, SelRTextBox.Text, txtFindorReplace.Text, MatchType)
                If StartPos = 0 Then
                    MessageBox.Show("찾을 문장 : " & txtFindorReplace.Text.ToString & " 더 이상 발견되지" & _
                    " 않았습니다.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                SelRTextBox.Select((StartPos - 1), txtFindorReplace.Text.Length)
                SelRTextBox.ScrollToCaret()
            End If
            ' This line is reached only after a match, so the next click continues from the new
            ' selection.
            btnFind.Text = "다음찾기(&F)"
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtFindorReplace_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFindorReplace.TextChanged
        ' Resetting the caption makes a changed search term search again from the start.
        btnFind.Enabled = True
        btnFind.Text = "찾기(&F)"
    End Sub

    Private Sub frmMemoFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
