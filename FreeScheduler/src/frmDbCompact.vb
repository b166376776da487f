''' <summary>
''' Shows the database path on load, then on OK runs CompactRepair and reports its result in a
''' message box.
''' </summary>
Public Class frmDbCompact
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If CompactRepair() = True Then
            MsgBox("압축 성공!", vbOKOnly, "압축 및 오류복구")
        Else
            MsgBox("압축 실패!", vbOKOnly, "")
        End If
    End Sub

    Private Sub frmDbCompact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl대상.Text = DbFile_Path
    End Sub
End Class
