' Handles the main MDI window's view and tools menu clicks: stepping the active calendar child by
' a year, toolbar visibility, FrmDaily's three splitter layouts, opening frmJusoMain and frmMemo
' behind an optional password check, and switching to 자료파일1. Layout handlers read and write
' splitter proportions through ReadIni/WriteIni on IniFileName section "fsched", and wrap their
' changes in the shared iM_선택사항보기 flag. The password paths read T_Option and T_Option2 through db,
' calling DbOpen first when Db_Open_Plag is False, and show a form after frmLogin only when
' blnPass_Plag is True. Switching data files closes the child forms and the database before
' MainSijak runs again.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps the active child back one year. With no MDI child or with frmFind active nothing
    ''' happens, and any other child name falls through with no effect.
    ''' </summary>
    Private Sub MnuD이전해이동_Click(sender As Object, e As EventArgs) Handles MnuD이전해이동.Click
        Dim frm As Form

        frm = Me.ActiveMdiChild
        If frm Is Nothing OrElse frm.Name = "frmFind" Then Exit Sub
        If ActiveMdiChild.Name = "FrmDaily" Then
            ' DateAdd keeps the month and day where it can: from 29 February 2024 it gives 28
            ' February 2023, and SetDate moves the calendar selection there.
            FrmDaily.MCalen.SetDate(DateAdd(DateInterval.Year, -1, FrmDaily.MCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "FrmWeekly" Then
            FrmWeekly.WeekCalen.SetDate(DateAdd(DateInterval.Year, -1, FrmWeekly.WeekCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "FrmMonthly" Then
            ' The monthly view steps through its own method rather than a calendar SetDate.
            FrmMonthly.Move이전해()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of MnuD이전해이동_Click with +1 year, behind the same no-child and frmFind guard.
    ''' </summary>
    Private Sub MnuD다음해이동_Click(sender As Object, e As EventArgs) Handles MnuD다음해이동.Click
        Dim frm As Form

        frm = Me.ActiveMdiChild
        If frm Is Nothing OrElse frm.Name = "frmFind" Then Exit Sub
        If ActiveMdiChild.Name = "FrmDaily" Then
            FrmDaily.MCalen.SetDate(DateAdd(DateInterval.Year, 1, FrmDaily.MCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "FrmWeekly" Then
            FrmWeekly.WeekCalen.SetDate(DateAdd(DateInterval.Year, 1, FrmWeekly.WeekCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "FrmMonthly" Then
            FrmMonthly.Move다음해()
        End If
    End Sub

    Private Sub LblLink2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblLink2.LinkClicked
        Process_Start_Link("http://www.scheduler-home.example")
    End Sub

    ''' <summary>
    ''' The toolbar and lblLink2 are always kept opposite: when the toolbar shows, the link hides,
    ''' and the other way round.
    ''' </summary>
    Private Sub Mnu툴바숨기기_Click(sender As Object, e As EventArgs) Handles Mnu툴바숨기기.Click
        If Mnu툴바숨기기.Checked = False Then
            ToolStrip.Visible = True
            WriteIni(IniFileName, "fsched", "bnlMainToolbarHide", "True")
            lblLink2.Visible = False
        Else
            ToolStrip.Visible = False
            WriteIni(IniFileName, "fsched", "bnlMainToolbarHide", "False")
            lblLink2.Visible = True
        End If
        ' This write runs after either branch, so bnlMainToolbarHide ends up holding the menu's
        ' Checked value as text ("True" or "False"), not the value written just above.
        WriteIni(IniFileName, "fsched", "bnlMainToolbarHide", CStr(Mnu툴바숨기기.Checked))

        ' Clearing TsTxtFilter drops any active filter text, whichever branch ran.
        TsTxtFilter.Text = ""
    End Sub

    Private Sub CtMenu_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CtMenu.Opening

    End Sub


    Private Sub Mnu이전데이타_Click(sender As Object, e As EventArgs) Handles Mnu이전데이타.Click

    End Sub

    ''' <summary>
    ''' Shared with tMnu특기사항만. Sets iM_선택사항보기 and leaves it True; in this file only Mnu화면복귀 and
    ''' Mnu일별넓이초기화 set it back to False.
    ''' </summary>
    Private Sub Mnu특기사항만_Click(sender As Object, e As EventArgs) Handles Mnu특기사항만.Click, tMnu특기사항만.Click
        Try
            iM_선택사항보기 = True
            ' Setting Spc2's splitter to the container's full width gives the first panel all the
            ' space. Any exception from the setter is swallowed by the empty Catch, and the layout
            ' stays as it was at that point.
            FrmDaily.Spc2.SplitterDistance = FrmDaily.Spc2.Width
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Mnu일정만_Click(sender As Object, e As EventArgs) Handles Mnu일정만.Click, tMnu일정만.Click
        Try
            iM_선택사항보기 = True
            ' Collapses Spc2's first panel first, then pushes Spc3's splitter to its full width,
            ' so Spc3's first panel takes the view.
            FrmDaily.Spc2.SplitterDistance = 0
            FrmDaily.Spc3.SplitterDistance = FrmDaily.Spc3.Width
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Mnu추진사항만_Click(sender As Object, e As EventArgs) Handles Mnu추진사항만.Click, tMnu추진사항만.Click
        Try
            iM_선택사항보기 = True
            ' With both splitters at 0, both first panels collapse and Spc3's second panel fills
            ' the view.
            FrmDaily.Spc2.SplitterDistance = 0
            FrmDaily.Spc3.SplitterDistance = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores FrmDaily's splitters from the values saved by Mnu일별넓이초기화, or from defaults, using
    ''' strSpcVertical to choose a horizontal or vertical layout.
    ''' </summary>
    Private Sub Mnu화면복귀_Click(sender As Object, e As EventArgs) Handles Mnu화면복귀.Click, tMnu화면복귀.Click
        Dim strSpc1Height As String
        Try
            iM_선택사항보기 = True
            ' IIf evaluates every argument, so the key is read three times. Values below 1 or
            ' above 10000 fall back to 200, as does text that Val reads as 0. For example, "abc"
            ' gives 200 and "350" gives 350 pixels.
            strSpc1Height = CStr(IIf((Val(ReadIni(IniFileName, "fsched", "strSpc1Height", "200")) < 1) Or (Val(ReadIni(IniFileName, "fsched", "strSpc1Height", "200")) > 10000), 200, ReadIni(IniFileName, "fsched", "strSpc1Height", "200")))
            FrmDaily.Spc1.SplitterDistance = CInt(Val(strSpc1Height))

            ' strSpcVertical "1", or a missing key because the default is "1", selects horizontal
            ' splitters; any other value selects vertical ones.
            If Trim(ReadIni(IniFileName, "fsched", "strSpcVertical", "1")) = "1" Then
                Try
                    FrmDaily.Spc2.Orientation = Orientation.Horizontal
                    FrmDaily.Spc3.Orientation = Orientation.Horizontal
                    ' Same range check with a default of 50. The stored value is a percentage of
                    ' Spc2's height, not pixels.
                    strSpc1Height = CStr(IIf((Val(ReadIni(IniFileName, "fsched", "strSpc2Height", "50")) < 1) Or (Val(ReadIni(IniFileName, "fsched", "strSpc2Height", "50")) > 10000), 50, ReadIni(IniFileName, "fsched", "strSpc2Height", "50")))
                    '-> strSpc1Height 2 는 퍼센트 이다. (전체창을 높이 50퍼센트 만큼 벌려라는 의미)
                    FrmDaily.Spc2.SplitterDistance = CInt(FrmDaily.Spc2.Height * Val(strSpc1Height) / 100)
                    ' Spc3 uses its own percentage, applied to its own height after Spc2 has been
                    ' resized.
                    strSpc1Height = CStr(IIf((Val(ReadIni(IniFileName, "fsched", "strSpc3Height", "50")) < 1) Or (Val(ReadIni(IniFileName, "fsched", "strSpc3Height", "50")) > 10000), 50, ReadIni(IniFileName, "fsched", "strSpc3Height", "50")))
                    FrmDaily.Spc3.SplitterDistance = CInt(FrmDaily.Spc3.Height * Val(strSpc1Height) / 100)
                Catch ex As Exception
                    ' If any step above throws, both splitters drop to half their height, the
                    ' orientation is set again, and 50 is written back so the next restore reads
                    ' 50.
                    FrmDaily.Spc2.SplitterDistance = CInt(FrmDaily.Spc2.Height * 50 / 100)
                    FrmDaily.Spc3.SplitterDistance = CInt(FrmDaily.Spc3.Height * 50 / 100)
                    FrmDaily.Spc2.Orientation = Orientation.Horizontal
                    FrmDaily.Spc3.Orientation = Orientation.Horizontal

                    WriteIni(IniFileName, "fsched", "strSpc2Height", "50")
                    WriteIni(IniFileName, "fsched", "strSpc3Height", "50")
                End Try
            Else
                Try
                    FrmDaily.Spc2.Orientation = Orientation.Vertical
                    FrmDaily.Spc3.Orientation = Orientation.Vertical
                    ' The vertical layout keeps separate Width keys, so horizontal and vertical
                    ' proportions are stored independently. Here the percentage is applied to
                    ' Width.
                    strSpc1Height = CStr(IIf((Val(ReadIni(IniFileName, "fsched", "strSpc2Width", "50")) < 1) Or (Val(ReadIni(IniFileName, "fsched", "strSpc2Width", "50")) > 10000), 50, ReadIni(IniFileName, "fsched", "strSpc2Width", "50")))

                    FrmDaily.Spc2.SplitterDistance = CInt(FrmDaily.Spc2.Width * Val(strSpc1Height) / 100)
                    strSpc1Height = CStr(IIf((Val(ReadIni(IniFileName, "fsched", "strSpc3Width", "50")) < 1) Or (Val(ReadIni(IniFileName, "fsched", "strSpc3Width", "50")) > 10000), 50, ReadIni(IniFileName, "fsched", "strSpc3Width", "50")))
                    FrmDaily.Spc3.SplitterDistance = CInt(FrmDaily.Spc3.Width * Val(strSpc1Height) / 100)
                Catch ex As Exception
                    FrmDaily.Spc2.SplitterDistance = CInt(FrmDaily.Spc2.Width * 50 / 100)
                    FrmDaily.Spc3.SplitterDistance = CInt(FrmDaily.Spc3.Width * 50 / 100)
                    FrmDaily.Spc2.Orientation = Orientation.Vertical
                    FrmDaily.Spc3.Orientation = Orientation.Vertical

                    WriteIni(IniFileName, "fsched", "strSpc2Width", "50")
                    WriteIni(IniFileName, "fsched", "strSpc3Width", "50")
                End Try
            End If

            ' The flag is reset both on success and in the outer Catch, so it ends False either
            ' way.
            iM_선택사항보기 = False
        Catch ex As Exception
            MsgBox(Err.Description)
            iM_선택사항보기 = False
        End Try
    End Sub

    ''' <summary>
    ''' Resets FrmDaily's layout to fixed proportions and saves them, so a later Mnu화면복귀 reproduces
    ''' this layout.
    ''' </summary>
    Private Sub Mnu일별넓이초기화_Click(sender As Object, e As EventArgs) Handles Mnu일별넓이초기화.Click
        Dim strSpc1Height As String
        iM_선택사항보기 = True
        strSpc1Height = CStr(IIf((Val(ReadIni(IniFileName, "fsched", "strSpc1Height", "200")) < 1) Or (Val(ReadIni(IniFileName, "fsched", "strSpc1Height", "200")) > 10000), 200, ReadIni(IniFileName, "fsched", "strSpc1Height", "200")))
        FrmDaily.Spc1.SplitterDistance = CInt(Val(strSpc1Height))

        If Trim(ReadIni(IniFileName, "fsched", "strSpcVertical", "1")) = "1" Then
            ' Example: with Spc2 600 pixels tall, 600 * 29.1 / 100 = 174.6, which CInt rounds to
            ' 175. The distance is taken from the current size before the orientation is applied.
            FrmDaily.Spc2.SplitterDistance = CInt(FrmDaily.Spc2.Height * 29.1 / 100)
            FrmDaily.Spc3.SplitterDistance = CInt(FrmDaily.Spc3.Height * 48.25 / 100)
            FrmDaily.Spc2.Orientation = Orientation.Horizontal
            FrmDaily.Spc3.Orientation = Orientation.Horizontal

            ' These are the percentages just applied, written to the keys Mnu화면복귀 reads for the
            ' horizontal layout.
            WriteIni(IniFileName, "fsched", "strSpc2Height", "29.1")
            WriteIni(IniFileName, "fsched", "strSpc3Height", "48.25")
        Else
            ' The vertical branch measures Width and writes the Width keys instead.
            FrmDaily.Spc2.SplitterDistance = CInt(FrmDaily.Spc2.Width * 27.22 / 100)
            FrmDaily.Spc3.SplitterDistance = CInt(FrmDaily.Spc3.Width * 54.77 / 100)
            FrmDaily.Spc2.Orientation = Orientation.Vertical
            FrmDaily.Spc3.Orientation = Orientation.Vertical

            WriteIni(IniFileName, "fsched", "strSpc2Width", "27.22")
            WriteIni(IniFileName, "fsched", "strSpc3Width", "54.77")
        End If
        ' There is no Try in this handler, so an exception above leaves iM_선택사항보기 True.
        iM_선택사항보기 = False
    End Sub

    Private Sub Mnu경구편집_Click(sender As Object, e As EventArgs) Handles Mnu경구편집.Click
        Call Sub경구편집()
    End Sub

    Private Sub Sub경구편집()
        Dim sFilePath As String '--->파일 경로 
        Try
            ' phrase.txt is looked for beside the executable. Any exception from
            ' Process_Start_Link is shown in a message box titled with this form's Text.
            sFilePath = My.Application.Info.DirectoryPath & "\phrase.txt"
            Process_Start_Link(sFilePath)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub Mnu기부안내_Click(sender As Object, e As EventArgs) Handles Mnu후원안내.Click
        frmAbout.ShowDialog(Me, "후원")
    End Sub

    Private Sub Mnu주소록_Click(sender As Object, e As EventArgs) Handles Mnu주소록.Click
        Call Show주소록()
    End Sub

    Private Sub Mnu메모관리_Click(sender As Object, e As EventArgs) Handles Mnu메모관리.Click
        Call Show메모관리()
    End Sub

    ''' <summary>
    ''' Shows frmJusoMain, or activates it if it is already visible, after an optional password
    ''' check. TsTxtFilter is cleared first.
    ''' </summary>
    Private Sub Show주소록()
        Dim RdrSet As OleDb.OleDbDataReader
        Dim flag_Plag As String = ""
        Dim Option_Password As String = ""
        TsTxtFilter.Text = "" '--->필터에 걸린것 해제함. 
        '-----암호 요구 여부 확인-------------
        If Not Db_Open_Plag Then DbOpen()

        ' Only the first row of T_Option is read. With no row, the password stays empty.
        RdrSet = db.ExecuteReader("Select f_비번 from T_Option")
        If RdrSet.Read Then
            Option_Password = Trim(CStr(RdrSet("f_비번")))
        End If
        RdrSet.Close()

        ' f_명함열람확인 decides whether the password is asked. With no row, flag_Plag stays "", which
        ' is not "0", so the password check still applies.
        RdrSet = db.ExecuteReader("Select f_명함열람확인 from T_Option2")
        If RdrSet.Read Then
            flag_Plag = Trim(CStr(RdrSet("f_명함열람확인")))
        End If
        RdrSet.Close()

        '--------------------------------------
        If Trim(flag_Plag) = "0" Then
            '1:비밀번호 확인, 0:확인 없이
            If frmJusoMain.Visible = True Then
                frmJusoMain.Activate()
            Else
                frmJusoMain.Show()
            End If
        Else
            ' An empty stored password skips the dialog even when the flag asks for it.
            If Trim(Option_Password) = "" Then
                If frmJusoMain.Visible = True Then
                    frmJusoMain.Activate()
                Else
                    frmJusoMain.Show()
                End If

            Else
                ' Cleared before the dialog so that only a True set while frmLogin was open shows
                ' the form. Otherwise the form stays closed.
                blnPass_Plag = False
                frmLogin.ShowDialog(Me, Option_Password, "tray")
                If blnPass_Plag Then
                    If frmJusoMain.Visible = True Then
                        frmJusoMain.Activate()
                    Else
                        frmJusoMain.Show()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as Show주소록, but for frmMemo and gated by f_메모열람확인 in T_Option2.
    ''' </summary>
    Private Sub Show메모관리()
        Dim RdrSet As OleDb.OleDbDataReader
        Dim flag_Plag As String = ""
        Dim Option_Password As String = ""
        TsTxtFilter.Text = "" '--->필터에 걸린것 해제함.
        '-----암호 요구 여부 확인-------------
        If Not Db_Open_Plag Then DbOpen()
        RdrSet = db.ExecuteReader("Select f_비번 from T_Option")
        If RdrSet.Read Then
            Option_Password = Trim(CStr(RdrSet("f_비번")))
        End If
        RdrSet.Close()

        RdrSet = db.ExecuteReader("Select f_메모열람확인 from T_Option2")
        If RdrSet.Read Then
            flag_Plag = Trim(CStr(RdrSet("f_메모열람확인")))
        End If
        RdrSet.Close()
        '--------------------------------------
        If Trim(flag_Plag) = "0" Then
            '1:비밀번호 확인, 0:확인 없이
            If frmMemo.Visible = True Then
                frmMemo.Activate()
            Else
                frmMemo.Show()
            End If
        Else
            If Trim(Option_Password) = "" Then
                If frmMemo.Visible = True Then
                    frmMemo.Activate()
                Else
                    frmMemo.Show()
                End If

            Else
                blnPass_Plag = False
                frmLogin.ShowDialog(Me, Option_Password, "tray")
                If blnPass_Plag Then
                    If frmMemo.Visible = True Then
                        frmMemo.Activate()
                    Else
                        frmMemo.Show()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Mnu빠른날짜이동_Click(sender As Object, e As EventArgs) Handles Mnu빠른날짜이동.Click
        frmDateMove.ShowDialog()
    End Sub

    Private Sub FTP자료업로드ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FTP자료업로드ToolStripMenuItem.Click
        FtpUp()
    End Sub

    Private Sub FTP자료다운로드ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FTP자료다운로드ToolStripMenuItem.Click
        FtpDown()
    End Sub

    ''' <summary>
    ''' Tray menu entry. With the main window visible it uses Show주소록's check; when the window is
    ''' hidden it first applies the f_트레이비번 setting from T_Option.
    ''' </summary>
    Private Sub CtMnu주소록_Click(sender As Object, e As EventArgs) Handles ctMnu주소록.Click
        Try
            If Me.Visible = True Then
                Call Show주소록()
            Else

                Dim RdrSet As OleDb.OleDbDataReader
                Dim flag_Plag As String = ""
                Dim Option_Password As String = ""

                If Not Db_Open_Plag Then DbOpen()

                ' ExecuteReader2 reads the password and the tray flag from one row of T_Option.
                RdrSet = db.ExecuteReader2("Select f_비번,f_트레이비번 from T_Option")
                If RdrSet.Read Then
                    Option_Password = Trim(CStr(RdrSet("f_비번")))
                    flag_Plag = Trim(CStr(RdrSet("f_트레이비번")))
                End If
                RdrSet.Close()

                If Trim(flag_Plag) = "0" Then '1:비밀번호 확인, 0:확인 없이
                    ' Show주소록 still runs its own T_Option2 check, so f_명함열람확인 can still bring up
                    ' the password dialog here.
                    Call Show주소록()
                    Exit Sub
                End If

                If Trim(Option_Password) = "" Then
                    Call Show주소록()
                Else
                    ' After a successful tray login, frmJusoMain is shown directly, without
                    ' Show주소록's second check and without clearing the filter.
                    blnPass_Plag = False
                    frmLogin.ShowDialog(Me, Option_Password, "tray")
                    If blnPass_Plag Then
                        frmJusoMain.Show()
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    ''' <summary>
    ''' Same tray logic as CtMnu주소록_Click, but opening frmMemo and gated through Show메모관리.
    ''' </summary>
    Private Sub CtMnu메모관리_Click(sender As Object, e As EventArgs) Handles ctMnu메모관리.Click
        Try
            If Me.Visible = True Then
                Call Show메모관리()
            Else
                Dim RdrSet As OleDb.OleDbDataReader
                Dim flag_Plag As String = ""
                Dim Option_Password As String = ""

                If Not Db_Open_Plag Then DbOpen()
                RdrSet = db.ExecuteReader2("Select f_비번,f_트레이비번 from T_Option")
                If RdrSet.Read Then
                    Option_Password = Trim(CStr(RdrSet("f_비번")))
                    flag_Plag = Trim(CStr(RdrSet("f_트레이비번")))
                End If
                RdrSet.Close()

                If Trim(flag_Plag) = "0" Then '1:비밀번호 확인, 0:확인 없이
                    Call Show메모관리()
                    Exit Sub
                End If

                If Trim(Option_Password) = "" Then
                    Call Show메모관리()
                Else
                    blnPass_Plag = False
                    frmLogin.ShowDialog(Me, Option_Password, "tray")
                    If blnPass_Plag Then
                        frmMemo.Show()
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    '--------------------------------------------->자료파일 변경
    Private Sub MMnu자료파일변경_Click(sender As Object, e As EventArgs) Handles MMnu자료파일변경.Click
        frmFileSel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Switches the data file to fsched.mdb in the program folder and restarts through MainSijak.
    ''' </summary>
    Private Sub Mnu자료파일1_Click(sender As Object, e As EventArgs) Handles MMnu자료파일1.Click
        '---------------------->자료파일1
        Try
            ' Refuses only when a connection already exists and 자료파일1 is the checked item. If
            ' another file item is checked, the switch goes ahead.
            If Bln_DB처음연결 And MMnu자료파일1.Checked = True Then
                'DbFile_Path로 db연결이 되면
                MsgBox("이미 자료파일1이 실행중입니다.")
                Exit Sub
            End If

            If MsgBox("자료파일 선택은 주의 하셔야 합니다." & vbNewLine & vbNewLine & "현재 실행중인 자료파일이 있다면 종료하고 선택한 자료파일1(프리스케줄러 실행폴더에 있는 파일)을 실행합니다." & vbNewLine & vbNewLine & vbNewLine &
               "선택하신 자료파일1을 불러오시겠습니까?", MsgBoxStyle.Question + vbYesNo, "확인") = vbNo Then
                Exit Sub
            End If

            ' The child forms are closed first. Main종료시실행 then runs only if a connection was made,
            ' and DbClose only if Db_Open_Plag is set.
            frmJusoMain.Close()
            frmMemo.Close()
            FrmDaily.Close()
            FrmWeekly.Close()
            FrmMonthly.Close()
            frmFind.Close()

            If Bln_DB처음연결 Then Call Main종료시실행()
            If Db_Open_Plag Then Call DbClose()
            ' Menus and the toolbar are disabled here. If the file check below fails, the handler
            ' exits with them still disabled.
            Bln_DB처음연결 = False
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

            ' The path is always the executable's folder, whatever file was in use before.
            DbFile_Path = My.Application.Info.DirectoryPath & "\fsched.mdb"

            If Not My.Computer.FileSystem.FileExists(DbFile_Path) Then
                MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                ' DbFile_Path is cleared, so no path to a missing file remains set.
                DbFile_Path = ""
                Exit Sub
            End If

            ' Both connection strings point to the same file. Mode=Share Deny None opens it
            ' without denying other connections.
            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" + DbFile_Path + "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"

            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" + DbFile_Path + "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"

            ' The check marks are set before MainSijak, so the three file items show 자료파일1 as the
            ' active one.
            MMnu자료파일1.Checked = True
            MMnu자료파일2.Checked = False
            MMnu자료파일3.Checked = False

            Call MainSijak()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

End Class
