Option Explicit On
Imports System.Data.OleDb
Imports System.Net
Imports System.Text
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.DateAndTime
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by MainSijak when the days since the last update check reach the configured interval;
    ''' SuB버전확인 reads it to decide whether to launch the updater or open the notice link.
    ''' </summary>
    Dim Web알림실행 As Boolean       '20200126
    ''' <summary>
    ''' Set once in MainSijak from network availability; it gates every web navigation, the version
    ''' check and the forced-update path during startup.
    ''' </summary>
    Dim blnInternetConnect As Boolean

    Friend WithEvents MnuToolbariConView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPhraseView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowserMainOnce20200101 As WebBrowser
    ''' <summary>
    ''' Started only at the end of a successful startup, after the first view has been shown.
    ''' </summary>
    Friend WithEvents TmrWinFocus As Timer
    Friend WithEvents WebBrowserMainOnce20201120 As WebBrowser
    Friend WithEvents WebBrowserMainOnce20200201 As WebBrowser

    ''' <summary>
    ''' Runs startup in a fixed order: read T_Option, check the data file's version, open the web
    ''' pages, ask for the password, run the schema steps, then enable menus and show the first
    ''' view. Any exception lands in the final Catch, which shows a message, and the rest of startup
    ''' is skipped.
    ''' </summary>
    Sub MainSijak()
        Try
            Dim oReader As OleDbDataReader
            Dim strPassword As String = ""
            Dim strDBsuJungDate As String = ""
            Dim strTitle As String = ""
            Dim strProVer As String = ""
            Dim strSQL As String

            ' The label's colour matches the menu strip because the label takes the toolbar's
            ' place when the toolbar is hidden.
            lblLink2.BackColor = MenuStrip.BackColor

            ' The database is opened only if it is not already open, so calling this again does
            ' not open it twice.
            If Db_Open_Plag = False Then DbOpen()

            ' The flag stays True for the rest of startup and is cleared only when the password
            ' check fails.
            Bln_DB처음연결 = True
            oReader = db.ExecuteReader2("Select f_db수정일, f_필터유무, f_비번, f_스케줄러이름, f_프로그램종료일자, f_프로그램버전 from T_Option")

            Dim strMainWebRun As String

            ' With no T_Option row, every string keeps its "" value: the version test is False,
            ' the empty password skips login, and Val("") is 0, so every schema step runs.
            If oReader.Read = True Then
                ' Only the first character of the trimmed flag counts; "1" shows the filter menu
                ' as active in pink bold 12 point, and anything else restores the plain 9 point
                ' look.
                If Mid(Trim(oReader.Item("f_필터유무")), 1, 1) = "1" Then       '필터유무 저장이 0 : 해제 1: 적용 20100204
                    FilterMenu.Text = "필터ON(&C)"
                    FilterMenu.BackColor = Color.Pink
                    Dim newFont As New Font(FilterMenu.Font.FontFamily, 12, Drawing.FontStyle.Bold)
                    FilterMenu.Font = newFont
                Else
                    FilterMenu.Text = "필터(&C)"
                    FilterMenu.BackColor = Color.Transparent
                    Dim newFont As New Font(FilterMenu.Font.FontFamily, 9, Drawing.FontStyle.Regular)
                    FilterMenu.Font = newFont
                End If

                Dim strLastDateCheck As String
                Dim dtLastDateCheck As Date
                Dim strLastUpdateCheckYmd As String
                Dim ssLastCheck1 As Short

                ' A missing key gives the default stamp, so the day count below still has a date
                ' to start from.
                strLastDateCheck = ReadIni(IniFileName, "fsched", "LastUpdateCheckYmd", "20200501")

                If Val(strLastDateCheck) < 20200101 Or Val(strLastDateCheck) > Format(Now.Date, "yyyyMMdd") = True Then strLastDateCheck = "20200501"

                ' The eight-digit stamp is split into year, month and day with dashes so CDate can
                ' parse it.
                dtLastDateCheck = CDate(Mid(strLastDateCheck, 1, 4) & "-" & Mid(strLastDateCheck, 5, 2) & "-" & Mid(strLastDateCheck, 7, 2))

                ' This counts whole days from the stored check day to today.
                ssLastCheck1 = CShort(DateDiff(DateInterval.Day, dtLastDateCheck, Now.Date))

                strLastUpdateCheckYmd = Trim(ReadIni(IniFileName, "fsched", "UpdateCheckInterval", "3"))

                ' Only the intervals 3, 5 and 10 are accepted; any other text, including an empty
                ' value, falls back to 3.
                If strLastUpdateCheckYmd <> "3" And strLastUpdateCheckYmd <> "5" And strLastUpdateCheckYmd <> "10" Then strLastUpdateCheckYmd = "3"

                ' Example: a last check 4 days ago with interval 3 gives 4 >= 3, so the flag is
                ' True; with interval 5 it is False.
                If ssLastCheck1 >= Val(strLastUpdateCheckYmd) Then Web알림실행 = True Else Web알림실행 = False

                ' Assigning a NULL column to a String throws, which ends startup in the outer
                ' Catch.
                Dim strEndYmd As String = oReader.Item("f_프로그램종료일자")
                strPassword = Trim(oReader.Item("f_비번"))
                strTitle = oReader.Item("f_스케줄러이름")
                strDBsuJungDate = Trim(oReader.Item("f_db수정일"))
                strProVer = oReader.Item("f_프로그램버전")

            End If
            ' The reader is closed here because later statements run new commands on the same
            ' connection.
            oReader.Close()

            ' IsAvailable reports only that some network connection exists, not that the web
            ' server answers.
            If My.Computer.Network.IsAvailable = True Then
                blnInternetConnect = True
            Else
                blnInternetConnect = False
            End If

            ' The versions are compared as text. When the data file records a version above the
            ' program's own, the user must update; answering No ends the application at once.
            If strProVer > "4.7.6" Then      '20201219
                If MsgBox("현재 실행한 프리스케줄러 프로그램 버전이 프리스케줄러 자료파일 버전보다 낮아 실행할 수 없습니다." & vbCrLf & vbCrLf &
                          "프리스케줄러 프로그램을 자료파일의 버전과 같거나 상위 버전으로 업그레이드가 필요합니다.(자료파일의 안전한 보존을 위해)" & vbCrLf & vbCrLf &
                          "현재 프로그램 버전 : " & "4.7.6" & vbCrLf &
                          "프리스케줄러 자료파일 버전 : " & strProVer & vbCrLf & vbCrLf &
                          "업데이트 프로그램을 실행할까요?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.No Then
                    End
                End If

                If blnInternetConnect = True Then
                    Try
                        ' If the updater starts, End stops this program immediately; if starting
                        ' it throws, an error is shown and the program still ends, so this branch
                        ' never continues into startup.
                        Process_Start_Link(My.Application.Info.DirectoryPath & "\AutoUpdate.exe")       '20210416

                        End

                    Catch ex As Exception

                        ' Error number 5 is reported as the updater file being absent; any other
                        ' error shows its own message.
                        If Err.Number = 5 Then
                            MsgBox(My.Application.Info.DirectoryPath & "\AutoUpdate.exe 파일을 찾을 수 없습니다.")
                        Else
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
                        End If
                        End

                    End Try
                Else
                    ' Without a connection the update cannot run, so the program ends after this
                    ' message.
                    MsgBox("인터넷 연결이 정상적이지 않아 업데이트를 하지 못하고 프로그램을 종료합니다.")
                    End
                End If
            End If


            If blnInternetConnect = True Then
                ' This page is opened on every online start, unlike the once-per-day pages below.
                WebBrowserDayAll.Navigate(New Uri("http://www.scheduler-home.example/dayall.php"))
            End If
            '년월일로 날자값을 변환
            Dim strYMD As String
            ' Zero padding gives a fixed eight-digit yyyyMMdd string, so it can be compared with
            ' the stored value as text.
            strYMD = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")

            ' MainRunYmd holds the last day the once-per-day pages were opened; the empty default
            ' makes the first start open them.
            strMainWebRun = ReadIni(IniFileName, "fsched", "MainRunYmd", "")

            ' The pages open at most once per calendar day, and only when online; an offline start
            ' writes no stamp, so the next online start that day still opens them.
            If strMainWebRun <> strYMD Then
                If blnInternetConnect = True Then
                    WebBrowserDayOnce.Navigate(New Uri("http://www.scheduler-home.example/dayonce.php"))

                    WebBrowserMainOnce20200201.Navigate(New Uri("http://www.scheduler-home.example/hcounter_main_once_20200201_460.php"))         '20200201
                    WebBrowserMainOnce20200101.Navigate(New Uri("http://www.scheduler-home.example/hcounter_main_once_20200605_471.php"))         '20200101
                    WebBrowserMainOnce20201120.Navigate(New Uri("http://www.scheduler-home.example/hcounter_main_once_20201120_476.php"))       '20201120

                    ' The stamp is written before the version check, so a failing check is not
                    ' repeated on later starts the same day.
                    WriteIni(IniFileName, "fsched", "MainRunYmd", strYMD)
                    ' The version check therefore runs only on the first online start of each day.
                    SuB버전확인()       '4.2.8     20150901
                End If
            End If

            If Ftp_Plag = False Then
                ' The login dialog appears only when Ftp_Plag is False and a non-empty password is
                ' stored.
                If strPassword <> "" Then                                     ' 비밀번호패스워드 길이 0
                    blnPass_Plag = False
                    frmLogin.ShowDialog(Me, strPassword, "")
                    ' blnPass_Plag was cleared before the dialog; if it is still False afterwards,
                    ' only the data-file menus are refreshed, the database is closed and startup
                    ' stops here.
                    If blnPass_Plag = False Then
                        Mnu자료파일활성화()     '자료파일활성화
                        Bln_DB처음연결 = False
                        If Db_Open_Plag = True Then DbClose()
                        Exit Sub
                    End If
                End If
            End If

            Me.Text = strTitle + "프리스케줄러"
            Me.Tag = strTitle + "프리스케줄러"

            ' The tray tooltip is cut to 63 characters to stay within the NotifyIcon text length
            ' limit.
            Nficon.Text = Strings.Left(strTitle + "프리스케줄러", 63)

            ' Each schema step runs only while the stored stamp is below its threshold, and then
            ' raises the stamp past that threshold, so steps run in order and at most once. An
            ' empty or old stamp runs every step in turn.
            If Val(strDBsuJungDate) < 20101001 Then
                DbsuJung20101001()
                strDBsuJungDate = "20101101"
                ' The SQL is built only from a fixed literal stamp, so no user text enters this
                ' statement.
                strSQL = "Update T_Option set f_db수정일 = '" & strDBsuJungDate & "'"
                db.ExecuteNonQuery(strSQL)        'db수정일 기록 4.4.3
            End If

            If Val(strDBsuJungDate) < 20120701 Then
                DbsuJung20120701()
                strDBsuJungDate = "20120801"
                strSQL = "Update T_Option set f_db수정일 = '" & strDBsuJungDate & "'"
                db.ExecuteNonQuery(strSQL)        'db수정일 기록 4.4.3
            End If

            If Val(strDBsuJungDate) < 20130201 Then
                DbsuJung20130201()
                strDBsuJungDate = "20130301"
                strSQL = "Update T_Option set f_db수정일 = '" & strDBsuJungDate & "'"
                db.ExecuteNonQuery(strSQL)        'db수정일 기록 4.4.3
            End If

            If Val(strDBsuJungDate) < 20130501 Then
                DbsuJung20130501()
                strDBsuJungDate = "20130601"
                strSQL = "Update T_Option set f_db수정일 = '" & strDBsuJungDate & "'"
                db.ExecuteNonQuery(strSQL)        'db수정일 기록 4.4.3
            End If

            ' This step has no schema function; it only advances the stamp and records the program
            ' version.
            If Val(strDBsuJungDate) < 20130701 Then
                strDBsuJungDate = "20130801"
                ' The program version written here is the value that the version test near the top
                ' of startup reads on later runs.
                strSQL = "Update T_Option set f_db수정일 = '" & strDBsuJungDate & "',f_프로그램버전 = '4.7.6'"
                db.ExecuteNonQuery(strSQL)        'db수정일 기록 4.5.0
            End If

            If Val(strDBsuJungDate) < 20150101 Then
                ' Here the stamp advances only if the step returns True; on False the stamp stays
                ' put, so this step is retried on the next start while the later steps still run
                ' now.
                If DbsuJung20150201() = True Then
                    strDBsuJungDate = "20150201"              '20150201 4.6.0
                    strSQL = "Update T_Option set f_db수정일 = '" & strDBsuJungDate & "',f_프로그램버전 = '4.7.6'"
                    db.ExecuteNonQuery(strSQL)          'db수정일 기록 4.6.0
                End If
            End If


            If Val(strDBsuJungDate) < 20200101 Then
                If DbsuJung20200201() = True Then       '20200201
                    strDBsuJungDate = "20200201"
                    strSQL = "Update T_Option set f_db수정일 = '" & strDBsuJungDate & "',f_프로그램버전 = '4.7.6'"
                    db.ExecuteNonQuery(strSQL)        'db수정일 기록  
                End If
            End If

            ' After this step the stamp is above every threshold, so on later starts none of the
            ' steps run.
            If Val(strDBsuJungDate) < 20200501 Then
                If DbsuJung20200524() = True Then
                    strDBsuJungDate = "20200524"
                    strSQL = "Update T_Option set f_db수정일 = '" & strDBsuJungDate & "',f_프로그램버전 = '4.7.6'"
                    db.ExecuteNonQuery(strSQL)        'db수정일 기록  
                End If
            End If


            ' Read after the schema steps; the network refresh flag and holiday selection are kept
            ' in fields that other code uses, including TmrDataLookup_Tick, which polls only when
            ' the flag is set.
            oReader = db.ExecuteReader2("Select f_네트워크자료갱신여부, f_HolidaySelect from T_Option")
            If oReader.Read = True Then
                ' Only a trimmed value of "1" turns network refresh on; any other value leaves it
                ' off.
                bnl네트워크자료갱신여부 = CBool(IIf(Trim(oReader.Item("f_네트워크자료갱신여부")) = "1", True, False))  '20100818
                StrHolidaySelect = Trim(oReader.Item("f_HolidaySelect"))
            End If
            oReader.Close()

            ' These menus are enabled only here, after the password check and the schema steps
            ' have finished.
            MMnu인쇄.Enabled = True
            Mnu자료파일압축.Enabled = True
            MMnu자료백업.Enabled = True
            MMnu자료복구.Enabled = True
            Mnu트레이.Enabled = True

            EditMenu.Enabled = True
            ViewMenu.Enabled = True
            ToolsMenu.Enabled = True        '도구 활성화
            FilterMenu.Enabled = True      '필터 활성화
            HelpMenu.Enabled = True
            HelpMenu.Enabled = True
            ToolStrip.Enabled = True

            Mnu자료파일활성화()     '자료파일활성화

            ' A value of day or week picks that view; month, a missing key or any other value
            ' opens the monthly view.
            If ReadIni(IniFileName, "fsched", "strFirstscreen", "month") = "day" Then
                frmDaily.Show()
            ElseIf ReadIni(IniFileName, "fsched", "strFirstscreen", "month") = "week" Then      '처음화면을 주간보기로 설정 경우
                frmWeekly.Show()
            ElseIf ReadIni(IniFileName, "fsched", "strFirstscreen", "month") = "month" Then
                frmMonthly.Show()
            Else
                frmMonthly.Show()
            End If
            ' Mono raises the first view's Activated before its own Load has run (Windows after), so
            ' the view's Activated work is raised again here, once its Load is done.
            If Not Me.ActiveMdiChild Is Nothing Then
                GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Me.ActiveMdiChild, {EventArgs.Empty})
            End If

            TmrWinFocus.Start()
            ' The saying label is filled here; MnuPhraseView_Click calls the same routine when the
            ' label is turned on.
            Sub_Phrase()

            Grd오늘알람조회()

            Nficon.Visible = True

            ' The day of the month (1 to 31) picks the icon file, so on the 15th Dal15.ico is used
            ' for both the tray and the window.
            Dim dtTrayImg As Short = CShort(Now.Day)


            ' A missing or unreadable icon file is ignored, and the icons already set stay in
            ' place.
            Try
                Nficon.Icon = New Icon(My.Application.Info.DirectoryPath & "\image\Dal" & dtTrayImg & ".ico")                       '트레이아이콘 이미지 20120726

                Me.Icon = New Icon(My.Application.Info.DirectoryPath & "\image\Dal" & dtTrayImg & ".ico")

            Catch ex As Exception
            End Try


            ' Only the exact text "True" checks the menu; MnuPhraseView_Click stores the value
            ' with CStr, which gives "True" or "False".
            If ReadIni(IniFileName, "fsched", "blnMaximVisible", "False") = "True" Then  'Blnmaximvisible저장 True : 표시 False : 숨기기 20100220
                MnuPhraseView.Checked = True
            Else
                MnuPhraseView.Checked = False
            End If


            If ReadIni(IniFileName, "fsched", "bnlToolbarIconView", "False") = "True" Then  ' 툴바아이콘만 표시 True  2010328
                MnuToolbariConView.Checked = True
            Else
                MnuToolbariConView.Checked = False
            End If

            ' This applies the same layout as MnuToolbariConView_Click: unchecked shows captions
            ' under the icons, and checked shows icons only.
            If MnuToolbariConView.Checked = False Then        '툴바아이콘 이미지와 텍스트표시 디씬 텍스트만 표시 
                TbtnDaily.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                TbtnDaily.TextImageRelation = TextImageRelation.ImageAboveText
                TbtnWeekly.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                TbtnWeekly.TextImageRelation = TextImageRelation.ImageAboveText
                TbtnMonthly.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                TbtnMonthly.TextImageRelation = TextImageRelation.ImageAboveText
                TbtnFind.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                TbtnFind.TextImageRelation = TextImageRelation.ImageAboveText
                TbtnBackup.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                TbtnBackup.TextImageRelation = TextImageRelation.ImageAboveText
                Tbtn인쇄.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Tbtn인쇄.TextImageRelation = TextImageRelation.ImageAboveText
                TbtnHoliday.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                TbtnHoliday.TextImageRelation = TextImageRelation.ImageAboveText
                TbtnAlarm.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                TbtnAlarm.TextImageRelation = TextImageRelation.ImageAboveText

                tbtn주소록.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText       '20200130
                tbtn주소록.TextImageRelation = TextImageRelation.ImageAboveText

                tbtn메모관리.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText                                               '2019102 tbtn메모관리로 수정
                tbtn메모관리.TextImageRelation = TextImageRelation.ImageAboveText

                Tbtn휴지통.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Tbtn휴지통.TextImageRelation = TextImageRelation.ImageAboveText
                Mnu선택보기.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Mnu선택보기.TextImageRelation = TextImageRelation.ImageAboveText
                tbtn트레이.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                tbtn트레이.TextImageRelation = TextImageRelation.ImageAboveText
            Else
                TbtnDaily.DisplayStyle = ToolStripItemDisplayStyle.Image                                                                '툴바아이콘 이미지 표시 디폴드 표시
                TbtnWeekly.DisplayStyle = ToolStripItemDisplayStyle.Image
                TbtnMonthly.DisplayStyle = ToolStripItemDisplayStyle.Image
                TbtnFind.DisplayStyle = ToolStripItemDisplayStyle.Image
                TbtnBackup.DisplayStyle = ToolStripItemDisplayStyle.Image
                Tbtn인쇄.DisplayStyle = ToolStripItemDisplayStyle.Image
                TbtnHoliday.DisplayStyle = ToolStripItemDisplayStyle.Image
                TbtnAlarm.DisplayStyle = ToolStripItemDisplayStyle.Image
                tbtn주소록.DisplayStyle = ToolStripItemDisplayStyle.Image
                tbtn메모관리.DisplayStyle = ToolStripItemDisplayStyle.Image
                Tbtn휴지통.DisplayStyle = ToolStripItemDisplayStyle.Image
                Mnu선택보기.DisplayStyle = ToolStripItemDisplayStyle.Image
                tbtn트레이.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If

            ' A hidden toolbar is replaced by lblLink2, so the two are always shown as opposites.
            If ReadIni(IniFileName, "fsched", "bnlMainToolbarHide", "False") = "True" Then   ' 툴바감추기 ToolbarHide .VISABLE =FALSE 20110315
                ToolStrip.Visible = False
                lblLink2.Visible = True                                                              '툴바감추기
                Mnu툴바숨기기.Checked = True
            Else
                ToolStrip.Visible = True
                lblLink2.Visible = False                                                         '툴바감추기
                Mnu툴바숨기기.Checked = False
            End If


        Catch ex As Exception
            ' The message reports where startup stopped; the steps after the failing one do not
            ' run.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub


    ''' <summary>
    ''' The first data-file entry depends on fsched.mdb in the program folder; the second and third
    ''' depend on paths stored in the INI file. An empty or missing path leaves its entry disabled.
    ''' </summary>
    Sub Mnu자료파일활성화()

        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\fsched.mdb") = True Then
            MMnu자료파일1.Enabled = True
        Else
            MMnu자료파일1.Enabled = False
        End If

        ' Null characters are removed from the stored path before the existence check.
        If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")) = True Then
            MMnu자료파일2.Enabled = True
        Else
            MMnu자료파일2.Enabled = False
        End If

        If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")) = True Then
            MMnu자료파일3.Enabled = True
        Else
            MMnu자료파일3.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Any failure, such as no connection or an unparseable reply, is swallowed by the empty Catch,
    ''' so startup continues without notice.
    ''' </summary>
    Sub SuB버전확인()
        Try
            Dim wc As New WebClient
            Dim html As String
            Dim sTmp As String

            wc.Encoding = Encoding.UTF8

            html = wc.DownloadString("http://www.scheduler-home.example/fsver.txt")

            ' A reply longer than 20 characters is taken not to be a version string, and the check
            ' stops without writing the stamp.
            If Len(html) > 20 Then Exit Sub                                  '디비에러에서 인터넷 접속시에 인터넷 접속이루어지면 에러정보 저장된다.

            ' A leading "0" opens an information page instead of comparing versions, whereas
            ' MnuUpdate_Click drops the zero and compares.
            If Mid(html, 1, 1) = "0" Then
                sTmp = "http://www.scheduler-home.example/ver/inforpage.php"
                Process_Start_Link(sTmp)
            Else
                ' Updater launch and link opening happen only when MainSijak found that the check
                ' interval had passed.
                If Web알림실행 = True Then                                     '20200126 
                    ' Version compares component by component as numbers, so "4.10.0" ranks above
                    ' "4.7.6"; a reply that is not a valid version throws into the outer Catch.
                    If New Version(html.Trim) > New Version("4.7.6") Then

                        Try
                            ' When the updater starts, the stamp is saved and End stops the
                            ' program; if starting fails, the error is shown and the stamp is
                            ' written further down instead.
                            Process.Start(My.Application.Info.DirectoryPath & "\AutoUpdate.exe", "")
                            WriteIni(IniFileName, "fsched", "LastUpdateCheckYmd", Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00"))
                            End

                        Catch ex As Exception

                            If Err.Number = 5 Then
                                MsgBox(My.Application.Info.DirectoryPath & "\AutoUpdate.exe 파일을 찾을 수 없습니다.")
                            Else
                                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
                            End If

                        End Try

                    Else
                        ' When no newer version exists, a link text is downloaded; it is opened
                        ' only if it is non-blank, shorter than 200 characters and an absolute
                        ' http or https address.
                        sTmp = wc.DownloadString("http://www.scheduler-home.example/fsjuso.txt")  '20150901

                        Dim linkUri As Uri = Nothing
                        If Trim(sTmp) <> "" AndAlso Len(sTmp) < 200 AndAlso Uri.TryCreate(sTmp.Trim(), UriKind.Absolute, linkUri) AndAlso (linkUri.Scheme = Uri.UriSchemeHttp OrElse linkUri.Scheme = Uri.UriSchemeHttps) Then
                            ' The address is quoted so explorer receives it as one argument.
                            Shell("explorer " & Chr(34) & linkUri.AbsoluteUri & Chr(34), AppWinStyle.NormalFocus)
                        End If
                    End If

                    ' Saving today's stamp restarts the interval, so the next check waits 3, 5 or
                    ' 10 days again.
                    WriteIni(IniFileName, "fsched", "LastUpdateCheckYmd", Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00"))
                End If

            End If

        Catch e As Exception       ':버전 인터넷 조회 안되는 경우

        End Try

    End Sub

End Class
