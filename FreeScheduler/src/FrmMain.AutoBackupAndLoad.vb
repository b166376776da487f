' Keeps rotating numbered copies of the scheduler's Access data file, and at form load picks which
' data file the program opens. Sub자동백업 reads the scheduler name from T_Option and the last backup
' date and slot number from the INI file. It copies the data file into one of 30 slots, then
' records the slot and timestamp in the INI file and in T_Option. MDIParent1_Load prepares the MDI
' area and makes sure an INI file exists. It then sets DbFile_Path and the connection strings from
' fsDbPathStart before calling MainSijak, so the backup copies whichever file DbFile_Path points
' to.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled in MDIParent1_Load with the MDI client area, whose background is set to white there.
    ''' </summary>
    Private ClientControl As System.Windows.Forms.MdiClient

    ''' <summary>
    ''' Copies the current data file into one of 30 rotating backup files. Runs on the same calendar
    ''' day overwrite the same slot, while a new day moves on to the next slot. Any exception ends
    ''' the run with a message box, and a failed copy leaves the INI slot and timestamp unchanged.
    ''' </summary>
    Private Sub Sub자동백업()
        Dim dr As OleDbDataReader
        Dim mm As String
        Dim lastYmd As String
        Dim no As Integer
        Dim fileDateTime As String
        Dim bckFile As String
        Dim scheduler_Name As String
        Dim newBackFile As String
        Dim backFolderName As String
        Dim newBackFileName As String
        Dim localBackFolderName As String
        Dim loacalBackFile As String
        Dim sqlStr_Update As String


        Try
            If Not(Db_Open_Plag) Then Call DbOpen() '자료파일 열기

            scheduler_Name = ""
            ' Only the first T_Option row is read; with no rows the name stays empty and the "fs"
            ' prefix is used.
            dr = db.ExecuteReader("Select f_스케줄러이름 from T_Option")
            If dr.Read Then
                scheduler_Name = dr("f_스케줄러이름")     '스케줄러 이름
            End If
            dr.Close()

            ' The data file is closed here, before it is copied, and reopened only for the
            ' end-date update at the bottom.
            If Db_Open_Plag Then Call DbClose() '자료파일 닫기

            '전회 자동백업일자.
            lastYmd = ReadIni(IniFileName, "fsched", "PgmLastEndYmd", "20200601000000")
            ' A stored date before 20200101 or after today is replaced by the default. For
            ' example, 20190515093000 gives 20190515 < 20200101. The formatted date string is
            ' converted to a number for the comparison.
            If Val(Mid(lastYmd, 1, 8)) < 20200101 Or Val(Mid(lastYmd, 1, 8)) > Format(Now.Date, "yyyyMMdd") Then
                lastYmd = "20200601000000"
            End If

            '금회 순번.
            mm = ReadIni(IniFileName, "fsched", "AutoBackupNo", "1")
            ' Values outside 1 to 30 restart at slot 1, including non-numeric text, for which Val
            ' returns 0.
            If Val(mm) < 1 Or Val(mm) > 30 Then
                no = 1
            Else
                no = Val(mm)                            '전회 순번
            End If

            '금회 날자.
            fileDateTime = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Hour, "00") &
                            Format(Now.Minute, "00") & Format(Now.Second, "00")

            ' Only the yyyyMMdd part is compared, so every run on one day reuses the same slot and
            ' overwrites its file.
            If Mid(fileDateTime, 1, 8) = Mid(lastYmd, 1, 8) Then '전회 날자와 금회 날자가 같으면
                '전회파일 덮어 씀
                If Trim(scheduler_Name) = "" Then
                    bckFile = "fs" & String.Format("{0:D2}", no) & "_fsched.bck"
                Else
                    bckFile = scheduler_Name & "_" & String.Format("{0:D2}", no) & "_fsched.bck"
                End If

            Else  '전회 날자와 금회 날자가 다르면
                '순번 증가
                If Val(no) >= 30 Then '30까지. 1로 순환
                    ' Slot 30 wraps to 1: a last slot of 30 on a new day writes fs01_fsched.bck,
                    ' or Name_01_fsched.bck.
                    no = CInt("1")
                Else
                    ' Str adds a leading space for positive numbers, which Trim removes before the
                    ' text converts back to Integer; for example, 7 becomes 8.
                    no = Trim(Str(CShort(Val(no) + 1)))
                End If

                If Trim(scheduler_Name) = "" Then
                    ' {0:D2} pads to two digits, so slot 8 gives fs08_fsched.bck.
                    bckFile = "fs" & String.Format("{0:D2}", no) & "_fsched.bck" '신규 파일
                Else
                    bckFile = scheduler_Name & "_" & String.Format("{0:D2}", no) & "_fsched.bck"
                End If

            End If

            ' The source is whichever data file MDIParent1_Load selected.
            newBackFile = DbFile_Path

            ' Null characters are stripped from the INI value before it is used as a folder path.
            ' A folder that does not exist sends the copy to the backup folder beside the
            ' executable.
            If My.Computer.FileSystem.DirectoryExists(ReadIni(IniFileName, "fsched", "AutoBackupFolder", "임시위치").Replace(Chr(0), "")) Then
                Try
                    backFolderName = ReadIni(IniFileName, "fsched", "AutoBackupFolder", "임시위치").Replace(Chr(0), "") & "\" & bckFile
                    newBackFileName = backFolderName

                    ' True overwrites an existing slot file. If this copy throws, the Catch
                    ' retries into the local backup folder, and an error there goes to the outer
                    ' handler.
                    File.Copy(newBackFile, newBackFileName, True) '파일 복사
                Catch ex As Exception
                    'backup 폴더가 없으면 만듬
                    If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\backup") Then
                        System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\backup")
                    End If

                    localBackFolderName = My.Application.Info.DirectoryPath & "\backup\" & bckFile
                    loacalBackFile = localBackFolderName

                    File.Copy(newBackFile, loacalBackFile, True) '파일 복사
                End Try
            Else
                'backup 폴더가 없으면 만듬
                If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\backup") Then
                    ' A failure to create the folder is swallowed here; the copy below then fails
                    ' and is reported by the outer handler.
                    Try
                        System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\backup")
                    Catch ex3 As Exception
                    End Try
                End If

                localBackFolderName = My.Application.Info.DirectoryPath & "\backup\" & bckFile
                loacalBackFile = localBackFolderName

                File.Copy(newBackFile, loacalBackFile, True) '파일 복사
            End If

            ' Written only after a successful copy, so the next run computes its slot from this
            ' one.
            Call WriteIni(IniFileName, "fsched", "AutoBackupNo", no) '순번 저장
            Call WriteIni(IniFileName, "fsched", "PgmLastEndYmd", fileDateTime) '년월일시분초
            '프로그램 종료일자 자료파일에 저장
            If Not(Db_Open_Plag) Then Call DbOpen() '자료파일 열기

            ' The UPDATE has no WHERE clause, so every T_Option row gets the same timestamp.
            sqlStr_Update = "Update T_Option set f_프로그램종료일자 = '" & fileDateTime & "'"
            db.ExecuteNonQuery(sqlStr_Update)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


    ''' <summary>
    ''' Prepares the MDI window and ensures an INI file exists, then chooses the data file from
    ''' fsDbPathStart and calls MainSijak. If the chosen file is missing, a message is shown and the
    ''' handler returns without calling MainSijak.
    ''' </summary>
    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ClientControl = Me.Controls.OfType(Of MdiClient)().First()     'IsMdiContainer 가 만든 MDI 영역
        ClientControl.BackColor = Color.White
        WebBrowser엔진요청(pnlWeb)
        Try

            ' These menus are disabled first, and no line in this handler sets them back to
            ' Enabled.
            Bln_DB처음연결 = False    '초기화
            MMnu인쇄.Enabled = False
            Mnu자료파일압축.Enabled = False
            MMnu자료백업.Enabled = False
            MMnu자료복구.Enabled = False
            Mnu트레이.Enabled = False
            EditMenu.Enabled = False
            ViewMenu.Enabled = False
            ToolsMenu.Enabled = False
            FilterMenu.Enabled = False
            HelpMenu.Enabled = False
            HelpMenu.Enabled = False
            ToolStrip.Enabled = False

            '0.옛 키 이름의 설정파일(fsched_old.ini)만 있으면 새 설정파일로 옮긴다
            IniFileName_old = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(IniFileName), "fsched_old.ini")
            ' The old INI is converted only when the new one is absent, so an existing new file is
            ' never replaced by old settings.
            If Not My.Computer.FileSystem.FileExists(IniFileName) AndAlso My.Computer.FileSystem.FileExists(IniFileName_old) Then IniFileDataChange()
            ' With neither, the new settings file starts from the shipped defaults.
            If Not My.Computer.FileSystem.FileExists(IniFileName) Then My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\fsched_default.ini", IniFileName)

            Mnu자료파일활성화()

            '1.자료파일 결정
            If ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "" Or ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "1" Then
                DbFile_Path = My.Application.Info.DirectoryPath & "\fsched.mdb"
                If Not My.Computer.FileSystem.FileExists(DbFile_Path) Then
                    MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                    DbFile_Path = ""
                    Exit Sub
                Else
                    ' Both connection strings are identical; Share Deny None opens the Jet file
                    ' without locking out other connections.
                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
                    MMnu자료파일1.Checked = True
                    Call MainSijak()

                End If
            ElseIf ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "2" Then
                ' Cleared before the check, so on failure DbFile_Path stays empty, as in the
                ' program-folder branch.
                DbFile_Path = ""
                If Not My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(Chr(0), "")) Then
                    MsgBox("[자료파일2]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                    Exit Sub
                Else
                    DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(Chr(0), "")
                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
                    MMnu자료파일2.Checked = True
                    Call MainSijak()

                End If
            ElseIf ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "3" Then
                DbFile_Path = ""
                If Not My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(Chr(0), "")) Then
                    MsgBox("[자료파일3]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                    Exit Sub
                Else
                    DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(Chr(0), "")
                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
                    MMnu자료파일3.Checked = True
                    Call MainSijak()

                End If
            Else
                ' Fallback for unrecognized fsDbPathStart values, mirroring the "1" branch.
                DbFile_Path = My.Application.Info.DirectoryPath & "\fsched.mdb"
                If Not My.Computer.FileSystem.FileExists(DbFile_Path) Then
                    MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                    DbFile_Path = ""
                    Exit Sub
                Else
                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
                    MMnu자료파일1.Checked = True
                    Call MainSijak()
                End If
            End If

        Catch ex As Exception
            ' Any exception during setup, including one from MainSijak, is shown as a message and
            ' the form stays open.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
