' Lets the user pick two scheduler data files with one shared open-file dialog, showing the chosen
' paths in two text boxes, and on closing deletes two .mdb files from the application folder. Both
' browse buttons reset and reconfigure the same OFDial, so neither depends on settings left by the
' other.
Partial Public Class frmFileTran

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmFileTran_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        '폼 해제시 에러가 나지 않도록 함.

        Try
            ' File.Delete raises no error for a missing file; any other failure is swallowed so
            ' the form still closes.
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "\zfs30909.mdb")
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "\zfs90909.mdb")
        Catch ex As Exception
        End Try

        MyBase.Dispose()
    End Sub

    Private Sub frmFileTran_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        With OFDial
            ' Reset clears whatever the other button configured on the shared dialog.
            .Reset()
            .InitialDirectory = txtFileName.Text
            .AddExtension = False
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            ' The pattern matches only the exact name schedule.mdb, so no other file can be
            ' chosen.
            .Filter = "스케줄러자료파일1(schedule.mdb)|schedule.mdb"

            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .Title = "복구할 파일을 선택하세요."
            .ValidateNames = True
            ' The path changes only on OK; cancelling keeps the previous text.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtFileName.Text = .FileName
            End If
        End With
    End Sub

    Private Sub btnFind2_Click(sender As Object, e As EventArgs) Handles btnFind2.Click
        With OFDial
            .Reset()
            .InitialDirectory = txtFileName2.Text
            .AddExtension = False
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            ' Here the pattern restricts selection to files named exactly schedmem.mdb.
            .Filter = "스케줄러자료파일2(schedmem.mdb)|schedmem.mdb"

            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .Title = "복구할 파일을 선택하세요."
            .ValidateNames = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtFileName2.Text = .FileName
            End If
        End With
    End Sub

End Class
