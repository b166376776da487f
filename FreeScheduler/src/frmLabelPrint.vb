Imports System.Data.OleDb
''' <summary>
''' Address-label print dialog (frmJusoMain's Mnu라벨인쇄). The chosen addresses, the rows selected in
''' the address book or one group (or all), are shown by frmReport with RptLabel1.rdlc, the one
''' layout that takes no title parameters.
''' </summary>
Public Class frmLabelPrint

    Private Sub frmLabelPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim datareader1 As OleDbDataReader

        If Db_Open_Plag = False Then DbOpen()
        Cmb그룹.Items.Clear()
        ' btn출력 treats index 0 as "all groups", so this item must stay first.
        Cmb그룹.Items.Add("그룹전체 출력")
        datareader1 = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
        While datareader1.Read
            Cmb그룹.Items.Add(datareader1.Item("f_이름"))
        End While
        datareader1.Close()
        Cmb그룹.SelectedIndex = 0
    End Sub

    Private Sub rbtn그룹별출력_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn그룹별출력.CheckedChanged
        Cmb그룹.Enabled = rbtn그룹별출력.Checked
    End Sub

    Private Sub btn출력_Click(sender As Object, e As EventArgs) Handles btn출력.Click
        Dim str그룹 As String = ""
        Dim strId As String = ""
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim datareader1 As OleDbDataReader

        Try
            If rbtn선택영역출력.Checked Then
                ' The ids (column 0 of the address grid) of the selected rows, in grid order.
                For Each row As DataGridViewRow In frmJusoMain.GrdJuso.Rows
                    If row.Selected And Val(row.Cells(0).Value) > 0 Then
                        strId = strId & IIf(strId = "", "", ",") & CLng(Val(row.Cells(0).Value))
                    End If
                Next
                If strId = "" Then
                    MsgBox("선택한주소록 항목이 없습니다.")
                    Exit Sub
                End If
                QUERY_STRING = "Select * from T_Juso where f_id in (" & strId & ") and f_삭제여부 = '0' order by f_성명"
            ElseIf Cmb그룹.SelectedIndex = 0 Then
                QUERY_STRING = "Select * from T_Juso where f_삭제여부 = '0' order by f_성명"
            Else
                conn = New OleDbConnection(m_strConn)
                conn.Open()
                cmd = New OleDbCommand("select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = ?", conn)
                cmd.Parameters.AddWithValue("f_이름", Cmb그룹.Text)
                datareader1 = cmd.ExecuteReader()
                If datareader1.Read Then str그룹 = datareader1.Item("f_코드")
                datareader1.Close()
                cmd.Dispose()
                conn.Close()
                QUERY_STRING = "Select * from T_Juso where f_그룹 = '" & Replace(str그룹, "'", "''") & "' and f_삭제여부 = '0' order by f_성명"
            End If
            DATATABLE_NAME = "T_Juso"
            frmReport.Show(Me, QUERY_STRING, "", "", "RptLabel1.rdlc")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub btn닫기_Click(sender As Object, e As EventArgs) Handles btn닫기.Click
        Me.Close()
    End Sub

    Private Sub frmLabelPrint_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' A closed instance is disposed, so each print needs a new frmLabelPrint.
        Me.Dispose()
    End Sub
End Class
