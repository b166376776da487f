' Clicking btn새로고침 reruns Cmb조회그룹_SelectedIndexChanged directly and reuses that handler's work.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form


    Private Sub btn새로고침_Click(sender As Object, e As EventArgs) Handles btn새로고침.Click
        ' Both arguments are Nothing, so the called handler must not read sender or e.
        Cmb조회그룹_SelectedIndexChanged(Nothing, Nothing)
    End Sub

End Class
