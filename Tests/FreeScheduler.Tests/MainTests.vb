Imports FreeScheduler

' The main window, run as the program creates it: the default instance of FrmMain is shown, its
' Load opens the data file the settings name and shows the first screen, and its menus, tool
' buttons and tray items are clicked. Each test works on copies of the shipped data file (data
' files 2 and 3 of the settings) and an INI file of its own.
Public Class MainTests
    Implements IDisposable

    Private ReadOnly strWork As String = 작업폴더("main")
    Private ReadOnly 자료2 As String = Path.Combine(strWork, "data2.mdb")
    Private ReadOnly 자료3 As String = Path.Combine(strWork, "data3.mdb")
    Private ReadOnly 백업폴더 As String = Path.Combine(strWork, "backup")
    ' Every message box text, in order, and the answers to give (Yes when the queue is empty).
    Private ReadOnly 메시지 As New List(Of String)
    Private ReadOnly 답 As New Queue(Of DialogResult)
    ' Exceptions the message loop met (painting, timers): recorded, since with no handler Mono
    ' ends the run through Application.Exit.
    Private ReadOnly 오류 As New List(Of Exception)
    Private ReadOnly 오류처리 As Threading.ThreadExceptionEventHandler = Sub(s, e) 오류.Add(e.Exception)

    Public Sub New()
        AddHandler Application.ThreadException, 오류처리
        Directory.CreateDirectory(백업폴더)
        작업준비(strWork)
        자료사본(자료2)
        자료사본(자료3)
        설정("fsDbPathStart", "2")
        설정("fsDbPath2", 자료2)
        설정("fsDbPath3", 자료3)
        설정("AutoBackupFolder", 백업폴더)
        ' Today's start has already been counted, so the start reaches for no web page.
        설정("MainRunYmd", Format(Now, "yyyyMMdd"))
        설정("blnMaximVisible", "False")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' With the connection flag off the main window's closing does nothing (no exit steps, no End).
        Bln_DB처음연결 = False
        폼정리()
        폼.FrmMain = Nothing
        폼.FrmDaily = Nothing
        폼.FrmWeekly = Nothing
        폼.FrmMonthly = Nothing
        폼.frmFind = Nothing
        폼.frmJusoMain = Nothing
        폼.frmMemo = Nothing
        If Db_Open_Plag Then DbClose()
        RemoveHandler Application.ThreadException, 오류처리
        폴더삭제(strWork)
    End Sub

    ' Runs act while timers work what it opens: every message box is recorded and answered, and
    ' script gets the first shown form of type T (a modal one is closed afterwards). Two timers, since
    ' a timer's tick does not come again while its handler waits in a message box of script.
    Private Sub 작업(Of T As Form)(act As Action, Optional script As Action(Of T) = Nothing)
        TestSupport.대화(Of T)(메시지, 답, act, script, 끝에DoEvents:=True, 실패에메시지:=True)
    End Sub

    Private Sub 작업(act As Action)
        작업(Of Form)(act)
    End Sub

    ' Runs act and checks that it showed a dialog of type T (which is then closed).
    Private Sub 대화확인(Of T As Form)(act As Action)
        작업(Of T)(act, Sub(f) 메시지.Add("shown: " & f.Name))
    End Sub

    ' Shows the main window as the program's start does; its Load opens the data file.
    Private Function 시작() As FrmMain
        Dim main As FrmMain = 폼.FrmMain
        작업(Sub() main.Show())
        Return main
    End Function

    Private Sub 실행(파일 As String, ParamArray sqls As String())
        연결실행(연결문자열(파일), sqls)
    End Sub

    <Fact>
    Public Sub Start_OpensDataFileOfSettingsWithFirstScreen_ToolButtonsSwitchViews()
        설정("strFirstscreen", "week")
        Dim main = 시작()

        Assert.Equal(자료2, DbFile_Path)
        Assert.True(main.MMnu자료파일2.Checked)
        Assert.True(main.EditMenu.Enabled AndAlso main.ToolStrip.Enabled)
        Assert.True(폼.FrmWeekly.Visible)
        Assert.Equal("FrmWeekly", main.ActiveMdiChild.Name)

        작업(Sub() main.TbtnDaily.PerformClick())
        Assert.True(폼.FrmDaily.Visible)
        Assert.False(폼.FrmWeekly.Visible)
        Assert.Equal("FrmDaily", main.ActiveMdiChild.Name)

        작업(Sub() main.TbtnMonthly.PerformClick())
        Assert.True(폼.FrmMonthly.Visible)
        Assert.False(폼.FrmDaily.Visible)

        작업(Sub() main.TbtnFind.PerformClick())
        Assert.True(폼.frmFind.Visible)
        Assert.False(폼.FrmMonthly.Visible)
        Assert.False(main.FilterMenu.Enabled)

        ' Backup, special days and the daily alarm open as dialogs.
        대화확인(Of frmBackup)(Sub() main.TbtnBackup.PerformClick())
        대화확인(Of frmHoliday)(Sub() main.TbtnHoliday.PerformClick())
        대화확인(Of frmmailalarm)(Sub() main.TbtnAlarm.PerformClick())
    End Sub

    <Fact>
    Public Sub Start_FirstMonthScreenShowsTheCurrentMonthOnceItsLoadHasRun()
        설정("strFirstscreen", "month")
        시작()

        ' The month view's Activated work runs after its Load: the grid is shown on this month.
        Assert.True(폼.FrmMonthly.Controls.Find("TlpCalen", True)(0).Visible)
        Assert.Contains(Format(Now, "yyyy년MM월"), 폼.FrmMonthly.lblMonthMe.Text)
    End Sub

    <Fact>
    Public Sub ViewButtons_SwitchWithTheAddressBookAndMemoManagerOpen()
        Dim main = 시작()
        작업(Sub() main.Mnu주소록.PerformClick())
        작업(Sub() main.Mnu메모관리.PerformClick())
        작업(Sub() main.TbtnDaily.PerformClick())
        작업(Sub() main.TbtnFind.PerformClick())

        작업(Sub() main.TbtnWeekly.PerformClick())
        Assert.True(폼.FrmWeekly.Visible, String.Join(" | ", 메시지))
        작업(Sub() main.TbtnMonthly.PerformClick())
        Assert.True(폼.FrmMonthly.Visible)
        Assert.False(폼.FrmWeekly.Visible)
    End Sub

    <Fact>
    Public Sub NewSettingsFile_ShowsTheFirstShippedPhrase_AndTheOptionsTakeATitle()
        ' A new user's start: no settings file, so the shipped data file beside the exe is opened.
        File.Delete(IniFileName)
        Dim main = 시작()
        작업(Sub() main.MnuPhraseView.PerformClick())
        Assert.Equal(File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "phrase.txt"))(1), main.Lbl경구.Text)

        Dim 이름 As String = ""
        작업(Of frmOption)(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                           Sub(f)
                               f.txtPgmName.Text = "둘"
                               이름 = f.lblPgmName.Text
                           End Sub)
        Assert.Equal("둘프리스케줄러", 이름)
    End Sub

    <Fact>
    Public Sub Start_UpgradeOf2015GivesDarkCategoriesWhiteText()
        ' A data file of 2014: no text colour column, one category on a dark background.
        실행(자료2, "alter table T_Categori drop column f_카테고리글자색", "update T_Option set f_db수정일 = '20140101'",
             "update T_Categori set f_카테고리색 = '" & Color배경어두운색(0) & "' where f_코드 = 'i2'")
        시작()
        Assert.Equal("-1", 값("select f_카테고리글자색 from T_Categori where f_코드 = 'i2'"))
        Assert.Equal("-16777216", 값("select f_카테고리글자색 from T_Categori where f_코드 = 'i1'"))
    End Sub

    ' A task of today in a data file.
    Private Sub 일정추가(파일 As String, 내용 As String, 삭제여부 As String)
        실행(파일, "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부," &
             "f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부) values ('" & Format(Now, "yyyyMMdd") &
             "','090000','" & 내용 & "','i0','','0','0','0','0','-16777216','0','0','0','100000','0','2','20240101090000','" & 삭제여부 & "','0')")
    End Sub

    <Fact>
    Public Sub DataFileMenu_SwitchesToFile3_AfterTheExitStepsOfFile2()
        실행(자료2, "update T_Option set f_스케줄러이름 = '둘'")
        실행(자료3, "update T_Option set f_스케줄러이름 = '셋'")
        Dim main = 시작()
        Assert.Equal("둘프리스케줄러", main.Tag)

        작업(Sub() main.MMnu자료파일3.PerformClick())

        Assert.Contains(메시지, Function(m) m.Contains("선택하신 자료파일3을 불러오시겠습니까?"))
        Assert.Equal(자료3, DbFile_Path)
        Assert.True(main.MMnu자료파일3.Checked)
        Assert.False(main.MMnu자료파일2.Checked)
        Assert.Equal("셋프리스케줄러", main.Tag)
        Assert.True(폼.FrmMonthly.Visible)
        Assert.True(main.ToolStrip.Enabled)
        ' File 2 was closed with the exit steps: its copy went into the rotating backup folder.
        Assert.True(File.Exists(Path.Combine(백업폴더, "둘_02_fsched.bck")), String.Join(" | ", 메시지))
        Assert.Equal("2", ReadIni(IniFileName, "fsched", "AutoBackupNo", ""))
    End Sub

    <Fact>
    Public Sub AutoBackup_TakesTheNextSlotOnANewDay_WrapsAfter30_AndKeepsTheSlotTheSameDay()
        Dim main = 시작()
        Dim 첫칸 = Path.Combine(백업폴더, "fs01_fsched.bck")
        설정("AutoBackupNo", "30")
        설정("PgmLastEndYmd", Format(Now.AddDays(-1), "yyyyMMdd") & "230000")

        작업(Sub() main.Main종료시실행())
        Assert.True(File.Exists(첫칸), String.Join(" | ", 메시지))
        Assert.Equal("1", ReadIni(IniFileName, "fsched", "AutoBackupNo", ""))
        Assert.Equal(Format(Now, "yyyyMMdd"), Left(값("select f_프로그램종료일자 from T_Option"), 8))

        ' A second exit the same day writes the same slot again.
        File.Delete(첫칸)
        작업(Sub() main.Main종료시실행())
        Assert.True(File.Exists(첫칸))
        Assert.Equal("1", ReadIni(IniFileName, "fsched", "AutoBackupNo", ""))
        Assert.Single(Directory.GetFiles(백업폴더))
    End Sub

    <Fact>
    Public Sub Start_BringsOlderSettingsAndAnOlderDataFileUpToDate()
        ' A data file of the 2010 layout: without the columns and the table the upgrades add.
        실행(자료2,
             "alter table T_JusoOption drop column f_주소라벨기본설정", "alter table T_JusoOption drop column f_라벨셋1",
             "alter table T_JusoOption drop column f_라벨셋2", "alter table T_JusoOption drop column f_라벨셋3",
             "alter table T_JusoOption drop column f_라벨셋4", "alter table T_JusoOption drop column f_라벨셋5인덱스",
             "alter table T_JusoOption drop column f_메모인증여부", "alter table T_JusoOption drop column f_주소록홀수줄배경색",
             "alter table T_JusoOption drop column f_주소록홀수줄배경색여부",
             "alter table T_Option drop column f_홀수줄배경색", "alter table T_Option drop column f_홀수줄배경색여부",
             "alter table T_Option drop column f_특기알람기본소리", "alter table T_Option drop column f_네트워크자료갱신여부",
             "alter table T_Option drop column f_네트워크자료저장날짜시간", "alter table T_Option drop column f_HolidaySelect",
             "alter table T_Option drop column f_일정기본내용", "alter table T_Option drop column f_추진기본내용",
             "alter table T_Option2 drop column f_월간다른달배경색", "alter table T_Holiday drop column f_알람예고일",
             "alter table T_Categori drop column f_카테고리색", "alter table T_Categori drop column f_카테고리순서",
             "alter table T_Categori drop column f_카테고리글자색",
             "alter table T_Task drop column f_삭제여부", "alter table T_Task drop column f_인명참여여부",
             "alter table T_Task drop column f_글자색여부", "alter table T_TodoTask drop column f_삭제여부",
             "alter table T_TodoTask drop column f_글자색여부", "alter table T_Holiday drop column f_삭제여부",
             "alter table T_Holiday drop column f_글자색여부", "alter table T_Juso drop column f_삭제여부",
             "alter table T_Daymemo drop column f_삭제여부", "alter table T_Memo drop column f_삭제여부",
             "alter table T_MemoChul drop column f_삭제여부", "alter table T_Monthmemo drop column f_삭제여부",
             "drop table T_TaskJuso", "delete from T_Categori where f_코드 in ('t0', 't1')",
             "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_완료) values ('20091231','090000','끝낸일','1')",
             "update T_Option set f_db수정일 = '20100101', f_프로그램버전 = '4.4.2'")
        ' Settings of the older layout (keys under their older names) and no settings file of the new one.
        File.Delete(IniFileName)
        Dim 옛설정 = Path.Combine(strWork, "fsched_old.ini")
        For Each kv In {({"fsDbPathStart", "2"}), ({"fsDbPath2", 자료2}), ({"strFirstscreen", "day"}),
                        ({"MainRunYmd", Format(Now, "yyyyMMdd")}), ({"str자동백업폴더", 백업폴더}), ({"bln경구보이기", "False"})}
            WriteIni(옛설정, "fsched", kv(0), kv(1))
        Next

        Dim main = 시작()

        Assert.Equal(백업폴더, ReadIni(IniFileName, "fsched", "AutoBackupFolder", ""))
        Assert.Equal("day", ReadIni(IniFileName, "fsched", "strFirstscreen", ""))
        Assert.Equal(자료2, DbFile_Path)
        Assert.True(폼.FrmDaily.Visible)
        Assert.DoesNotContain(메시지, Function(m) Not m.Contains("특기사항"))
        Assert.Equal("20200524", 값("select f_db수정일 from T_Option"))
        Assert.Equal("4.7.6", 값("select f_프로그램버전 from T_Option"))
        Assert.Equal("1", 값("select f_HolidaySelect from T_Option"))
        Assert.Equal("0", 값("select f_네트워크자료갱신여부 from T_Option"))
        Assert.Equal("기본파일", 값("select f_특기알람기본소리 from T_Option"))
        Assert.Equal("9999", 값("select coalesce(min(f_알람예고일), '9999') from T_Holiday"))
        Assert.Equal("공휴일", 값("select f_이름 from T_Categori where f_코드 = 't1'"))
        Assert.Equal("-1", 값("select f_카테고리글자색 from T_Categori where f_코드 = 't1'"))
        Assert.Equal("0", 값("select count(*) from T_TaskJuso where f_이름 = '' and f_그룹 = ''"))
        ' A task done under the old layout ("1") now holds its completion day.
        Assert.Equal("20091231|0|0", 값("select f_완료 || '|' || f_삭제여부 || '|' || f_글자색여부 from T_Task where f_일정내용 = '끝낸일'"))
        Assert.ThrowsAny(Of Exception)(Function() 값("select f_공휴일글자색 from T_Option2"))
    End Sub

    <Fact>
    Public Sub Start_EndsWhenTheDataFileIsNewerAndTheUpdaterIsMissing()
        ' The start runs in a runner of its own (End stops it), from a copy of bin/ without AutoUpdate.exe.
        Dim 사본 = Path.Combine(strWork, "bin")
        Directory.CreateDirectory(사본)
        For Each f In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            If Path.GetFileName(f) <> "AutoUpdate.exe" Then File.Copy(f, Path.Combine(사본, Path.GetFileName(f)))
        Next
        실행(자료2, "update T_Option set f_프로그램버전 = '4.7.7'")
        Dim 결과 = Path.Combine(strWork, "run.txt")
        Dim psi As New ProcessStartInfo("mono", "xunit.console.exe FreeScheduler.Tests.dll -noshadow -noappdomain -class FreeScheduler.Tests.NewerDataStartRun") With {.WorkingDirectory = 사본, .UseShellExecute = False}
        psi.EnvironmentVariables("FS_NEWER_RUN") = 결과
        Dim p = Process.Start(psi)
        Assert.True(p.WaitForExit(120000), "the runner did not end")
        Dim 줄 = File.ReadAllText(결과)
        Assert.Contains("AutoUpdate.exe 파일을 찾을 수 없습니다.", 줄)
        Assert.DoesNotContain("opened", 줄)
        Assert.Equal(0, p.ExitCode)
    End Sub

    <Fact>
    Public Sub Midnight_TheClockGoesOnWhenTheNoticeServerCannotBeReached()
        Dim main = 시작()
        ' The clock reads 00:00:00 for a second: the local zone's offset is set to minus the time of day.
        Dim 사설 = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim zone = TimeZoneInfo.CreateCustomTimeZone("자정", TimeSpan.Zero, "자정", "자정")
        Dim cache = GetType(TimeZoneInfo).GetField("s_cachedData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        GetType(TimeZoneInfo).GetField("_baseUtcOffset", 사설).SetValue(zone, -DateTime.UtcNow.TimeOfDay)
        cache.GetType().GetField("_localTimeZone", 사설).SetValue(cache, zone)
        Try
            ' The main window's clock (Tmr알람) does the midnight work; the notice server's name does not resolve here.
            기다림(Function() Now.Second > 0)
        Finally
            TimeZoneInfo.ClearCachedData()
        End Try
        Assert.Equal("000000", GetType(FrmMain).GetField("str타이머초단위체크_자정", 사설).GetValue(main))
        Assert.Empty(오류)
    End Sub

    <Fact>
    Public Sub DateMenus_DoNothingWhenNoViewIsOpen()
        Dim main = 시작()
        작업(Sub() main.ActiveMdiChild.Close())
        Assert.Null(main.ActiveMdiChild)
        작업(Sub() main.MnuD이전해이동.PerformClick())
        작업(Sub() main.MnuD다음해이동.PerformClick())
        작업(Sub() main.MnuD이전달이동.PerformClick())
        작업(Sub() main.MnuD다음달이동.PerformClick())
        작업(Sub() main.MnuD오늘이동.PerformClick())
        Assert.Empty(오류)
        Assert.Empty(메시지)
    End Sub

    <Fact>
    Public Sub LongSchedulerName_IsSavedByTheOptionsAndTheNextStartShowsTheFirstScreen()
        Dim 이름 As New String("가"c, 70)
        Dim main = 시작()
        작업(Of frmOption)(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                           Sub(f)
                               f.txtPgmName.Text = 이름
                               f.BtnOk.PerformClick()
                           End Sub)
        Assert.Equal(이름, 값("select f_스케줄러이름 from T_Option"))
        Assert.Equal(이름 & "프리스케줄러", main.Tag)
        Assert.NotEqual("", ReadIni(IniFileName, "fsched", "NetworkSaveDateHour", ""))

        ' The next start: the data file names the long title.
        Bln_DB처음연결 = False
        폼정리()
        폼.FrmMain = Nothing
        폼.FrmMonthly = Nothing
        If Db_Open_Plag Then DbClose()
        메시지.Clear()
        main = 시작()
        Assert.True(폼.FrmMonthly.Visible)
        Assert.Empty(메시지)
    End Sub

    <Fact>
    Public Sub PrintScreen_PutsTheWindowOnTheDefaultPrinter()
        Dim main = 시작()
        Dim 출력폴더 = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim 이전 = If(Directory.Exists(출력폴더), Directory.GetFiles(출력폴더).Length, 0)

        작업(Sub() main.MMnu화면인쇄.PerformClick())
        Assert.Contains("현재 보이는 화면을 인쇄하시겠습니까?", 메시지)
        ' The timer captures the window and prints it once.
        Assert.True(기다림(Function() Not main.Tmr화면인쇄.Enabled))

        Assert.True(기다림(Function() Directory.Exists(출력폴더) AndAlso Directory.GetFiles(출력폴더).Length > 이전, 30),
                    "no new PDF in " & 출력폴더 & ": " & String.Join(" | ", 오류.Select(Function(x) x.Message)))
    End Sub

    <Fact>
    Public Sub Tray_HidesAndShowsTheWindow_AskingThePasswordWhenTheTrayPasswordIsOn()
        Dim main = 시작()
        작업(Sub() main.Ctmnu숨기기.PerformClick())
        Assert.False(main.Visible)
        ' No password: the tray shows the window at once.
        작업(Sub() main.Ctmnu보이기.PerformClick())
        Assert.True(main.Visible)

        Dim 비번 = New Protects.DesPr("YOUR_DES_KEY").ProtectSt("트레이", "YOUR_PROTECT_KEY")
        db.ExecuteNonQuery("update T_Option set f_비번 = '" & 비번 & "', f_트레이비번 = '1'")
        작업(Sub() main.tbtn트레이.PerformClick())
        Assert.False(main.Visible)
        작업(Of frmLogin)(Sub() main.Ctmnu보이기.PerformClick(),
                          Sub(f)
                              f.txt비밀번호.Text = "틀림"
                              f.btn확인.PerformClick()
                          End Sub)
        Assert.Contains(메시지, Function(m) m.Contains("비밀번호가 맞지 않습니다"))
        Assert.False(main.Visible)
        작업(Of frmLogin)(Sub() main.Ctmnu보이기.PerformClick(),
                          Sub(f)
                              f.txt비밀번호.Text = "트레이"
                              f.btn확인.PerformClick()
                          End Sub)
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub EditMenu_OpensAddressBookMemoManagerAndRecycleBin()
        Dim main = 시작()
        작업(Sub() main.Mnu주소록.PerformClick())
        Assert.True(폼.frmJusoMain.Visible)
        작업(Sub() main.Mnu메모관리.PerformClick())
        Assert.True(폼.frmMemo.Visible)
        대화확인(Of FrmRecycle)(Sub() main.Menu휴지통.PerformClick())
    End Sub

    <Fact>
    Public Sub AddressBookClosed_TheOptionsOpenAndCloseAndTheMainWindowIsEnabledAgain()
        Dim main = 시작()
        작업(Sub() main.Mnu주소록.PerformClick())
        작업(Sub() 폼.frmJusoMain.Close())

        작업(Of frmOption)(Sub() main.OptionsToolStripMenuItem.PerformClick(), Sub(f) f.BtnOk.PerformClick())
        Assert.True(main.Enabled)
        Assert.True(main.Visible)
        Assert.Empty(오류)
    End Sub

    <Fact>
    Public Sub EmptyRecycleBin_DeletesTheTrashedRowsOnly()
        일정추가(자료2, "버린일정", "1")
        일정추가(자료2, "남은일정", "0")
        Dim main = 시작()

        작업(Sub() main.Menu휴지통비우기.PerformClick())

        Assert.Contains("휴지통 비우기 완료!", 메시지)
        Assert.Equal("0", 값("select count(*) from T_Task where f_일정내용 = '버린일정'"))
        Assert.Equal("1", 값("select count(*) from T_Task where f_일정내용 = '남은일정'"))
    End Sub

    <Fact>
    Public Sub FilterBox_FiltersTheOpenView()
        일정추가(자료2, "사과회의", "0")
        일정추가(자료2, "배점심", "0")
        설정("strFirstscreen", "day")
        Dim main = 시작()
        Dim 내용들 = Function() 폼.FrmDaily.Grd할일.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(5).Value)).ToList()
        Assert.True(내용들().Count = 2, String.Join(" | ", 메시지) & " // " & String.Join(" | ", 오류.Select(Function(x) x.ToString())))

        작업(Sub() main.TsTxtFilter.Text = "사과")
        ' The view is read again one delay after typing starts; the box turns yellow.
        Assert.True(기다림(Function() 내용들().Count = 1), String.Join(",", 내용들()))
        Assert.Contains("사과", 내용들()(0))
        Assert.Equal(Drawing.Color.Yellow, main.TsTxtFilter.BackColor)
    End Sub

    <Fact>
    Public Sub FilterBox_StandsOnTheToolbarAtItsWidth_WhenTheWindowIsWideEnough()
        Dim main = 시작()
        작업(Sub() main.Width = 1270)
        Assert.Equal(ToolStripItemPlacement.Main, main.TsTxtFilter.Placement)
        Assert.Equal(100, main.TsTxtFilter.Width)
    End Sub

    <Fact>
    Public Sub HelpAndHomePageLinks_OpenThroughTheShell()
        Dim 로그 = Path.Combine(strWork, "open.log")
        Dim 이전로그 = Environment.GetEnvironmentVariable("STUB_OPEN_LOG")
        Environment.SetEnvironmentVariable("STUB_OPEN_LOG", 로그)
        Try
            Dim main = 시작()
            작업(Sub() main.Mnu도움말.PerformClick())
            작업(Sub() main.TSlblLink.PerformClick())
            Assert.True(기다림(Function() File.Exists(로그) AndAlso File.ReadAllLines(로그).Length >= 2))
            Dim 줄 = File.ReadAllLines(로그)
            Assert.Contains(줄, Function(l) l.Contains("http://www.scheduler-home.example/bbs/board.php?bo_table=help"))
            Assert.Contains("http://www.scheduler-home.example", 줄)
        Finally
            Environment.SetEnvironmentVariable("STUB_OPEN_LOG", 이전로그)
        End Try
    End Sub

End Class

' The runner's start of the main window on a data file of a newer version. Only MainTests runs it; it
' writes the messages it answered to the file FS_NEWER_RUN names as the process ends.
Public Class NewerDataStartRun
    <Fact>
    Public Sub Start()
        Dim 결과 = Environment.GetEnvironmentVariable("FS_NEWER_RUN")
        If 결과 Is Nothing Then Return
        IniFileName = Path.Combine(Path.GetDirectoryName(결과), "fsched.ini")
        Dim 메시지 As New List(Of String)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() File.WriteAllText(결과, String.Join(" | ", 메시지))
        대화(Of Form)(메시지, Nothing, Sub() 폼.FrmMain.Show())
        메시지.Add("opened")
    End Sub
End Class
