' Loads schedule categories into the combo box and saves option changes; Apply saves, disables
' itself and resets the change flag, while OK saves and closes.
Imports System.Windows.Forms
Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    Public Sub cmb카테고리조회()
        ' Opens the database only if it isn't already open.
        If Db_Open_Plag = False Then DbOpen()
        Dim R As OleDb.OleDbDataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_이름")
        cmb카테고리.Items.Clear()
        Do While R.Read
            ' Categories with a blank name are listed as "없음".
            cmb카테고리.Items.Add(IIf(R("f_이름") = "", "없음", R("f_이름")))
        Loop
        R.Close()
        ' An empty category query makes index 0 invalid, so the first entry is selected only when present.
        If cmb카테고리.Items.Count > 0 Then cmb카테고리.SelectedIndex = 0
        cmb카테고리.Tag = "i0"
    End Sub

    Private Sub btn적용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn적용.Click
        btn적용.Enabled = False
        ChangeSave()
        ' The change flag is cleared only after the save has run.
        Change_Plag = False
    End Sub


    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        ChangeSave()
        Me.Close()
    End Sub

End Class
