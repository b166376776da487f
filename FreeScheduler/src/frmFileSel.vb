''' <summary>
''' Lets the user pick which of three Access database files the scheduler opens: the fsched.mdb in
''' the application folder (choice 1) or one of two user-entered paths (choices 2 and 3). The load
''' handler fills the path boxes and radio buttons from the "fsched" section of the ini file. Save
''' and OK both validate the selected choice and write fsDbPathStart, fsDbPath2 and fsDbPath3 back
''' to that file. OK then closes the child forms, ends the current database session, disables the
''' main menus, and reconnects using the path read back from the ini. That reconnect sets the shared
''' DbFile_Path, m_strConn and m_strConn2 before calling FrmMain.MainSijak.
''' </summary>
Public Class frmFileSel
    ''' <summary>
    ''' NUL characters are removed from each path read from the ini before it is trimmed and shown.
    ''' </summary>
    Private Sub frmFileSel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The label only displays the fixed default location; choice 1 always uses this path
            ' and never a user-entered one.
            LblFs.Text = My.Application.Info.DirectoryPath & "\fsched.mdb"
            txtUser2.Text = Trim(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(Chr(0), ""))
            txtUser3.Text = Trim(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(Chr(0), ""))

            ' A missing or blank fsDbPathStart counts as choice 1, so a fresh ini selects the
            ' application-folder file. A value such as "4" matches no branch, and this code then
            ' checks no button.
            If Trim(ReadIni(IniFileName, "fsched", "fsDbPathStart", "")) = "" Or Trim(ReadIni(IniFileName, "fsched", "fsDbPathStart", "")) = "1" Then
                rbtnFsPath.Checked = True
            ElseIf Trim(ReadIni(IniFileName, "fsched", "fsDbPathStart", "")) = "2" Then
                rbtnUser2.Checked = True
            ElseIf Trim(ReadIni(IniFileName, "fsched", "fsDbPathStart", "")) = "3" Then
                rbtnUser3.Checked = True
            End If
        Catch ex As Exception
            ' Any exception while reading the ini is only reported, and the form stays open with
            ' whatever was filled so far.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub rbtnFsPath_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnFsPath.CheckedChanged, rbtnUser2.CheckedChanged, rbtnUser3.CheckedChanged
    End Sub

    ''' <summary>
    ''' Validates and saves like btnSave_Click, then tears down the open database and reopens using
    ''' the saved choice.
    ''' </summary>
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Dim myTem As MsgBoxResult

        myTem = MsgBox("자료파일 위치 변경은 주의 하셔야 합니다." & vbCrLf &
                "" & vbCrLf &
                "자료파일 위치 변경후 옵션에서 프리스케줄러 타이틀 변경을 하시면 구분이 편합니다." & vbCrLf &
                "" & vbCrLf &
                "" & vbCrLf &
                "선택하신 설정대로 자료파일 위치를 저장 후 해당파일로 실행하시겠습니까?", vbYesNo + vbQuestion, "확인")

        ' Answering No leaves the ini and the open database untouched.
        If myTem = vbNo Then
            Exit Sub
        End If

        ' A chosen user path must be non-blank and name an existing file. Any failure exits before
        ' the ini is written, so the previous settings remain.
        If rbtnUser2.Checked = True Then
            If Trim(txtUser2.Text) = "" Then
                MsgBox("선택한 자료파일2의 지정 위치의 내용이 없습니다.")
                Exit Sub
            End If
            If Not My.Computer.FileSystem.FileExists(txtUser2.Text) Then
                MsgBox("선택한 자료파일2의 지정 위치가 잘못 되었습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "2")
        ElseIf rbtnUser3.Checked = True Then
            If Trim(txtUser3.Text) = "" Then
                MsgBox("선택한 자료파일3의 지정 위치의 내용이 없습니다.")
                Exit Sub
            End If

            If Not My.Computer.FileSystem.FileExists(txtUser3.Text) Then
                MsgBox("선택한 자료파일3의 지정 위치가 잘못 되었습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "3")
        Else
            ' Choice 1 only requires fsched.mdb to exist in the application folder.
            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\fsched.mdb") Then
                MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "1")
        End If
        ' Both user paths are stored whichever choice is selected, so the text of an unselected
        ' box is saved too, even when blank.
        WriteIni(IniFileName, "fsched", "fsDbPath2", Trim(txtUser2.Text))
        WriteIni(IniFileName, "fsched", "fsDbPath3", Trim(txtUser3.Text))


        ' The child forms are closed before the database session below is ended.
        frmJusoMain.Close()
        frmMemo.Close()
        FrmDaily.Close()
        FrmWeekly.Close()
        FrmMonthly.Close()
        frmFind.Close()

        ' The shutdown routine runs only when a first connection was recorded. The flag is reset
        ' afterwards so it does not run again until a new connection is made.
        If Bln_DB처음연결 = True Then
            FrmMain.Main종료시실행()
        End If

        ' DbClose is called only when Db_Open_Plag shows a database is open.
        If Db_Open_Plag = True Then
            DbClose()
        End If
        Bln_DB처음연결 = False

        ' Menus and the tool strip are disabled while no database is connected. This method
        ' re-enables none of them, so an exit on a missing file below leaves them disabled.
        FrmMain.MMnu인쇄.Enabled = False
        FrmMain.Mnu자료파일압축.Enabled = False
        FrmMain.MMnu자료백업.Enabled = False
        FrmMain.MMnu자료복구.Enabled = False
        FrmMain.Mnu트레이.Enabled = False

        FrmMain.EditMenu.Enabled = False          '리본바 사용불가로 변화
        FrmMain.ViewMenu.Enabled = False          '리본바 사용불가로 변화
        FrmMain.ToolsMenu.Enabled = False         '리본바 사용불가로 변화
        FrmMain.FilterMenu.Enabled = False        '리본바 사용불가로 변화
        FrmMain.HelpMenu.Enabled = False          '리본바 사용불가로 변화
        FrmMain.HelpMenu.Enabled = False          '리본바 사용불가로 변화
        FrmMain.ToolStrip.Enabled = False         '리본바 사용불가로 변화

        ' All three file checks are cleared here, and the branch that connects checks exactly one.
        FrmMain.MMnu자료파일1.Checked = False
        FrmMain.MMnu자료파일2.Checked = False
        FrmMain.MMnu자료파일3.Checked = False

        ' The choice is read back from the ini rather than taken from the radio buttons, so the
        ' value just written decides which file is opened. This value is compared untrimmed,
        ' unlike in the load handler.
        If ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "" Or ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "1" Then

            DbFile_Path = My.Application.Info.DirectoryPath & "\fsched.mdb"

            If Not My.Computer.FileSystem.FileExists(DbFile_Path) Then
                MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                DbFile_Path = ""
                Exit Sub
            End If


            ' Both connection strings are identical and point at the chosen file, with Data Source
            ' wrapped in single quotes.
            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"

            FrmMain.MMnu자료파일1.Checked = True
            FrmMain.MainSijak()
        ElseIf ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "2" Then
            ' When fsDbPath2 is missing, the default "없음" is used, which names no existing file,
            ' so the check fails. On failure DbFile_Path is cleared and the form stays open with
            ' no database connected.
            If Not My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "없음").Replace(Chr(0), "")) Then
                MsgBox("[자료파일2]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                DbFile_Path = ""
                Exit Sub
            End If
            DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(Chr(0), "")

            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"


            FrmMain.MMnu자료파일2.Checked = True
            FrmMain.MainSijak()
        ElseIf ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "3" Then

            ' Same check as choice 2, applied to fsDbPath3.
            If Not My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "없음").Replace(Chr(0), "")) Then
                MsgBox("[자료파일3]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                DbFile_Path = ""
                Exit Sub
            End If
            DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(Chr(0), "")

            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"


            FrmMain.MMnu자료파일3.Checked = True

            FrmMain.MainSijak()
        End If
        Me.Close()

    End Sub
    ''' <summary>
    ''' Browses for the second path. If the box holds an existing file, the dialog starts in that
    ''' file's folder, e.g. "D:\s\fsched.mdb" gives "D:\s". Otherwise the box text itself is used as
    ''' the folder.
    ''' </summary>
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind2.Click

        With Me.OFDial
            .Reset()

            .InitialDirectory = If(My.Computer.FileSystem.FileExists(txtUser2.Text), System.IO.Path.GetDirectoryName(txtUser2.Text), txtUser2.Text)
            .AddExtension = False
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            ' The filter matches only files named exactly fsched.mdb.
            .Filter = "스케줄러자료파일1(fsched.mdb)|fsched.mdb"

            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .Title = "프리스케줄러 파일(fsched.mdb)을 선택하세요."
            .ValidateNames = True


            If .ShowDialog() = DialogResult.OK Then
                ' The box changes only when the dialog returns OK; Cancel keeps the old text.
                txtUser2.Text = .FileName

            End If

        End With

    End Sub

    ''' <summary>
    ''' Applies the same confirmation, validation and ini writes as BtnOk_Click but leaves the
    ''' current database open. It then calls FrmMain.Mnu자료파일활성화.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim myTem As MsgBoxResult

        myTem = MsgBox("자료파일 위치 변경은 주의 하셔야 합니다." & vbCrLf &
                "" & vbCrLf &
                "자료파일 위치 변경후 옵션에서 프리스케줄러 타이틀 변경을 하시면 구분이 편합니다." & vbCrLf &
                "" & vbCrLf &
                "" & vbCrLf &
                "선택하신 설정대로 자료파일 위치를 저장하시겠습니까?", vbYesNo + vbQuestion, "확인")

        If myTem = vbNo Then
            Exit Sub
        End If

        If rbtnUser2.Checked = True Then
            If Trim(txtUser2.Text) = "" Then
                MsgBox("선택한 자료파일2의 지정 위치의 내용이 없습니다.")
                Exit Sub
            End If
            If Not My.Computer.FileSystem.FileExists(txtUser2.Text) Then
                MsgBox("선택한 자료파일2의 지정 위치가 잘못 되었습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "2")
        ElseIf rbtnUser3.Checked = True Then
            If Trim(txtUser3.Text) = "" Then
                MsgBox("선택한 자료파일3의 지정 위치의 내용이 없습니다.")
                Exit Sub
            End If

            If Not My.Computer.FileSystem.FileExists(txtUser3.Text) Then
                MsgBox("선택한 자료파일3의 지정 위치가 잘못 되었습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "3")
        Else

            If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\fsched.mdb") Then
                MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "1")

        End If

        ' As in BtnOk_Click, both user paths are saved regardless of the selection.
        WriteIni(IniFileName, "fsched", "fsDbPath2", Trim(txtUser2.Text))
        WriteIni(IniFileName, "fsched", "fsDbPath3", Trim(txtUser3.Text))

        FrmMain.Mnu자료파일활성화()

    End Sub

    ''' <summary>
    ''' Mirrors btnFind_Click for the third path box.
    ''' </summary>
    Private Sub btnFind3_Click(sender As Object, e As EventArgs) Handles btnFind3.Click
        With Me.OFDial
            .Reset()

            .InitialDirectory = If(My.Computer.FileSystem.FileExists(txtUser3.Text), System.IO.Path.GetDirectoryName(txtUser3.Text), txtUser3.Text)
            .AddExtension = False
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            .Filter = "스케줄러자료파일1(fsched.mdb)|fsched.mdb"

            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .Title = "프리스케줄러 파일(fsched.mdb)을 선택하세요."
            .ValidateNames = True


            If .ShowDialog() = DialogResult.OK Then
                txtUser3.Text = .FileName

            End If

        End With

    End Sub

    ''' <summary>
    ''' Only warns about a non-blank path that is not an existing file. The text is kept and focus
    ''' is not held, and blank boxes are accepted.
    ''' </summary>
    Private Sub txtUser2_LostFocus(sender As Object, e As EventArgs) Handles txtUser2.LostFocus

        If Trim(txtUser2.Text) <> "" Then
            If Not My.Computer.FileSystem.FileExists(txtUser2.Text) Then
                MsgBox("자료파일2의 설정이 잘못 되었습니다. 확인하세요.")

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same warning rule as txtUser2_LostFocus, applied to the third path.
    ''' </summary>
    Private Sub txtUser3_LostFocus(sender As Object, e As EventArgs) Handles txtUser3.LostFocus

        If Trim(txtUser3.Text) <> "" Then
            If Not My.Computer.FileSystem.FileExists(txtUser3.Text) Then
                MsgBox("자료파일3의 설정이 잘못 되었습니다. 확인하세요.")
            End If
        End If

    End Sub
End Class
