' Lets the user narrow or hide the first and last of the month grid's seven columns, and keeps
' that choice in the INI key Month_SatSum_Width. Each menu handler writes its code to the INI file
' and then calls SubSunMonWidth. SubSunMonWidth rereads the key and sets all seven column widths,
' so the INI value is the only state the handlers and the layout share. When the form loses
' activation, it also disables the filter box on FrmMain.
Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    '토,일 칸 크기 조절
    Public Sub SubSunMonWidth()
        ' Suspending layout batches the seven width changes into one relayout at ResumeLayout; the
        ' panel needs at least seven column styles or Item(6) throws.
        MytableLayoutPanel.SuspendLayout()
        ' The key is read again for each test; a missing key yields the default "9", and any value
        ' other than 1, 2 or 3 falls to the equal-width branch.
        If ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "1" Then  '=== 토,일 칸 숨김
            ' Outer columns get 0 and the five inner ones 20 each, so the total stays 100.
            MytableLayoutPanel.ColumnStyles().Item(0).Width = 0
            MytableLayoutPanel.ColumnStyles().Item(1).Width = 20
            MytableLayoutPanel.ColumnStyles().Item(2).Width = 20
            MytableLayoutPanel.ColumnStyles().Item(3).Width = 20
            MytableLayoutPanel.ColumnStyles().Item(4).Width = 20
            MytableLayoutPanel.ColumnStyles().Item(5).Width = 20
            MytableLayoutPanel.ColumnStyles().Item(6).Width = 0
        ElseIf ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "2" Then  '=== 토,일 칸 1/2
            ' Outer columns are half the inner ones: 2 × 8.33329 + 5 × 16.66659 ≈ 99.99.
            MytableLayoutPanel.ColumnStyles().Item(0).Width = 8.33329
            MytableLayoutPanel.ColumnStyles().Item(1).Width = 16.66659
            MytableLayoutPanel.ColumnStyles().Item(2).Width = 16.66659
            MytableLayoutPanel.ColumnStyles().Item(3).Width = 16.66659
            MytableLayoutPanel.ColumnStyles().Item(4).Width = 16.66659
            MytableLayoutPanel.ColumnStyles().Item(5).Width = 16.66659
            MytableLayoutPanel.ColumnStyles().Item(6).Width = 8.33329
        ElseIf ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "3" Then  '=== 토,일 칸 1/3
            ' 2 × 4.7628 + 5 × 18.0948 ≈ 100.0, so the narrowed outer columns keep the same total
            ' width.
            MytableLayoutPanel.ColumnStyles().Item(0).Width = 4.7628
            MytableLayoutPanel.ColumnStyles().Item(1).Width = 18.0948
            MytableLayoutPanel.ColumnStyles().Item(2).Width = 18.0948
            MytableLayoutPanel.ColumnStyles().Item(3).Width = 18.0948
            MytableLayoutPanel.ColumnStyles().Item(4).Width = 18.0948
            MytableLayoutPanel.ColumnStyles().Item(5).Width = 18.0948
            MytableLayoutPanel.ColumnStyles().Item(6).Width = 4.7628
        Else  '== 토,일 칸 동일 14.28449
            ' 7 × 14.28449 ≈ 99.99, giving seven equal columns.
            MytableLayoutPanel.ColumnStyles().Item(0).Width = 14.28449
            MytableLayoutPanel.ColumnStyles().Item(1).Width = 14.28449
            MytableLayoutPanel.ColumnStyles().Item(2).Width = 14.28449
            MytableLayoutPanel.ColumnStyles().Item(3).Width = 14.28449
            MytableLayoutPanel.ColumnStyles().Item(4).Width = 14.28449
            MytableLayoutPanel.ColumnStyles().Item(5).Width = 14.28449
            MytableLayoutPanel.ColumnStyles().Item(6).Width = 14.28449
        End If
        MytableLayoutPanel.ResumeLayout()
    End Sub

    '개체 이벤트>메뉴클릭>토,일 칸 동일
    Private Sub Mnu토일칸_동일_Click(sender As Object, e As EventArgs) Handles Mnu토일칸_동일.Click
        ' Writing "9" lands in the Else branch, the same result as the ReadIni default for a
        ' missing key.
        WriteIni(IniFileName, "fsched", "Month_SatSum_Width", "9")
        Call SubSunMonWidth()
    End Sub

    '개체 이벤트>메뉴클릭>토,일 칸 1/2
    Private Sub Mnu토일칸1_2_Click(sender As Object, e As EventArgs) Handles Mnu토일칸1_2.Click
        WriteIni(IniFileName, "fsched", "Month_SatSum_Width", "2")
        Call SubSunMonWidth()
    End Sub

    '개체 이벤트>메뉴클릭>토,일 칸 1/3
    Private Sub Mnu토일칸1_3_Click(sender As Object, e As EventArgs) Handles Mnu토일칸1_3.Click
        WriteIni(IniFileName, "fsched", "Month_SatSum_Width", "3")
        Call SubSunMonWidth()
    End Sub

    '토일칸 숨김 - 20170216
    Private Sub Mnu토일칸_숨김_Click(sender As Object, e As EventArgs) Handles Mnu토일칸_숨김.Click
        WriteIni(IniFileName, "fsched", "Month_SatSum_Width", "1")
        Call SubSunMonWidth()
    End Sub

    '개체 이벤트>Deactivate
    Private Sub FrmMonthly_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' Disables FrmMain's filter box whenever this form stops being the active form.
        My.Forms.FrmMain.TsTxtFilter.Enabled = False
    End Sub

    Private Sub txtDayMemo_TextChanged(sender As Object, e As EventArgs) Handles txtDayMemo.TextChanged

    End Sub
End Class
