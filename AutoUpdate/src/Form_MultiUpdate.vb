Imports System.Net
Imports System.ComponentModel
Imports System.IO

Public Class Form_MultiUpdate
    Inherits SkinSingleForm

    ''' <summary>
    ''' Flipped rather than set by DownLoad, so a call while it is True cancels the active transfer
    ''' and clears it instead of starting a new one; the completion handler resets it to False.
    ''' </summary>
    Private isBusy As Boolean
    ''' <summary>
    ''' Index into strFileList of the file being transferred; the completion handler advances it to
    ''' chain the downloads one after another.
    ''' </summary>
    Private intFileNo As Integer

    Private strFileList() As String
    ''' <summary>
    ''' Sum of the Length values of files already finished, so overall progress is this plus the
    ''' bytes of the current file.
    ''' </summary>
    Private lngTotalFileSize As Long

    Dim MyCheck As New CheckBox

    ''' <summary>
    ''' The checkbox starts checked, so closing the form opens the change-notes page in the browser
    ''' unless the user unticks it.
    ''' </summary>
    Private Sub Form_MultiUpdate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If MyCheck.Checked = True Then
            Dim url As String = "http://www.updates.example/ver/fsverpage.php"
            Process.Start("explorer.exe", url)
        End If
    End Sub

    Private Sub Form_Update1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "프리스케줄러 자동업데이트"
        ParentCaption = Me.Text
        PictureBoxMinVisible = False
        PictureBoxMaxVisible = False
        PictureBoxMdiVisible = False
        Me.Size = New Size(400, 400)
        proSingle.Maximum = 100
        proSingle.Value = 0
        proTotal.Maximum = 0
        proTotal.Value = 0
        lblFileSize.Text = "0%"
        lblTotalSzie.Text = "0%"

        Dim flKey As String
        Dim inti As Integer = 0
        For Each flKey In Starter.UpdateFileList.Keys
            inti += 1
            lsvFileList.Items.Add(flKey, inti.ToString, "")
            ' Shows the name without its last extension: for "Tool.ex_" InStrRev returns 4
            ' (1-based), so Substring(0, 3) gives "Tool".
            lsvFileList.Items(flKey).SubItems.Add(Starter.UpdateFileList.Item(flKey).Name.ToString.Substring(0, InStrRev(Starter.UpdateFileList.Item(flKey).Name.ToString, ".") - 1))
            lsvFileList.Items(flKey).SubItems.Add(Starter.UpdateFileList.Item(flKey).Length)
            lsvFileList.Items(flKey).SubItems.Add("전송대기")
            ' The overall bar counts bytes, not files: for files of 100 and 300 bytes its Maximum
            ' becomes 400.
            proTotal.Maximum += Starter.UpdateFileList.Item(flKey).Length
        Next

        MyCheck.Top = 78
        MyCheck.Left = 245
        MyCheck.Text = "업그레이드 내용 확인"
        MyCheck.AutoSize = True
        MyCheck.Checked = True
        PanelMenu.Controls.Add(MyCheck)

    End Sub

    Public Overrides Sub ProCommandCtlBox(strGubun As String)
        Select Case strGubun
            Case "PictureBoxMin"
                MyBase.ProCommandCtlBox(strGubun)
            Case "PictureBoxMax"
                MyBase.ProCommandCtlBox(strGubun)
            Case "PictureBoxMdi"
                MyBase.ProCommandCtlBox(strGubun)
            Case "PictureBoxCls"
                ' The close box hides the form with Cancel instead of closing it, so the caller
                ' can read the DialogResult.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Hide()
        End Select
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Dim flKey As String
        Dim inti As Integer

        btnUpdate.Enabled = False
        proSingle.Value = 0
        proTotal.Value = 0
        lblFileSize.Text = "0%"
        lblTotalSzie.Text = "0%"
        lngTotalFileSize = 0
        intFileNo = 0

        ' Copies the keys into an array so the numeric index can address them; the order matches
        ' the list view rows added on load.
        ReDim strFileList(Starter.UpdateFileList.Keys.Count - 1)
        inti = 0
        For Each flKey In Starter.UpdateFileList.Keys
            strFileList(inti) = flKey
            inti += 1
        Next

        ' Only the first file is started here; each later one starts from
        ' WClient_DownloadFileCompleted.
        DownLoad(strFileList(intFileNo))

    End Sub

    Private Sub DownLoad(ByVal strKey As String)
        If isBusy Then
            WClient.CancelAsync()
            isBusy = Not isBusy
        Else
            Try
                Dim url As New Uri(Starter.strServerFilePath & Starter.UpdateFileList.Item(strKey).Name.ToString)
                Dim fileName As String = Starter.Path() & Starter.SetBackslash(Starter.UpdateFileList.Item(strKey).Path.ToString) & Starter.UpdateFileList.Item(strKey).Name.ToString
                ' The destination is built from list data, so it is checked against the program
                ' folder before anything is written.
                If Not IsUnderBasePath(fileName) Then
                    Throw New IOException("File path is outside the program folder.")
                End If
                WClient.DownloadString(url)
                WClient.DownloadFileAsync(url, fileName)
                isBusy = Not isBusy
            Catch ex As Exception
                ' Marks the current row as failed; no further file is started, so the chain stops
                ' here.
                lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "전송실패"
            End Try
        End If

    End Sub

    Private Sub WClient_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles WClient.DownloadFileCompleted
        isBusy = False
        If (e.Error Is Nothing) Then
            lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "전송완료"
            ' Adds the finished file's size so the next file's progress starts from the bytes
            ' already done.
            lngTotalFileSize += CLng(Starter.UpdateFileList.Item(strFileList(intFileNo)).Length.ToString)
            ' Moves the downloaded file into its final name before the index advances, since
            ' StopProcess works on the same key.
            StopProcess((strFileList(intFileNo)))
            intFileNo += 1
            If strFileList.Length > intFileNo Then
                DownLoad(strFileList(intFileNo))
            Else
                ' DialogResult is set to OK only after the last file succeeds; a failure leaves it
                ' unset.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "전송실패"
        End If
    End Sub
    Private Sub WClient_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles WClient.DownloadProgressChanged
        Try
            proSingle.Value = e.ProgressPercentage
            lblFileSize.Text = e.ProgressPercentage.ToString & "%"
            ' With 100 bytes done and 150 of a 300-byte file received, the value is 250 of 400,
            ' shown as 62%.
            proTotal.Value = CInt(lngTotalFileSize + e.BytesReceived)
            lblTotalSzie.Text = CInt(proTotal.Value / proTotal.Maximum * 100) & "%"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub StopProcess(ByVal strKey As String)
        Dim strTmpfile As String = Starter.Path() & Starter.SetBackslash(Starter.UpdateFileList.Item(strKey).Path.ToString) & Starter.UpdateFileList.Item(strKey).Name.ToString
        ' The final name keeps the downloaded name up to and including its last dot and adds the
        ' lower-cased Type, so "Tool.ex_" with Type "EXE" becomes "Tool.exe".
        Dim strOldfile As String = Starter.Path() & Starter.SetBackslash(Starter.UpdateFileList.Item(strKey).Path.ToString) & Starter.UpdateFileList.Item(strKey).Name.ToString.Substring(0, InStrRev(Starter.UpdateFileList.Item(strKey).Name.ToString, ".")) & Starter.UpdateFileList.Item(strKey).Type.ToString.ToLower

        If Not IsUnderBasePath(strTmpfile) OrElse Not IsUnderBasePath(strOldfile) Then
            Exit Sub
        End If

        ' When the target is this program's own executable, MyUpdate first moves the running file
        ' aside to .ex_, so the delete below finds nothing and the rename can take the .exe name.
        If strOldfile.Equals(Starter.Path & Application.ProductName & ".exe") Then
            MyUpdate()
        ElseIf Starter.UpdateFileList.Item(strKey).Type.ToString.ToLower.Equals("exe") Then
            If File.Exists(strOldfile) Then
                ' Processes are matched by the project name without its extension, and each is
                ' asked to close and then killed so the old executable can be deleted.
                Dim ps As Process() = Process.GetProcessesByName(Starter.strProjectName.Substring(0, InStrRev(Starter.strProjectName, ".") - 1))

                For Each MyProcess As Process In ps
                    MyProcess.CloseMainWindow()
                    Application.DoEvents()
                    MyProcess.Kill()
                    Application.DoEvents()
                    MyProcess.WaitForExit(2000)
                Next
                File.Delete(strOldfile)
            End If
        End If

        If File.Exists(strOldfile) Then
            File.Delete(strOldfile)
            ' Spins until the file system no longer reports the deleted file, so the rename below
            ' does not collide with it.
            Do
            Loop Until File.Exists(strOldfile) = False
        End If
        Rename(strTmpfile, strOldfile)
        Do
        Loop Until File.Exists(strOldfile) = True
    End Sub

    Private Function IsUnderBasePath(ByVal strFile As String) As Boolean
        Try
            Dim strBase As String = Starter.Path()
            Dim strBaseFull As String
            If String.IsNullOrEmpty(strBase) Then
                strBaseFull = Directory.GetCurrentDirectory()
            Else
                strBaseFull = System.IO.Path.GetFullPath(strBase)
            End If
            ' A trailing separator is appended so a base of C:\App does not also accept
            ' C:\AppOther\x.dll.
            strBaseFull = strBaseFull.TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
            Dim strTarget As String = System.IO.Path.GetFullPath(strFile)
            Return strTarget.StartsWith(strBaseFull, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            ' Any failure to resolve either path counts as outside the folder.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Windows lets a running executable be renamed though not deleted, so the current .exe is
    ''' moved to .ex_ to free its name for the new file.
    ''' </summary>
    Private Sub MyUpdate()
        Dim strTmpfile As String = Starter.Path & Application.ProductName & ".exe"
        Dim strOldfile As String = Starter.Path & Application.ProductName & ".ex_"

        If File.Exists(strOldfile) Then
            File.Delete(strOldfile)
            Do
            Loop Until File.Exists(strOldfile) = False
        End If

        Rename(strTmpfile, strOldfile)
        Do
        Loop Until File.Exists(strOldfile) = True
    End Sub


End Class
