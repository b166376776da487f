''' <summary>
''' Lets the user choose a drive setting, kept in an INI file, and an odd-row background colour with
''' an on/off flag, kept in table T_JusoOption. Load fills the drive list, restores the INI value
''' and copies the table's first row into the colour label and checkbox. OptSave writes both back,
''' disables the apply button and asks frmJusoMain to refresh. OK saves and closes, apply saves and
''' stays open, and changing the drive selection re-enables apply.
''' </summary>
Public Class frmJusoOption
    Private Sub frmJusoOption_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With CmbDriver
            .Items.Add("프리스케줄러가 실행되는 드라이브")
            .Items.Add("A:\")
            .Items.Add("B:\")
            .Items.Add("C:\")
            .Items.Add("D:\")
            .Items.Add("E:\")
            .Items.Add("F:\")
            .Items.Add("G:\")
            .Items.Add("H:\")
            .Items.Add("I:\")
            .Items.Add("J:\")
            .Items.Add("K:\")
            .Items.Add("L:\")
            .Items.Add("M:\")
            .Items.Add("N:\")
            .Items.Add("O:\")
            .Items.Add("P:\")
            .Items.Add("Q:\")
            .Items.Add("R:\")
            .Items.Add("S:\")
            .Items.Add("T:\")
            .Items.Add("U:\")
            .Items.Add("V:\")
            .Items.Add("W:\")
            .Items.Add("X:\")
            .Items.Add("Y:\")
            .Items.Add("Z:\")
        End With

        ' The stored marker "fsd" selects the first list item; any other value becomes the combo
        ' text after null characters are stripped.
        If ReadIni(IniFileName, "fsched", "strPhotoDrive", "") = "fsd" Then
            CmbDriver.SelectedIndex = 0
        Else
            CmbDriver.Text = ReadIni(IniFileName, "fsched", "strPhotoDrive", "").Replace(vbNullChar, "")
        End If

        ' The database is opened only when Db_Open_Plag reports it closed.
        If Db_Open_Plag Then
        Else
            DbOpen()
        End If

        Dim rd_jusooptioon As OleDb.OleDbDataReader = db.ExecuteReader("Select * from T_JusoOption")

        ' Only the first row is read; with no rows the controls keep their designer defaults.
        If rd_jusooptioon.Read Then
            ' The colour is stored as a signed ARGB integer, so alpha is restored too.
            Me.lbl주소록배경색홀수줄.BackColor = Color.FromArgb(CInt(rd_jusooptioon("f_주소록홀수줄배경색")))
            Me.chk주소록배경색홀수줄.Checked = IIf(Trim(rd_jusooptioon("f_주소록홀수줄배경색여부")) = "1", True, False)
        End If

        rd_jusooptioon.Close()


    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        OptSave()
        Me.Close()
    End Sub

    Private Sub OptSave()
        If Db_Open_Plag Then
        Else
            DbOpen()
        End If

        ' Index 0 is saved as "fsd" rather than its item text, matching the check on load.
        If CmbDriver.SelectedIndex = 0 Then
            WriteIni(IniFileName, "fsched", "strPhotoDrive", "fsd")
        Else
            WriteIni(IniFileName, "fsched", "strPhotoDrive", CmbDriver.Text)
        End If

        ' Str puts a leading space before non-negative numbers, hence Trim; an opaque colour such
        ' as &HFFE7FFE6 is stored as "-1572890".
        Dim Sql As String = "Update T_JusoOption set " _
                            & "f_주소록홀수줄배경색 = '" & Trim(Str(Me.lbl주소록배경색홀수줄.BackColor.ToArgb)) & "'," _
                            & "f_주소록홀수줄배경색여부 = '" & IIf(Me.chk주소록배경색홀수줄.Checked = True, "1", "0") & "'"
        db.ExecuteNonQuery(Sql)
        btn적용.Enabled = False
        frmJusoMain.SUB그룹변경조회()

    End Sub

    Private Sub btn적용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn적용.Click
        OptSave()
    End Sub

    Private Sub CmbDriver_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDriver.SelectedIndexChanged
        btn적용.Enabled = True
    End Sub

    Private Sub chk주소록배경색홀수줄_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk주소록배경색홀수줄.CheckedChanged
        If chk주소록배경색홀수줄.Checked = True Then
            lbl주소록배경색홀수줄.Enabled = True
        Else
            lbl주소록배경색홀수줄.Enabled = False
        End If
    End Sub

    Private Sub lbl주소록배경색홀수줄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl주소록배경색홀수줄.Click
        If colordialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            lbl주소록배경색홀수줄.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub TabPage1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub btn초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn초기화.Click
        ' This only recolours the label; nothing is stored until OK or apply runs OptSave.
        lbl주소록배경색홀수줄.BackColor = Color.FromArgb(&HFFE7FFE6)
    End Sub
End Class
