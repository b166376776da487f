' Handles the main MDI window's menu, toolbar and tray-menu clicks, sending each to a dialog or to
' the active child form (FrmDaily, FrmWeekly, FrmMonthly or frmFind). Several handlers take a date
' from whichever child is active and pass it to the dialog they open, and the today and month-move
' items forward to that child's calendar. Splitter layout and window size are read and written
' through ReadIni/WriteIni under the "fsched" section, while alarm and FTP settings come from
' T_Option and T_Option2 through db.ExecuteReader. Main_Load is set in the Shown handler, and
' SizeChanged saves the window size only once it is set.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms


Partial Public Class FrmMain
    Inherits Form

    Friend WithEvents TslabelFilter As ToolStripLabel

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Stays False until FrmMain_Shown runs with Bln_DB처음연결 true, so resize events raised during
    ''' startup do not overwrite the saved PgmWidth/PgmHieght values.
    ''' </summary>
    Private Main_Load As Boolean
#Enable Warning IDE1006 ' Naming Styles


    ''' <summary>
    ''' Switches both FrmDaily split containers to Vertical when Mnu가로방향 is checked and to
    ''' Horizontal otherwise, then applies the saved splitter percentage for that orientation.
    ''' Panel1 is hidden during the change and made visible again on success and in the outer Catch;
    ''' im_가로세로전환 is True only while the switch runs.
    ''' </summary>
    Private Sub Mnu가로방향_Click(sender As Object, e As EventArgs) Handles Mnu가로방향.Click
        Try
            im_가로세로전환 = True
            FrmDaily.Panel1.Visible = False
            Dim str As String
            If Mnu가로방향.Checked = True Then
                Try
                    FrmDaily.Spc2.Orientation = Orientation.Vertical
                    FrmDaily.Spc3.Orientation = Orientation.Vertical
                    ' The stored value is a percentage of the container width; anything below 1 or
                    ' above 10000 falls back to "50". For example, a stored "30" on a Spc2 600 px
                    ' wide gives a SplitterDistance of 600 * 30 / 100 = 180.
                    str = IIf(Val(ReadIni(IniFileName, "fsched", "strSpc2Width", "50")) < 1 _
                        Or Val(ReadIni(IniFileName, "fsched", "strSpc2Width", "50")) > 10000, "50", ReadIni(IniFileName, "fsched", "strSpc2Width", "50"))
                    FrmDaily.Spc2.SplitterDistance = FrmDaily.Spc2.Width * Val(str) / 100

                    str = IIf(Val(ReadIni(IniFileName, "fsched", "strSpc3Width", "50")) < 1 _
   Or Val(ReadIni(IniFileName, "fsched", "strSpc3Width", "50")) > 10000, "50", ReadIni(IniFileName, "fsched", "strSpc3Width", "50"))
                    FrmDaily.Spc3.SplitterDistance = FrmDaily.Spc3.Width * Val(str) / 100
                Catch ex As Exception
                    FrmDaily.Spc2.Orientation = Orientation.Vertical
                    FrmDaily.Spc3.Orientation = Orientation.Vertical
                    FrmDaily.Spc2.SplitterDistance = FrmDaily.Spc2.Width * 50 / 100
                    FrmDaily.Spc3.SplitterDistance = FrmDaily.Spc3.Width * 50 / 100
                    WriteIni(IniFileName, "fsched", "strSpc2Width", "50")
                    WriteIni(IniFileName, "fsched", "strSpc3Width", "50")
                End Try
            Else
                Try
                    FrmDaily.Spc2.Orientation = Orientation.Horizontal
                    FrmDaily.Spc3.Orientation = Orientation.Horizontal
                    ' Same as the vertical branch, but the percentage applies to the container
                    ' height and uses the strSpc2Height/strSpc3Height keys.
                    str = IIf(Val(ReadIni(IniFileName, "fsched", "strSpc2Height", "50")) < 1 _
                        Or Val(ReadIni(IniFileName, "fsched", "strSpc2Height", "50")) > 10000, "50", ReadIni(IniFileName, "fsched", "strSpc2Height", "50"))
                    FrmDaily.Spc2.SplitterDistance = FrmDaily.Spc2.Height * Val(str) / 100

                    str = IIf(Val(ReadIni(IniFileName, "fsched", "strSpc3Height", "50")) < 1 _
                        Or Val(ReadIni(IniFileName, "fsched", "strSpc3Height", "50")) > 10000, "50", ReadIni(IniFileName, "fsched", "strSpc3Height", "50"))
                    FrmDaily.Spc3.SplitterDistance = FrmDaily.Spc3.Height * Val(str) / 100
                Catch ex As Exception
                    FrmDaily.Spc2.SplitterDistance = FrmDaily.Spc2.Height * 50 / 100
                    FrmDaily.Spc3.SplitterDistance = FrmDaily.Spc3.Height * 50 / 100
                    FrmDaily.Spc2.Orientation = Orientation.Horizontal
                    FrmDaily.Spc3.Orientation = Orientation.Horizontal
                    WriteIni(IniFileName, "fsched", "strSpc2Height", "50")
                    WriteIni(IniFileName, "fsched", "strSpc3Height", "50")
                End Try
            End If

            ' strSpcVertical stores "0" when Mnu가로방향 is checked (Vertical orientation) and "1"
            ' otherwise, using the same check as the branch above.
            If Mnu가로방향.Checked = True Then
                WriteIni(IniFileName, "fsched", "strSpcVertical", "0")
            Else
                WriteIni(IniFileName, "fsched", "strSpcVertical", "1")
            End If
            im_가로세로전환 = False
            FrmDaily.Panel1.Visible = True
        Catch ex As Exception
            FrmDaily.Panel1.Visible = True
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub MMnu특기관리_Click(sender As Object, e As EventArgs) Handles MMnu특기관리.Click
        HolidayShow()
    End Sub

    ''' <summary>
    ''' Opens frmTaskadd for a date taken from the active child: the FrmDaily calendar selection,
    ''' the FrmMonthly picker value, the FrmWeekly selected grid row, or today for frmFind. For any
    ''' other child name SelectedDate keeps its default Date value.
    ''' </summary>
    Private Sub MMnu일정추가_Click(sender As Object, e As EventArgs) Handles MMnu일정추가.Click
        Dim aform As Form
        Dim SelectedDate As Date

        Try
            aform = Me.ActiveMdiChild

            If aform.Name = "FrmDaily" Then
                SelectedDate = FrmDaily.MCalen.SelectionStart.Date
            ElseIf aform.Name = "FrmMonthly" Then
                SelectedDate = FrmMonthly.DtpMdate.Value
            ElseIf aform.Name = "FrmWeekly" Then
                Dim sdate As String
                ' Column 5 of the first selected weekly row holds eight digits of year, month and
                ' day; Mid cuts them at 1–4, 5–6 and 7–8 and joins them with dashes, and VB
                ' converts that string to a Date on assignment.
                sdate = Trim(FrmWeekly.SelectedGrid(5, 0).Value)
                SelectedDate = Mid(sdate, 1, 4) & "-" & Mid(sdate, 5, 2) & "-" & Mid(sdate, 7, 2)
            ElseIf aform.Name = "frmFind" Then
                SelectedDate = Now.Date
            End If
            frmTaskadd.ShowDialog(Me, "", "", "", SelectedDate)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub MMnu추진추가_Click(sender As Object, e As EventArgs) Handles MMnu추진추가.Click

        frmTodoadd.ShowDialog(Me, False, "")
    End Sub

    Private Sub Mnuabout_Click(sender As Object, e As EventArgs) Handles Mnuabout.Click
        frmAbout.ShowDialog(Me, "정보")
    End Sub

    Private Sub FrmMain_Resize(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Work runs only when Bln_DB처음연결 is true. It turns on size saving, shows the filter box and
    ''' label, shows msg특기사항알림 once with a sound, and then starts FtpDown if FTP is enabled in
    ''' T_Option2.
    ''' </summary>
    Private Sub FrmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim f_ftp포트 As String

        f_ftp포트 = "0"
        If Bln_DB처음연결 = True Then
            Main_Load = True
            Visible = True
            ' Mono's toolbar sizes a hosted TextBox by its text (0 px when empty): keep the designer's 100.
            TsTxtFilter.TextBox.MinimumSize = New Size(100, 0)
            TsTxtFilter.TextBox.MaximumSize = New Size(100, 0)
            TsTxtFilter.Visible = True
            TslabelFilter.Visible = True
            Try
                Dim Dr As OleDbDataReader
                ' The notice appears only when there is message text and bln특기사항알림 is still False.
                ' The flag is set True afterwards, so later Shown events skip it.
                If Trim(msg특기사항알림) <> "" And bln특기사항알림 = False Then

                    Dim 알람울림모드, 특기알람기본소리 As String
                    알람울림모드 = ""
                    특기알람기본소리 = ""

                    '메세지뛰우기전 소리플레이 시작
                    Dr = db.ExecuteReader("Select f_알람울림모드, f_특기알람기본소리 from T_Option")
                    If Dr.Read Then
                        알람울림모드 = Dr.Item("f_알람울림모드")
                        ' A stored sound value beginning with "기본파일" selects bell_t.wav in the
                        ' application directory; any other value is used as the sound path itself.
                        If Microsoft.VisualBasic.Left(Dr.Item("f_특기알람기본소리"), 4) = "기본파일" Then
                            특기알람기본소리 = My.Application.Info.DirectoryPath & "\bell_t.wav"
                        Else
                            특기알람기본소리 = Dr.Item("f_특기알람기본소리")
                        End If
                    End If

                    Dr.Close()

                    ' Mode "1" plays the sound once. Any other value, including the empty default
                    ' when T_Option has no row, loops it until Audio.Stop runs.
                    If 알람울림모드 = "1" Then
                        My.Computer.Audio.Play(특기알람기본소리, AudioPlayMode.Background)
                    Else
                        My.Computer.Audio.Play(특기알람기본소리, AudioPlayMode.BackgroundLoop)
                    End If


                    ' The notice heading and today's year.month.day are put before the message
                    ' text; the text is cleared after display so it is not shown again.
                    msg특기사항알림 = "【 특기사항 알림입니다 】" & Now.Date.Year & "." & Now.Date.Month & "." & Now.Date.Day & vbNewLine & msg특기사항알림
                    MsgBox(msg특기사항알림)
                    msg특기사항알림 = ""
                    bln특기사항알림 = True

                    ' MsgBox is modal, so this Stop runs only after the user dismisses the notice,
                    ' which ends a looping sound.
                    My.Computer.Audio.Stop()
                End If


                Dr = db.ExecuteReader("Select f_ftp포트 from T_Option2")
                If Dr.Read Then
                    f_ftp포트 = Trim(Dr.Item("f_ftp포트"))
                End If
                Dr.Close()

                ' A "1" in f_ftp포트 starts FtpDown; if T_Option2 has no row the value stays "0" and
                ' nothing is downloaded.
                If f_ftp포트 = "1" Then
                    FtpDown()
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Keeps lblLink2 10 px from the right edge on every size change. The size is saved only after
    ''' Main_Load and only in the Normal state, so minimized or maximized sizes do not replace the
    ''' restored size. The key is spelled "PgmHieght", and any code that reads it must use that
    ''' exact spelling.
    ''' </summary>
    Private Sub FrmMain_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        lblLink2.Left = Width - lblLink2.Width - 10
        If (Main_Load) _
            AndAlso Not (WindowState = FormWindowState.Minimized) _
            AndAlso Not (WindowState = FormWindowState.Maximized) _
            AndAlso (WindowState = FormWindowState.Normal) Then
            WriteIni(IniFileName, "fsched", "PgmWidth", CStr(Width))
            WriteIni(IniFileName, "fsched", "PgmHieght", CStr(Height))

        End If

    End Sub

    Private Sub 통합검색ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 통합검색ToolStripMenuItem.Click
        Go통합검색()
    End Sub

    Private Sub TSlblLink_Click(sender As Object, e As EventArgs) Handles TSlblLink.Click
        Process_Start_Link("http://www.scheduler-home.example")
    End Sub

    ''' <summary>
    ''' Picks a date the same way as the task dialog, but a failed weekly parse, no active child or
    ''' an unknown child all fall back to today. frmDayMemo serves both memo modes and tells them
    ''' apart by its Text. If it is already open in the other mode, a message is shown and the open
    ''' form is activated instead of being reopened.
    ''' </summary>
    Private Sub MMnu일메모_Click(sender As Object, e As EventArgs) Handles MMnu일메모.Click
        Dim aform As Form
        Dim SelectedDate As Date

        aform = Me.ActiveMdiChild

        If aform Is Nothing Then
            SelectedDate = Now.Date
        ElseIf aform.Name = "FrmDaily" Then
            SelectedDate = FrmDaily.MCalen.SelectionStart.Date
        ElseIf aform.Name = "FrmMonthly" Then
            SelectedDate = FrmMonthly.DtpMdate.Value
        ElseIf aform.Name = "FrmWeekly" Then
            Try
                Dim sdate As String
                sdate = Trim(FrmWeekly.SelectedGrid(5, 0).Value)
                SelectedDate = Mid(sdate, 1, 4) & "-" & Mid(sdate, 5, 2) & "-" & Mid(sdate, 7, 2)
            Catch ex As Exception
                SelectedDate = Now.Date
            End Try
        ElseIf aform.Name = "frmFind" Then
            SelectedDate = Now.Date
        Else
            SelectedDate = Now.Date
        End If

        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "일메모", SelectedDate)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the 일메모 handler with the "월메모" caption. When frmDayMemo is already open as 일메모, it
    ''' shows the same message and activates that form.
    ''' </summary>
    Private Sub MMnu월메모_Click(sender As Object, e As EventArgs) Handles MMnu월메모.Click
        Dim aform As Form
        Dim SelectedDate As Date

        aform = Me.ActiveMdiChild

        If aform Is Nothing Then
            SelectedDate = Now.Date
        ElseIf aform.Name = "FrmDaily" Then
            SelectedDate = FrmDaily.MCalen.SelectionStart.Date
        ElseIf aform.Name = "FrmMonthly" Then
            SelectedDate = FrmMonthly.DtpMdate.Value
        ElseIf aform.Name = "FrmWeekly" Then
            Try
                Dim sdate As String
                sdate = Trim(FrmWeekly.SelectedGrid(5, 0).Value)
                SelectedDate = Mid(sdate, 1, 4) & "-" & Mid(sdate, 5, 2) & "-" & Mid(sdate, 7, 2)
            Catch ex As Exception
                SelectedDate = Now.Date
            End Try
        ElseIf aform.Name = "frmFind" Then
            SelectedDate = Now.Date
        Else
            SelectedDate = Now.Date
        End If

        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", SelectedDate)
        End If
    End Sub

    Private Sub TbtnAlarm_Click(sender As Object, e As EventArgs) Handles TbtnAlarm.Click
        MailAlarm()
    End Sub

    Private Sub TbtnBackup_Click(sender As Object, e As EventArgs) Handles TbtnBackup.Click
        SubBackupShow()
    End Sub

    ''' <summary>
    ''' Clears the filter text before opening the modal backup dialog in "백업" mode; both the toolbar
    ''' button and the menu item call it.
    ''' </summary>
    Public Sub SubBackupShow()
        TsTxtFilter.Text = ""
        frmBackup.ShowDialog(Me, "백업")
    End Sub
    Private Sub MMnu매일의알람_Click(sender As Object, e As EventArgs) Handles MMnu매일의알람.Click
        MailAlarm()
    End Sub

    ''' <summary>
    ''' Clears the filter text, then opens frmmailalarm modally; both the toolbar button and the
    ''' menu item use it.
    ''' </summary>
    Public Sub MailAlarm()
        TsTxtFilter.Text = ""
        frmmailalarm.ShowDialog()
    End Sub
    Private Sub MMnu자료백업_Click(sender As Object, e As EventArgs) Handles MMnu자료백업.Click
        SubBackupShow()
    End Sub

    Private Sub MMnu자료복구_Click(sender As Object, e As EventArgs) Handles MMnu자료복구.Click
        ' Opens the same frmBackup dialog as the backup item, but in "복구" mode, and does not clear
        ' the filter text.
        frmBackup.ShowDialog(Me, "복구")
    End Sub

    Private Sub Mnu도움말_Click(sender As Object, e As EventArgs) Handles Mnu도움말.Click
        Shell("explorer ""http://www.scheduler-home.example/bbs/board.php?bo_table=help""", vbNormalFocus)
    End Sub

    Private Sub MMnu인쇄_Click(sender As Object, e As EventArgs) Handles MMnu인쇄.Click
        SubPrintShow()
    End Sub

    Private Sub Tbtn인쇄_Click(sender As Object, e As EventArgs) Handles Tbtn인쇄.Click
        SubPrintShow()
    End Sub

    ''' <summary>
    ''' Shared by the print menu item and the toolbar button; clears the filter text before opening
    ''' frmPrint modally.
    ''' </summary>
    Public Sub SubPrintShow()
        TsTxtFilter.Text = ""
        frmPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs Main종료시실행, closes the database if Db_Open_Plag is set, and disposes the tray icon so it
    ''' does not linger in the notification area. End then stops the process without the usual
    ''' form-closing events, and the Catch ends it too if any of these steps throws.
    ''' </summary>
    Private Sub Ctmnu종료_Click(sender As Object, e As EventArgs) Handles Ctmnu종료.Click
        Try
            Main종료시실행()
            If Db_Open_Plag = True Then DbClose()
            Nficon.Dispose()
            End
        Catch ex As Exception
            End
        End Try
    End Sub

    ''' <summary>
    ''' Only hides the main window; the tray icon remains, and Ctmnu보이기 brings the window back
    ''' through NFShow.
    ''' </summary>
    Private Sub Ctmnu숨기기_Click(sender As Object, e As EventArgs) Handles Ctmnu숨기기.Click
        Hide()
    End Sub

    Private Sub Ctmnu보이기_Click(sender As Object, e As EventArgs) Handles Ctmnu보이기.Click
        NFShow()
    End Sub

    Private Sub Tbtn주소록_Click(sender As Object, e As EventArgs) Handles tbtn주소록.Click
        Show주소록()
    End Sub

    Private Sub Tbtn메모관리_Click(sender As Object, e As EventArgs) Handles tbtn메모관리.Click
        Show메모관리()
    End Sub

    Private Sub Mnu트레이_Click(sender As Object, e As EventArgs) Handles Mnu트레이.Click
        Hide()
    End Sub

    Private Sub Tbtn트레이_Click(sender As Object, e As EventArgs) Handles tbtn트레이.Click
        ' Unlike Mnu트레이, this button clears the filter text before hiding the window.
        TsTxtFilter.Text = ""
        Hide()
    End Sub

    ''' <summary>
    ''' Reads FTP settings from the first T_Option2 row and f_프로그램종료일자 from T_Option, then opens
    ''' frmFtp in "전송" mode with an empty string in the argument where FtpDown passes f_비번. If
    ''' either table has no row, its values stay empty strings.
    ''' </summary>
    Private Sub FtpUp()
        Dim sql As String
        Dim Dr As OleDbDataReader
        Dim f_ftp주소, f_ftp저장폴더, f_ftp사용자id, f_ftp비번, f_프로그램종료일자 As String

        f_ftp주소 = ""
        f_ftp저장폴더 = ""
        f_ftp사용자id = ""
        f_ftp비번 = ""
        f_프로그램종료일자 = ""

        sql = "Select * from T_Option2"
        Dr = db.ExecuteReader(sql)

        If Dr.Read() Then

            f_ftp주소 = Trim(Dr.Item("f_ftp주소").ToString())
            f_ftp저장폴더 = Trim(Dr.Item("f_ftp저장폴더").ToString())
            f_ftp사용자id = Trim(Dr.Item("f_ftp사용자id").ToString())
            f_ftp비번 = Trim(Dr.Item("f_ftp비번").ToString())

        End If
        Dr.Close()


        sql = "Select f_프로그램종료일자 from T_Option"
        Dr = db.ExecuteReader(sql)

        If Dr.Read() Then
            f_프로그램종료일자 = Trim(Dr.Item("f_프로그램종료일자"))
        End If
        Dr.Close()

        frmFtp.ShowDialog(Me, "전송", f_프로그램종료일자, "", f_ftp주소, f_ftp저장폴더, f_ftp사용자id, f_ftp비번)
    End Sub

    ''' <summary>
    ''' Same gathering as FtpUp, but it also reads f_비번 from T_Option and opens frmFtp in "다운" mode.
    ''' FrmMain_Shown calls it when f_ftp포트 is "1".
    ''' </summary>
    Private Sub FtpDown()
        Dim f_ftp주소, f_ftp저장폴더, f_ftp사용자id, f_ftp비번 As String
        Dim f_프로그램종료일자, f_비번 As String
        Dim sql As String
        Dim Dr As OleDbDataReader

        f_ftp주소 = ""
        f_ftp저장폴더 = ""
        f_ftp사용자id = ""
        f_ftp비번 = ""
        f_프로그램종료일자 = ""
        f_비번 = ""

        sql = "Select * from T_Option2"
        Dr = db.ExecuteReader(sql)


        If Dr.Read() Then
            f_ftp주소 = Trim(Dr.Item("f_ftp주소").ToString())
            f_ftp저장폴더 = Trim(Dr.Item("f_ftp저장폴더").ToString())
            f_ftp사용자id = Trim(Dr.Item("f_ftp사용자id").ToString())
            f_ftp비번 = Trim(Dr.Item("f_ftp비번").ToString())
        End If
        Dr.Close()

        sql = "Select f_프로그램종료일자,f_비번 from T_Option"
        Dr = db.ExecuteReader(sql)

        If Dr.Read() Then
            f_프로그램종료일자 = Trim(Dr.Item("f_프로그램종료일자"))
            f_비번 = Trim(Dr.Item("f_비번"))
        End If
        Dr.Close()

        frmFtp.ShowDialog(Me, "다운", f_프로그램종료일자, f_비번, f_ftp주소, f_ftp저장폴더, f_ftp사용자id, f_ftp비번)
    End Sub

    ''' <summary>
    ''' Does nothing when no child is open or frmFind is active. The Daily and Weekly calendars jump
    ''' to today through SetDate, and FrmMonthly uses its own Move오늘.
    ''' </summary>
    Private Sub MnuD오늘이동_Click(sender As Object, e As EventArgs) Handles MnuD오늘이동.Click
        Dim aform As Form
        aform = Me.ActiveMdiChild

        If aform Is Nothing OrElse aform.Name = "frmFind" Then Exit Sub

        If ActiveMdiChild.Name = "FrmDaily" Then
            FrmDaily.MCalen.SetDate(Now.Date)
        ElseIf ActiveMdiChild.Name = "FrmWeekly" Then
            FrmWeekly.WeekCalen.SetDate(Now.Date)
        ElseIf ActiveMdiChild.Name = "FrmMonthly" Then
            FrmMonthly.Move오늘()
        End If

    End Sub

    Private Sub MnuD이전달이동_Click(sender As Object, e As EventArgs) Handles MnuD이전달이동.Click
        Dim aform As Form
        aform = Me.ActiveMdiChild

        If aform Is Nothing OrElse aform.Name = "frmFind" Then Exit Sub

        If ActiveMdiChild.Name = "FrmDaily" Then
            ' DateAdd by month keeps the day where possible and clamps it to the month's last day,
            ' so day 31 moved back into a 30-day month lands on day 30.
            FrmDaily.MCalen.SetDate(DateAdd(DateInterval.Month, -1, FrmDaily.MCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "FrmWeekly" Then
            FrmWeekly.WeekCalen.SetDate(DateAdd(DateInterval.Month, -1, FrmWeekly.WeekCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "FrmMonthly" Then
            FrmMonthly.Move이전달()
        End If
    End Sub

    Private Sub MnuD다음달이동_Click(sender As Object, e As EventArgs) Handles MnuD다음달이동.Click
        Dim aform As Form
        aform = Me.ActiveMdiChild

        If aform Is Nothing OrElse aform.Name = "frmFind" Then Exit Sub

        If ActiveMdiChild.Name = "FrmDaily" Then
            ' Moves the calendar forward one month with the same day clamping as the
            ' previous-month handler; FrmMonthly handles the move itself through Move다음달.
            FrmDaily.MCalen.SetDate(DateAdd(DateInterval.Month, +1, FrmDaily.MCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "FrmWeekly" Then
            FrmWeekly.WeekCalen.SetDate(DateAdd(DateInterval.Month, +1, FrmWeekly.WeekCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "FrmMonthly" Then
            FrmMonthly.Move다음달()
        End If
    End Sub

End Class
