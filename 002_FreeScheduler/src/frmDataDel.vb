''' <summary>
''' btnClose closes the dialog through its Cancel DialogResult, without a click handler.
''' </summary>
Public Class frmDataDel

    Private Sub btn이전일정삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이전일정삭제.Click

    End Sub

End Class
