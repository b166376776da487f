''' <summary>
''' Password check, opened by ShowDialog(owner, stored password, mode). The right password sets
''' mdl1.blnPass_Plag and closes. The stored password is DesPr-protected, as T_Option.f_비번.
''' Mode "" is the program start, "tray" a check while running.
''' </summary>
Public Class frmLogin

    Private m_str비번 As String = ""

    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByVal str비번 As String, ByVal str방식 As String) As DialogResult
        m_str비번 = Trim(str비번)
        txt비밀번호.Text = ""
        If str방식 = "tray" Then
            Me.Text = "비밀번호 확인"
        Else
            Me.Text = "프리스케줄러 로그인"
        End If
        Return MyBase.ShowDialog(owner)
    End Function

    Private Sub btn확인_Click(sender As Object, e As EventArgs) Handles btn확인.Click
        Dim de As New Protects.DesPr("YOUR_DES_KEY")
        Try
            If de.ProtectSt(txt비밀번호.Text, "YOUR_PROTECT_KEY") = m_str비번 Then
                mdl1.blnPass_Plag = True
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                MsgBox("비밀번호가 맞지 않습니다. 다시 입력해 주세요.", MsgBoxStyle.Exclamation, Me.Text)
                txt비밀번호.SelectAll()
                txt비밀번호.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btn취소_Click(sender As Object, e As EventArgs) Handles btn취소.Click
        mdl1.blnPass_Plag = False
        Me.Close()
    End Sub

End Class
