' Wires form events to helpers: the radio button's state change reruns GrdRecycle조회, and resizing
' reruns grd칼럼조정 once iM폼완전실행이후 is True.
Imports System.Data.OleDb
Partial Public Class FrmRecycle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires on unchecking as well as checking, so the query also runs when another
    ''' option is chosen.
    ''' </summary>
    Private Sub rbtn전체조회_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn전체조회.CheckedChanged
        GrdRecycle조회()
    End Sub

    Private Sub GrdRecycle_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdRecycle.CellContentClick

    End Sub

    Private Sub FrmRecycle_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Resizes raised before iM폼완전실행이후 becomes True are skipped.
        If iM폼완전실행이후 = False Then Exit Sub

        grd칼럼조정()
    End Sub


End Class
