' Handles a group of menu and control events for the memo form: copying the selected rich text to
' the clipboard with its formatting, switching the tree between search and normal mode by calling
' the existing button handlers, and reloading the body or rebuilding the tree. The protection
' checkbox keeps the database flag f_메모인증여부 in T_JusoOption in step with its own state. Clearing
' it demands the stored password through frmLogin whenever one has been set.
Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

#Region "variables for mnu..."
#End Region

#Region "리치텍스트 박스 관련..."

    Private Sub ClipRtf쓰기()
        Try
            My.Computer.Clipboard.SetText(rtxtMemo.SelectedRtf, TextDataFormat.Rtf)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub 복사서식포함ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 복사서식포함ToolStripMenuItem.Click
        ClipRtf쓰기()

    End Sub
#End Region

#Region "트리뷰 관련..."

    Private Sub Mnu검색모드_Click(sender As Object, e As EventArgs) Handles Mnu검색모드.Click
        btn검색모드_Click(Nothing, Nothing)
    End Sub

    Private Sub Mnu일반모드_Click(sender As Object, e As EventArgs) Handles Mnu일반모드.Click
        btn일반모드_Click(Nothing, Nothing)
    End Sub

    Private Sub tlsFontSize_Click(sender As Object, e As EventArgs) Handles tlsFontSize.Click
    End Sub

    Private Sub chk암호인증_Click(sender As Object, e As EventArgs) Handles chk암호인증.Click
        Dim str As String
        If chk암호인증.Checked = True Then
            If Trim(str비번) = "" Then
                MsgBox("비밀번호가 설정되지 않았습니다. 메인화면의 옵션창에서 비번을 먼저 설정하세요.")
            End If
            ' Turning protection on needs no password check: the message is only advisory, and the
            ' flag is saved as '1' either way.
            str = "Update T_JusoOption set f_메모인증여부 = '" & "1" & "'"
            db.ExecuteNonQuery(str)
        Else
            If Trim(str비번) = "" Then
                str = "Update T_JusoOption set f_메모인증여부 = '" & "0" & "'"
                db.ExecuteNonQuery(str)
            Else
                ' The flag is reset before the dialog, so a True left over from an earlier login
                ' cannot clear protection; only a True seen after the dialog returns writes '0'.
                ' Otherwise the box is re-checked.
                blnPass_Plag = False
                frmLogin.ShowDialog(Me, str비번, "tray")
                If blnPass_Plag = True Then
                    str = "Update T_JusoOption set f_메모인증여부 = '" & "0" & "'"
                    db.ExecuteNonQuery(str)
                Else
                    chk암호인증.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub lbl보호중_Click(sender As Object, e As EventArgs) Handles lbl보호중.Click
        LoadBonmun()
    End Sub

    Private Sub tlsRefresh_Click(sender As Object, e As EventArgs) Handles tlsRefresh.Click
        TreeGusung()
    End Sub

#End Region


End Class
