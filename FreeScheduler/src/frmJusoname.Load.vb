' Shows the form modally with a mode kept in strGubun; on load, mode "이름" shows Panel1, hides
' Panel2 and calls frm이름색깔로드, and closing disposes the form.
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    Public Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String)
        ' Must be set before the modal call, because the Load handler reads strGubun.
        strGubun = imGubun
        MyBase.ShowDialog(parent)
    End Sub
    Private Sub frmJusoname_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MyBase.Dispose()
    End Sub


    Private Sub frmJusoname_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If strGubun = "이름" Then
                Panel1.Visible = True
                Panel2.Visible = False
                frm이름색깔로드()
            ElseIf strGubun = "위치" Then

            End If
        Catch ex As Exception
            ' Load errors appear in a warning box titled with the form's caption.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    
End Class
