Imports System.IO
Imports System.Net

Public Class frmFtp
    ''' <summary>
    ''' Local working copy of the data file, kept beside the executable: uploads copy the database
    ''' here before sending, and downloads write here first and check it before it replaces the
    ''' database.
    ''' </summary>
    Private filepath As String = My.Application.Info.DirectoryPath & "\ftp_fsched.bck"
    ''' <summary>
    ''' Remotefilepath is rebuilt from the host and folder boxes before each transfer; filename is
    ''' both the remote file name and the name of the local working copy.
    ''' </summary>
    Private Remotefilepath As String, filename As String = "ftp_fsched.bck"
    Private FtpADDR, UserID, UserPWD, UpdateFolder As String
    Private imGubun As String
    Private LastUseTime As String
    ''' <summary>
    ''' Password passed in by the caller, compared with the password stored inside a downloaded file
    ''' before that file may replace the current database.
    ''' </summary>
    Private s_Password As String
    ''' <summary>
    ''' Reads imGubun, so the ShowDialog overload below must have set it before the form loads;
    ''' otherwise neither branch runs and the captions stay as designed.
    ''' </summary>
    Private Sub frmFtp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bln_Net As Boolean
        Dim yy, mm, dd As String
        If My.Computer.Network.IsAvailable = True Then
            bln_Net = True
            WebBrowserFtpfrmAll.Navigate(New Uri("http://www.counter-host.example/hcounter_ftpfrm_all.php"))
        Else
            bln_Net = False
        End If
        ' Builds a yyyyMMdd key so that the second navigation runs at most once per calendar day,
        ' tracked through FtpRunYmd in the ini file.
        yy = Format(Now.Year, "0000")
        mm = Format(Now.Month, "00")
        dd = Format(Now.Day, "00")

        Dim ls_Today As String = yy & mm & dd
        If ReadIni(IniFileName, "fsched", "FtpRunYmd", "") <> ls_Today Then
            If bln_Net = True Then
                WebBrowserFtpfrmOnce.Navigate(New Uri("http://www.counter-host.example/hcounter_ftpfrm_once.php"))
                ' The day is recorded only when the network is available, so an offline day is
                ' retried on the next load.
                WriteIni(IniFileName, "fsched", "FtpRunYmd", ls_Today)
            End If
        End If
        ' "전송" and "종료전송" both upload; only "전송" offers the save button, because "종료전송" runs
        ' unattended from the Activated handler.
        If imGubun = "전송" Or imGubun = "종료전송" Then
            If imGubun = "전송" Then btnSave.Visible = True Else btnSave.Visible = False
            Me.Text = "FTP 업로드 ↑"
            lblTitle.Text = "자료파일을 FTP를 이용해 업로드(파일올림)합니다."
            btnOk.Text = "파일올림↑(&O)"
        ElseIf imGubun = "다운" Then
            btnSave.Visible = True
            Me.Text = "FTP 다운로드 ↓"
            lblTitle.Text = "자료파일을 FTP를 이용해 다운로드합니다."
            btnOk.Text = "다운로드↓(&O)"
        End If
        pgbCurrentFile.Value = 0
    End Sub
    ''' <summary>
    ''' Manual start of a transfer in the mode chosen by imGubun.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Buttons stay disabled during the transfer because the loops call Application.DoEvents,
        ' which would otherwise let a second click start another transfer.
        btnOk.Enabled = False : btnCancel.Enabled = False : btnSave.Enabled = False
        pgbCurrentFile.Value = 0
        ' Clears any working copy left from an earlier run, so a failed download cannot be
        ' mistaken for a new one.
        File.Delete(filepath)
        FtpADDR = Trim(TxtFtpHost.Text)
        UpdateFolder = Trim(txtFtpFolder.Text)

        If Mid(UpdateFolder, 1, 1) <> "/" Then UpdateFolder = "/" & UpdateFolder
        If Microsoft.VisualBasic.Right(UpdateFolder, 1) <> "/" Then UpdateFolder &= "/"
        Remotefilepath = "ftp://" & FtpADDR & UpdateFolder & filename '샘플 ftp주소
        UserID = txtid.Text '사용자 id
        UserPWD = txtPassword.Text '사용자비번
        Me.Cursor = Cursors.WaitCursor
        If imGubun = "전송" Or imGubun = "종료전송" Then
            lbl상태.Text = "파일 업로드 중....."
            Call FileUpLoad()
        ElseIf imGubun = "다운" Then
            lbl상태.Text = "파일 다운로드 중....."
            Call FileDownLoad()
        End If
        btnSave.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Copies the database to the working file and streams it to Remotefilepath in 2048-byte
    ''' chunks, updating the progress bar as it goes.
    ''' </summary>
    Private Sub FileUpLoad()
        Dim totaltransfer As Integer
        Dim changetransfer As Integer

        ' An open database is closed before the copy and reopened in Finally, so the application's
        ' connection is restored even if the copy throws.
        If Db_Open_Plag = True Then
            DbClose()
            Try
                File.Copy(DbFile_Path, filepath, True)
            Finally
                DbOpen()
            End Try
        Else
            File.Copy(DbFile_Path, filepath, True)
        End If

        Dim f_fileInfo As FileInfo
        f_fileInfo = New FileInfo(filepath)

        Dim f_FtpWebRequest As FtpWebRequest
        f_FtpWebRequest = FtpWebRequest.Create(Remotefilepath)
        f_FtpWebRequest.Credentials = New NetworkCredential(UserID, UserPWD)   '사용자 아이디, 비번넣기
        f_FtpWebRequest.KeepAlive = False
        f_FtpWebRequest.Method = WebRequestMethods.Ftp.UploadFile
        f_FtpWebRequest.UseBinary = True
        ' ContentLength is taken from the working copy, not the live database, because the copy is
        ' what gets sent.
        f_FtpWebRequest.ContentLength = f_fileInfo.Length

        Dim buffLength As Integer = 2048
        Dim buffer() As Byte
        ReDim buffer(buffLength)

        ' Opened outside the Try, so a failure to open the working copy propagates to the caller
        ' instead of reaching the Catch below.
        Dim clsFileStream As FileStream = f_fileInfo.OpenRead()

        pgbCurrentFile.Maximum = 100
        pgbCurrentFile.Value = 0
        Dim clsStream As Stream = Nothing
        Try
            clsStream = f_FtpWebRequest.GetRequestStream()
            Dim clsIOSize As Integer = clsFileStream.Read(buffer, 0, buffLength)

            Do While (clsIOSize <> 0)
                clsStream.Write(buffer, 0, clsIOSize)
                clsIOSize = clsFileStream.Read(buffer, 0, buffLength)
                totaltransfer += clsIOSize
                changetransfer += clsIOSize
                ' Progress is a percentage of the local file length, capped at 100 and then
                ' converted to the Integer the bar needs; e.g. 4096 of 8192 bytes gives 50.
                pgbCurrentFile.Value = IIf((totaltransfer / clsFileStream.Length * 100) > 100, 100, (totaltransfer / clsFileStream.Length * 100))
                Application.DoEvents()
            Loop

            clsStream.Close()
            clsFileStream.Close()
            lbl상태.Text = "자료파일 업로드 성공!"
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            ' Only "전송" confirms and closes here; in "종료전송" the Activated handler closes the form
            ' after this method returns.
            If imGubun = "전송" Then MsgBox("자료파일 업로드 완료!") : Close()


        Catch ex As Exception
            ' On any failure both streams are closed and the buttons re-enabled, so the user can
            ' correct the settings and retry.
            clsFileStream.Close()
            If clsStream IsNot Nothing Then
                Try
                    clsStream.Close()
                Catch
                End Try
            End If
            btnSave.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
            lbl상태.Text = "자료파일 업로드 실패!"
            MessageBox.Show("다음 오류로 인해 정상적으로 파일을 업로드 하지 못했습니다." & vbCrLf & "설정값과 인터넷 연결 여부를 체크해보세요." & vbCrLf & vbCrLf & ex.ToString, "파일 업로드 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Downloads Remotefilepath into the working file, then checks its end time and password before
    ''' copying it over the live database and restarting the main screen.
    ''' </summary>
    Private Sub FileDownLoad()
        Dim totaltransfer As Integer
        Dim changetransfer As Integer
        Try
            Dim ftpRequest As FtpWebRequest
            ' The outer Try catches failures that occur before the inner handler's cleanup
            ' variables exist, such as a malformed address in the Uri constructor.
            ftpRequest = FtpWebRequest.Create(New Uri(Remotefilepath))
            Dim fStreamDownLoad As FileStream = Nothing
            Dim ftpWebResponse As FtpWebResponse = Nothing
            Dim clsDb As Clscdb = Nothing
            Dim Rdr As OleDb.OleDbDataReader = Nothing
            Try
                fStreamDownLoad = New FileStream(filepath, FileMode.Create)
                ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
                ftpRequest.UseBinary = True
                ftpRequest.Credentials = New NetworkCredential(UserID, UserPWD)
                ftpWebResponse = ftpRequest.GetResponse
                Dim ftpStream As Stream = ftpWebResponse.GetResponseStream
                Dim StrmTotalBufferSize As Long = ftpWebResponse.ContentLength
                Dim StrmBufferSize As Integer = 2048
                Dim StrmReadedLength As Integer
                Dim StreamBytes(StrmBufferSize) As Byte

                pgbCurrentFile.Maximum = 100
                pgbCurrentFile.Value = 0

                ' The progress denominator comes from a separate SIZE request; when that reports
                ' 0, the current local database size is used as an estimate.
                Dim openedFile As Integer = GetFileSize(filename)
                If openedFile = 0 Then
                    Dim fileInfo As New FileInfo(DbFile_Path)
                    openedFile = fileInfo.Length
                End If

                StrmReadedLength = ftpStream.Read(StreamBytes, 0, StrmBufferSize)

                Do While StrmReadedLength > 0
                    fStreamDownLoad.Write(StreamBytes, 0, StrmReadedLength)
                    StrmReadedLength = ftpStream.Read(StreamBytes, 0, StrmBufferSize)
                    totaltransfer += StrmReadedLength
                    changetransfer += StrmReadedLength
                    ' Same capped percentage as in the upload. Because the denominator may only be
                    ' an estimate, the cap keeps the bar within range when the real file is
                    ' larger.
                    pgbCurrentFile.Value = IIf(((totaltransfer / openedFile) * 100) > 100, 100, ((totaltransfer / openedFile) * 100))
                    lbl상태.Text = "파일 다운로드 중입니다...."
                    Application.DoEvents()
                Loop

                ftpStream.Close()
                fStreamDownLoad.Close()
                ftpWebResponse.Close()

                ' Forced to the maximum because the loop's percentage can stop short of 100.
                pgbCurrentFile.Value = pgbCurrentFile.Maximum
                lbl상태.Text = "다운로드 파일 처리 중....."
                Application.DoEvents()

                If My.Computer.FileSystem.FileExists(Trim(Application.StartupPath & "\" & filename)) = True Then
                    ' The working copy is opened as a database so that its T_Option row can be
                    ' read before it replaces anything.
                    Dim ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\ftp_fsched.bck;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
                    clsDb = New Clscdb(ConnectionString)
                    Dim S_Fpgm종료일자 As String = ""
                    Dim s_dbpass As String = ""
                    Rdr = clsDb.ExecuteReader("Select f_비번,f_프로그램종료일자 from T_Option")
                    ' If T_Option has no row, both values stay empty, and the end-time and
                    ' password checks compare against empty strings.
                    If Rdr.Read Then
                        s_dbpass = Trim(Rdr("f_비번"))
                        S_Fpgm종료일자 = Trim(Rdr("f_프로그램종료일자"))
                    End If
                    Rdr.Close()
                    ' A last-use time shorter than 10 characters gets "010101" appended, so the
                    ' Mid calls below that read characters 9 to 12 still find digits.
                    If Len(LastUseTime) < 10 Then LastUseTime &= "010101"

                    ' Compares the first 8 characters as strings, which orders correctly for
                    ' digit-only yyyyMMdd values; only the day is compared, not the time shown in
                    ' the prompt.
                    If Mid(S_Fpgm종료일자, 1, 8) < Mid(LastUseTime, 1, 8) Then
                        If MsgBox("다운로드할 파일이 현재 파일보다 오래된 것입니다." & vbCrLf _
                                  & "다운로드할 파일의 마지막 종료일시 : " _
                                  & Mid(S_Fpgm종료일자, 1, 4) & "년 " _
                                  & Mid(S_Fpgm종료일자, 5, 2) & "월 " _
                                  & Mid(S_Fpgm종료일자, 7, 2) & "일 " _
                                  & Mid(S_Fpgm종료일자, 9, 2) & "시 " _
                                  & Mid(S_Fpgm종료일자, 11, 2) & "분" & vbCrLf _
                                  & "현      재 파일의 마지막 종료일시 : " _
                                  & Mid(LastUseTime, 1, 4) & "년 " _
                                  & Mid(LastUseTime, 5, 2) & "월 " _
                                  & Mid(LastUseTime, 7, 2) & "일 " _
                                  & Mid(LastUseTime, 9, 2) & "시 " _
                                  & Mid(LastUseTime, 11, 2) & "분" & vbCrLf & vbCrLf _
                                  & "그래도 다운로드 하시겠습니까?.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "다운로드 확인") = MsgBoxResult.No Then
                            ' Declining closes the downloaded database and deletes it, leaving the
                            ' live database untouched.
                            clsDb.Close()
                            Try
                                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\" & filename)
                            Catch ex As Exception

                            End Try
                            lbl상태.Text = "다운받을 파일이 현재파일보다 오래되어 취소"
                            pgbCurrentFile.Value = 0
                            btnSave.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If

                    End If

                    ' A downloaded file with no stored password, or the same password as the
                    ' current one, is accepted without asking.
                    If Trim(s_dbpass) <> "" And Trim(s_dbpass) <> Trim(s_Password) Then
                        ' The flag is reset before the dialog, so the download continues only if
                        ' the login form sets it to True.
                        blnPass_Plag = False
                        frmLogin.ShowDialog(Me, s_dbpass, "tray")
                        If blnPass_Plag = False Then
                            clsDb.Close()
                            Try
                                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\" & filename)
                            Catch ex As Exception

                            End Try
                            lbl상태.Text = "다운받을 파일의 비번이 틀려 다운로드 실패!"
                            pgbCurrentFile.Value = 0
                            btnSave.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                    End If

                    clsDb.Close()
                    clsDb = Nothing

                    ' The live database is closed so that the downloaded file can overwrite it.
                    If Db_Open_Plag = True Then DbClose()
                    Try
                        File.Copy(My.Application.Info.DirectoryPath & "\" & filename, DbFile_Path, True)
                    Finally
                        If Db_Open_Plag = False Then DbOpen()
                    End Try
                    bln특기사항알림 = False

                    Try
                        ' Form names are collected first and closed in a second loop, because
                        ' closing a form inside For Each over OpenForms would change the
                        ' collection while it is being enumerated.
                        Dim varArr(My.Application.OpenForms.Count - 1) As String
                        Dim i As Short = 0

                        For Each FORM As Form In My.Application.OpenForms
                            varArr(i) = FORM.Name
                            i += 1
                        Next
                        For i = 0 To varArr.Length - 1
                            Select Case varArr(i)
                                Case "FrmDaily"
                                    FrmDaily.Close()
                                Case "FrmWeekly"
                                    FrmWeekly.Close()
                                Case "FrmMonthly"
                                    FrmMonthly.Close()

                                Case "FrmFind"
                                    frmFind.Close()
                            End Select
                        Next

                    Catch ex As Exception

                    End Try
                    pgbCurrentFile.Value = pgbCurrentFile.Maximum
                    btnOk.Enabled = True : btnCancel.Enabled = True
                    lbl상태.Text = "자료파일 다운로드 성공!"
                    Application.DoEvents()
                    Me.Cursor = Cursors.Default
                    ' The form is hidden before the main screen reloads, so it does not sit over
                    ' the refreshed views.
                    Me.Hide()
                    ' Ftp_Plag is True only for the duration of MainSijak, which lets that routine
                    ' tell a reload after a download from other calls.
                    Ftp_Plag = True
                    FrmMain.MainSijak()
                    Ftp_Plag = False
                    FrmMain.Grd오늘알람조회()
                    MsgBox("자료파일 다운로드 완료")
                    Me.Close()
                Else
                    btnSave.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
                    Me.Cursor = Cursors.Default
                    lbl상태.Text = "자료파일 다운로드 실패!"
                    MsgBox("자료파일 다운로드 실패!")
                End If

            Catch ex As Exception
                ' Each resource is closed only if it was created before the failure.
                If fStreamDownLoad IsNot Nothing Then fStreamDownLoad.Close()
                If ftpWebResponse IsNot Nothing Then ftpWebResponse.Close()
                If Rdr IsNot Nothing Then Rdr.Close()
                If clsDb IsNot Nothing Then clsDb.Close()
                btnSave.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
                Me.Cursor = Cursors.Default
                lbl상태.Text = "자료파일 다운로드 실패!"
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
            btnSave.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
            lbl상태.Text = "자료파일 다운로드 실패!"
            MessageBox.Show("다음 오류로 인해 정상적으로 파일을 다운로드 하지 못했습니다." & vbCrLf & "설정값과 인터넷 연결 여부를 체크해보세요." & vbCrLf & vbCrLf & ex.ToString, "파일 다운로드 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Asks the server for the size of Remotefilepath; the filename argument is not used. Any error
    ''' yields 0, which callers treat as "size unknown".
    ''' </summary>
    Function GetFileSize(ByVal filename As String) As Long
        Dim FileSize As Long = 0
        Dim reqFTP As FtpWebRequest
        reqFTP = Net.FtpWebRequest.Create(New Uri(Remotefilepath))
        Try
            reqFTP.Method = WebRequestMethods.Ftp.GetFileSize
            reqFTP.UseBinary = True
            reqFTP.UsePassive = True
            reqFTP.Credentials = New NetworkCredential(UserID, UserPWD)
            Dim response = DirectCast(reqFTP.GetResponse(), FtpWebResponse)
            Dim responseStream As Stream = response.GetResponseStream
            FileSize = response.ContentLength
            responseStream.Close()
            response.Close()
            Return FileSize
        Catch ex As Exception
            FileSize = 0
        End Try
    End Function

    ''' <summary>
    ''' In "종료전송" mode the upload starts as soon as the form is activated, with no click, and the
    ''' form closes afterwards.
    ''' </summary>
    Private Sub frmFtp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If imGubun = "종료전송" Then
            btnOk.Enabled = False : btnCancel.Enabled = False : btnSave.Enabled = False
            lbl상태.Text = "파일 업로드 중....."
            pgbCurrentFile.Value = 0
            File.Delete(filepath)
            ' Unlike btnOk_Click, the host is not trimmed here, so surrounding spaces in the host
            ' box end up in the address.
            FtpADDR = TxtFtpHost.Text
            UpdateFolder = Trim(txtFtpFolder.Text)
            If Mid(UpdateFolder, 1, 1) <> "/" Then UpdateFolder = "/" & UpdateFolder
            If Microsoft.VisualBasic.Right(UpdateFolder, 1) <> "/" Then UpdateFolder &= "/"
            Remotefilepath = "ftp://" & FtpADDR & UpdateFolder & filename '샘플 ftp주소
            UserID = txtid.Text '사용자 id
            UserPWD = txtPassword.Text '사용자비번
            Me.Cursor = Cursors.WaitCursor
            FileUpLoad()
            Me.Cursor = Cursors.Default
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Removes the working copy whenever the form closes, whether the transfer succeeded, failed or
    ''' was cancelled.
    ''' </summary>
    Private Sub frmFtp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            File.Delete(filepath)
        Catch ex As Exception

        End Try
        MyBase.Dispose()
    End Sub
    ''' <summary>
    ''' Callers must open the form through this overload: it fills the fields that Load and
    ''' Activated read before the base ShowDialog raises those events.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal s_Gubun As String, ByVal s_LastUseTime As String, ByVal s_pass As String, ByVal s_ftphost As String, ByVal s_ftpFolder As String, ByVal s_ftpid As String, ByVal s_ftpPass As String)
        TxtFtpHost.Text = s_ftphost
        txtFtpFolder.Text = s_ftpFolder
        txtid.Text = s_ftpid
        txtPassword.Text = s_ftpPass
        imGubun = s_Gubun
        LastUseTime = s_LastUseTime
        s_Password = s_pass
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim sSql As String
            Dim s_clipass As String = Trim(txtPassword.Text)
            ' Each value has its single quotes doubled so that it fits inside the SQL literal,
            ' e.g. a'b is stored as a''b. The statement has no WHERE clause, so it writes these
            ' settings to every row of T_Option2.
            sSql = "Update T_Option2 set f_ftp주소 = '" & Replace(Trim(TxtFtpHost.Text), "'", "''") & "',f_ftp저장폴더 = '" & Replace(Trim(txtFtpFolder.Text), "'", "''") & "',f_ftp사용자id = '" & Replace(Trim(txtid.Text), "'", "''") & "',f_ftp비번 = '" & Replace(s_clipass, "'", "''") & "'"
            db.ExecuteNonQuery(sSql)
            ' Saves the settings and then calls Save_DateHourUpdate.
            Save_DateHourUpdate()
            MsgBox("설정값이 저장되었습니다.")
        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try
    End Sub
End Class
