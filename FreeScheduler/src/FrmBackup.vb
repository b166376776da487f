' Shows a modal dialog that either copies the application's database file into a chosen folder or
' restores it from a chosen .bck file. The ShowDialog overload stores the mode in strGubun before
' the base dialog opens, so Load and both button handlers can branch on it. Load reads the last
' backup date, folder and scheduler name from T_Option and prefills the path from the INI entry or
' that folder. A backup closes the shared connection, copies DbFile_Path, reopens the connection
' and records the date. A restore stages the chosen file beside the executable, reads its
' T_Option, asks for confirmation and any password, then overwrites DbFile_Path and closes the
' child views.
Imports System.IO

Public Class frmBackup

    ''' <summary>
    ''' Mode string, assigned only in the ShowDialog overload; the overload and btnFind treat "백업"
    ''' as backup and any other value as restore, while Load and btn백업_Click test specifically for
    ''' "복구".
    ''' </summary>
    Dim strGubun As String
    ''' <summary>
    ''' Scheduler name read from T_Option in Load; when not blank it prefixes the backup file name.
    ''' </summary>
    Dim imstr스케줄러이름 As String

    ''' <summary>
    ''' Callers must use this overload rather than the base ShowDialog, because strGubun is set only
    ''' here and Load fires inside MyBase.ShowDialog, after the mode is known.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String)          '폼 모달로 띄움
        strGubun = imGubun                              '넘어온 값을 변수에 대입
        If strGubun = "백업" Then
            Me.Text = "사용자백업"
            Lbl제목.Visible = True
            Lbl제목2.Visible = False
            lbl복구안내.Visible = False
            btn백업.Text = "백업(&O)"
        Else
            Me.Text = "자료파일 복구"
            Lbl제목.Visible = False
            Lbl제목2.Visible = True
            lbl복구안내.Visible = True
            btn백업.Text = "복구(&O)"
        End If
        MyBase.ShowDialog(parent)                       '기본폼을 모달로 띄움
    End Sub

    ''' <summary>
    ''' In backup mode this picks a folder; in restore mode it picks one existing file, starting in
    ''' the folder of the current text if that text names a file, or in the text itself otherwise.
    ''' </summary>
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        Try
            If strGubun = "백업" Then
                FBDial.Description = "백업할 폴더를 선택하세요."
                FBDial.SelectedPath = Trim(txtbackup.Text)
                If FBDial.ShowDialog() = DialogResult.OK Then
                    txtbackup.Text = FBDial.SelectedPath
                End If
            Else
                With OFDial
                    ' Reset clears options left over from an earlier use of the dialog before the
                    ' settings below are applied.
                    .Reset()
                    .InitialDirectory = If(My.Computer.FileSystem.FileExists(txtbackup.Text), System.IO.Path.GetDirectoryName(txtbackup.Text), txtbackup.Text)
                    .AddExtension = False
                    .CheckFileExists = True
                    .CheckPathExists = True
                    .DefaultExt = ""
                    .DereferenceLinks = True
                    .Filter = "백업파일(bck)|*.bck|All Files|*.*"
                    .Multiselect = False
                    .RestoreDirectory = True
                    .ShowReadOnly = False
                    .Title = "복구할 파일을 선택하세요."
                    .ValidateNames = True
                    If .ShowDialog() = DialogResult.OK Then
                        txtbackup.Text = .FileName
                    Else
                        Exit Sub
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub frmBackup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Opens the shared connection if needed, because the labels below are filled from
            ' T_Option.
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            Dim imDr As OleDb.OleDbDataReader
            Dim str백업폴더 As String = ""

            '사용자 백업일자, 백업폴더, 스케줄러 이름을 읽는다.
            imDr = db.ExecuteReader("Select f_백업폴더, f_백업일자, f_스케줄러이름 from T_Option")
            If imDr.Read Then
                ' f_백업일자 is treated as eight-digit yyyyMMdd text, as written by btn백업_Click;
                ' characters 1–4, 5–6 and 7–8 become the year, month and day parts of the label.
                lbl최근백업일.Text = "최근 백업일자 : " & Mid(imDr("f_백업일자"), 1, 4) & "년 " & Mid(imDr("f_백업일자"), 5, 2) & "월 " &
                                   Mid(imDr("f_백업일자"), 7, 2) & "일"
                str백업폴더 = imDr("f_백업폴더")
                imstr스케줄러이름 = imDr("f_스케줄러이름")
            End If
            imDr.Close()

            ' A non-empty INI value overrides the folder stored in T_Option, and null characters
            ' are stripped from it before display.
            If ReadIni(IniFileName, "fsched", "ManualLastBackupFolder", "") = "" Then
                txtbackup.Text = str백업폴더
                lbl최근백업위치.Text = "최근 백업폴더 : " & str백업폴더
            Else
                txtbackup.Text = ReadIni(IniFileName, "fsched", "ManualLastBackupFolder", "").Replace(vbNullChar, "")
                lbl최근백업위치.Text = "최근 백업폴더 : " & ReadIni(IniFileName, "fsched", "ManualLastBackupFolder", "").Replace(vbNullChar, "")
            End If

            ' A restore needs a file rather than a folder, so the prefilled folder is cleared.
            If strGubun = "복구" Then
                txtbackup.Text = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btn백업_Click(sender As Object, e As EventArgs) Handles btn백업.Click
        Try
            Dim strCommand As String
            Dim i백업날짜 As String
            Dim i백업파일 As String
            Dim i백업경로 As String
            ' In restore mode the whole action is handed to subBokgu; otherwise the folder is
            ' validated and the database file is copied into it.
            If strGubun = "복구" Then
                Call subBokgu()
                Exit Sub
            End If
            If Trim(txtbackup.Text) = "" Then
                MsgBox("백업할 폴더가 입력되지 않았습니다.")
                Exit Sub
            End If

            If My.Computer.FileSystem.DirectoryExists(Trim(txtbackup.Text)) = False Then
                MsgBox("폴더가 존재하지 않습니다.")
                Exit Sub
            End If

            ' Builds an eight-digit yyyyMMdd stamp, which is used both in the file name and in
            ' T_Option.
            i백업날짜 = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")

            '백업전 디비 닫음
            If Db_Open_Plag = True Then
                DbClose()
            End If
            ' With a scheduler name ABC the file becomes ABC_yyyyMMdd_fsched.bck, and with a blank
            ' name only yyyyMMdd_fsched.bck; the overwrite flag on the copy replaces an earlier
            ' backup from the same day.
            If Trim(imstr스케줄러이름) = "" Then
                i백업파일 = Mid(i백업날짜, 1, 8) & "_fsched.bck"
            Else
                i백업파일 = imstr스케줄러이름 & "_" & Mid(i백업날짜, 1, 8) & "_fsched.bck"
            End If

            ' Ensures exactly one backslash separates the folder from the file name.
            i백업경로 = IIf(Strings.Right(Trim(txtbackup.Text), 1) = "\", Trim(txtbackup.Text), Trim(txtbackup.Text) & "\")

            ' The Finally calls DbOpen even when the copy throws, so the connection is reopened
            ' before the outer Catch shows the message.
            Try
                File.Copy(DbFile_Path, i백업경로 & i백업파일, True)
            Finally
                If Db_Open_Plag = False Then                    '백업후 디비 오픈하고
                    DbOpen()
                End If
            End Try

            '테이블(T_Option)에 백업일자를 업데이트하기 위해서

            strCommand = "Update T_Option set f_백업일자 = '" & i백업날짜 & "'"
            ' Reached only after a successful copy, since a copy exception jumps to the Catch;
            ' this date is what Load shows next time.
            db.ExecuteNonQuery(strCommand)

            ' Stores the folder so the next Load prefills it in preference to the folder in
            ' T_Option.
            WriteIni(IniFileName, "fsched", "ManualLastBackupFolder", Trim(txtbackup.Text))

            MsgBox("백업이 완료되었습니다.")
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the chosen file and stages a copy in the application folder, so its T_Option can
    ''' be read without touching the live database, then replaces DbFile_Path with that copy.
    ''' </summary>
    Private Sub subBokgu()
        Try
            Dim str스케줄러 As String = ""
            Dim str백업일 As String = ""
            Dim str비번 As String = ""
            Dim str백업파일 As String = ""
            Dim str원본파일 As String

            If Trim(txtbackup.Text) = "" Then
                MsgBox("복구할 파일이 입력되지 않았습니다. 우측 찾기 버턴을 클릭해 파일을 선택하세요.")
                Exit Sub

            End If

            If My.Computer.FileSystem.FileExists(Trim(txtbackup.Text)) = False Then
                MsgBox("입력한 파일이 존재하지 않습니다.")
                Exit Sub
            End If

            str백업파일 = Trim(txtbackup.Text)


            '복구할 파일의 타입과 백업한 일자를 읽어 온다.
            File.Copy(str백업파일, My.Application.Info.DirectoryPath & "\fs909090.mdb", True)

            ' The staged copy gets its own Clscdb connection; the nested Finally blocks close the
            ' reader and then the connection even if the query fails, and any failure ends the
            ' restore.
            Try
                Dim strfiletime As Clscdb
                Dim bckfilePath As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" &
                            "|DataDirectory|\fs909090.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>; " &
                            "Mode=Share Deny None"
                strfiletime = New Clscdb(bckfilePath)
                Try
                    Dim dr As OleDb.OleDbDataReader
                    dr = strfiletime.ExecuteReader("Select f_백업일자,f_비번,f_스케줄러이름 from T_Option")
                    Try
                        If dr.Read = True Then
                            str백업일 = Mid(dr("f_백업일자"), 1, 4) & "년 " & Mid(dr("f_백업일자"), 5, 2) & "월 " &
                                               Mid(dr("f_백업일자"), 7, 2) & "일"
                            str스케줄러 = dr("f_스케줄러이름") & "프리스케줄러          "
                            str비번 = dr("f_비번")
                        End If
                    Finally
                        dr.Close()
                    End Try
                Finally
                    strfiletime.Close()
                End Try
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End Try

            If MsgBox("복구할 파일의 백업된     일자 : " & str백업일 & vbNewLine &
                            "복구할 파일의 스케줄러 타이틀 : " & str스케줄러 & vbNewLine & vbNewLine &
                            "복구를 하시면 이 파일이 백업된 이후의 자료는 덮어쓰게됩니다." & vbNewLine & vbNewLine & vbNewLine &
                            "자료파일을 복구하시겠습니까? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "복구확인") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' A backup that carries a password must be unlocked first; the restore continues only
            ' if blnPass_Plag is True after frmLogin closes, and it is reset to False beforehand
            ' so a value left from an earlier login does not count.
            If Trim(str비번) <> "" Then
                blnPass_Plag = False

                frmLogin.ShowDialog(Me, str비번, "tray")
                If blnPass_Plag = False Then
                    Exit Sub
                End If
            End If


            ' The live file is closed before it is overwritten.
            If Db_Open_Plag = True Then
                DbClose()
            End If

            str원본파일 = My.Application.Info.DirectoryPath & "\fs909090.mdb"
            ' The staged copy is deleted and the connection reopened whether or not the overwrite
            ' succeeds.
            Try
                File.Copy(str원본파일, DbFile_Path, True)
            Finally
                File.Delete(str원본파일)

                If Db_Open_Plag = False Then
                    DbOpen()
                End If
            End Try

            ' Form names are collected first, because closing forms inside a For Each over
            ' OpenForms would change the collection being enumerated; errors here are ignored so
            ' the restore still finishes.
            Try
                'MDI Child 닫기
                Dim frms(My.Application.OpenForms.Count - 1) As String
                Dim frmstr As System.Windows.Forms.Form
                Dim ind As Short = 0
                For Each frmstr In My.Application.OpenForms
                    frms(ind) = frmstr.Name
                    ind = ind + 1
                Next
                For ind = 0 To frms.Length - 1
                    Select Case frms(ind)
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
            ' FrmMain is called only after the child forms are closed and the connection is
            ' reopened on the restored file.
            FrmMain.MainSijak()

            Cursor = Cursors.Default
            MsgBox("데이타베이스 파일의 복구가 완료되었습니다.")
            FrmMain.Grd오늘알람조회()

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
