' Opens the options dialog on a chosen tab and lets a completion color be picked, only while its
' radio option is checked.
Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    Overloads Sub ShowDialog(parent As System.Windows.Forms.IWin32Window, imTab As Int16)
        ' Stored before the modal call, which blocks until the form closes.
        shtTabinx = imTab

        Me.ShowDialog(parent)

    End Sub

    Private Sub Lbl완료색_Click(sender As Object, e As EventArgs) Handles Lbl완료색.Click
        ' Cancel keeps the old color.
        If colordialog.ShowDialog = DialogResult.OK Then Lbl완료색.BackColor = colordialog.Color
    End Sub

    Private Sub Rbtn완료줄_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn완료줄.CheckedChanged
        ' The paired handler re-enables the label.
        If Rbtn완료줄.Checked = True Then Lbl완료색.Enabled = False

    End Sub

    Private Sub Rbtn완료색_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn완료색.CheckedChanged
        If Rbtn완료색.Checked = True Then Lbl완료색.Enabled = True
    End Sub

    Private Sub frmOption_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposed on every close, so this instance cannot be shown again.
        Dispose()
    End Sub


End Class
