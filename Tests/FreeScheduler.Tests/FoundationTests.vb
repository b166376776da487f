Imports FreeScheduler

' The foundation the forms stand on: the start (data file, password), the lunar calendar, the
' settings file and DES protection.
' Each test works on a fresh copy of the shipped data file and an INI file of its own.
Public Class FoundationTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own work folder named from "found"; Dispose deletes it, so nothing a test
    ''' writes there reaches the next test.
    ''' </summary>
    Private ReadOnly strWork As String = 작업폴더("found")
    Private ReadOnly 자료 As String = Path.Combine(strWork, "data2.mdb")
    ' Every message box text, in order.
    Private ReadOnly 메시지 As New List(Of String)

    ''' <summary>
    ''' The data file is copied and connected with its password before any setting is written, so
    ''' each test starts on the shipped rows.
    ''' </summary>
    Public Sub New()
        작업준비(strWork)
        자료연결(자료사본(자료), 암호:="YOUR_DB_PASSWORD")
        설정("MainRunYmd", Format(Now, "yyyyMMdd"))
        설정("blnMaximVisible", "False")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' This flag is cleared before 폼정리 closes the forms, so closing the main window takes none
        ' of the program's exit steps.
        Bln_DB처음연결 = False
        폼정리()
        폼.FrmMain = Nothing
        폼.FrmDaily = Nothing
        폼.FrmWeekly = Nothing
        폼.FrmMonthly = Nothing
        ' DbClose is called only while a connection is still open; a start whose password was
        ' cancelled has already closed it.
        If Db_Open_Plag Then DbClose()
        폴더삭제(strWork)
    End Sub

    ' Runs act while timers work what it opens: every message box is recorded and answered OK, and
    ' script gets the first shown form of type T. Two timers, since a timer's tick does not come
    ' again while its handler waits on a message box.
    Private Sub 작업(Of T As Form)(act As Action, Optional script As Action(Of T) = Nothing)
        ' No answer queue is passed, so every message box gets the default answer, OK.
        TestSupport.대화(Of T)(메시지, Nothing, act, script, 끝에DoEvents:=True, 기본답:=DialogResult.OK,
                               제한초:=0, 모달닫기:=False, 실패에메시지:=True)
    End Sub

    ''' <summary>
    ''' The SQL runs on m_strConn, the program's own connection string, so it changes the same copy
    ''' the program reads.
    ''' </summary>
    Private Sub 실행(ParamArray sqls As String())
        연결실행(m_strConn, sqls)
    End Sub

    <Fact>
    Public Sub Start_WithoutDataFileInProgramFolder_SaysSoAndOpensNothing()
        ' Any fsched.mdb in the program folder is moved aside for this test, and the Finally block
        ' puts it back even when an assertion fails.
        Dim strFile As String = Path.Combine(FreeScheduler.My.MyProject.Application.Info.DirectoryPath, "fsched.mdb")
        Dim strAside As String = strFile & ".aside"
        If File.Exists(strFile) Then File.Move(strFile, strAside)
        Try
            ' Start setting "1" makes the start look for the data file in the program folder,
            ' which is now empty of it.
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "1")
            Dim main As FrmMain = 폼.FrmMain
            작업(Of Form)(Sub() main.Show())

            Assert.Contains("프리스케줄러 실행폴더에 자료파일이 없습니다.", 메시지)
            ' An empty path and a false open flag together show that no file was opened.
            Assert.Equal("", DbFile_Path)
            Assert.False(Db_Open_Plag)
            Assert.False(main.EditMenu.Enabled)
            Assert.Null(main.ActiveMdiChild)
        Finally
            If File.Exists(strAside) Then File.Move(strAside, strFile)
        End Try
    End Sub

    <Fact>
    Public Sub Start_WithPassword_OpensOnlyForTheRightOne()
        ' The stored password is the protected form of "1234"; the login compares what is typed
        ' against it.
        Dim strPass As String = New Protects.DesPr("YOUR_DES_KEY").ProtectSt("1234", "YOUR_PROTECT_KEY")
        실행("Update T_Option set f_비번 = '" & strPass & "', f_스케줄러이름 = '우리집'")
        WriteIni(IniFileName, "fsched", "fsDbPathStart", "2")
        WriteIni(IniFileName, "fsched", "fsDbPath2", 자료)
        ' Start setting "2" picks data file 2, which points at this test's copy, and "day" makes
        ' the daily view the first screen.
        WriteIni(IniFileName, "fsched", "strFirstscreen", "day")

        Dim main As FrmMain = 폼.FrmMain
        작업(Of frmLogin)(Sub() main.Show(),
            Sub(login)
                login.txt비밀번호.Text = "9999"
                login.btn확인.PerformClick()
                ' A wrong password leaves the login form open, so the same form takes the second
                ' try.
                Assert.True(login.Visible)
                login.txt비밀번호.Text = "1234"
                login.btn확인.PerformClick()
            End Sub)

        Assert.Contains("비밀번호가 맞지 않습니다. 다시 입력해 주세요.", 메시지)
        Assert.True(blnPass_Plag)
        ' The title joins the scheduler name with "프리스케줄러": "우리집" gives "우리집프리스케줄러".
        Assert.Equal("우리집프리스케줄러", main.Tag)
        Assert.True(main.EditMenu.Enabled)
        Assert.Equal("FrmDaily", main.ActiveMdiChild.Name)
    End Sub

    <Fact>
    Public Sub Start_WithPasswordCancelled_ClosesTheDataFile()
        실행("Update T_Option set f_비번 = '" & New Protects.DesPr("YOUR_DES_KEY").ProtectSt("1234", "YOUR_PROTECT_KEY") & "'")
        WriteIni(IniFileName, "fsched", "fsDbPathStart", "2")
        WriteIni(IniFileName, "fsched", "fsDbPath2", 자료)

        Dim main As FrmMain = 폼.FrmMain
        작업(Of frmLogin)(Sub() main.Show(), Sub(login) login.btn취소.PerformClick())

        ' Cancelling the login clears the password flag, the open flag and the first-connection
        ' flag, and leaves no view open.
        Assert.False(blnPass_Plag)
        Assert.False(Db_Open_Plag)
        Assert.False(Bln_DB처음연결)
        Assert.False(main.EditMenu.Enabled)
        Assert.Null(main.ActiveMdiChild)
    End Sub

    <Fact>
    Public Sub LunarConversion_BothWays_OnKnownDates()
        Dim y, m, d As Integer
        Dim bln윤달 As Boolean

        ' Lunar New Year 2024: solar 2024-02-10 is lunar 2024-01-01.
        y = 2024 : m = 2 : d = 10
        ' The result is False for a date outside a leap month and True inside one, and the result
        ' agrees with bln윤달.
        Assert.False(fun양음변환(y, m, d, bln윤달))
        Assert.Equal({2024, 1, 1}, {y, m, d})
        y = 2024 : m = 1 : d = 1
        Assert.True(fun음양변환(y, m, d))
        Assert.Equal({2024, 2, 10}, {y, m, d})

        ' 2023 has a leap second month: solar 2023-03-22 is lunar leap 2/1, and lunar 3/1 (after
        ' the leap month) is solar 2023-04-20.
        y = 2023 : m = 3 : d = 22
        Assert.True(fun양음변환(y, m, d, bln윤달))
        Assert.True(bln윤달)
        Assert.Equal({2023, 2, 1}, {y, m, d})
        y = 2023 : m = 3 : d = 1
        ' fun음양변환 takes no leap flag, so month 3 here is the ordinary month after the leap one;
        ' its result is not checked.
        fun음양변환(y, m, d)
        Assert.Equal({2023, 4, 20}, {y, m, d})

        ' Chuseok 2024: lunar 8/15 is solar 2024-09-17.
        y = 2024 : m = 8 : d = 15
        fun음양변환(y, m, d)
        Assert.Equal({2024, 9, 17}, {y, m, d})
    End Sub

    <Fact>
    Public Sub Ini_WritesAndReadsBySectionAndKey()
        ' The same key sits in two sections, so each read must keep to its own section.
        File.WriteAllLines(IniFileName, {"[other]", "strFirstscreen=week", "", "[fsched]", "PgmWidth=800", "PgmHieght=600"})

        ' The [fsched] section has no strFirstscreen, so the default "day" comes back, not the
        ' "week" stored under [other].
        Assert.Equal("day", ReadIni(IniFileName, "fsched", "strFirstscreen", "day"))
        Assert.Equal("week", ReadIni(IniFileName, "other", "strFirstscreen", "day"))
        ' A file that does not exist gives back the default.
        Assert.Equal("", ReadIni(Path.Combine(strWork, "none.ini"), "fsched", "PgmWidth", ""))

        WriteIni(IniFileName, "fsched", "PgmWidth", "1024")
        WriteIni(IniFileName, "fsched", "strFirstscreen", "month")
        ' Writing to a section that is not there yet adds that section.
        WriteIni(IniFileName, "new", "blnMaximVisible", CStr(True))

        Assert.Equal("1024", ReadIni(IniFileName, "fsched", "PgmWidth", "800"))
        Assert.Equal("600", ReadIni(IniFileName, "fsched", "PgmHieght", "0"))
        Assert.Equal("month", ReadIni(IniFileName, "fsched", "strFirstscreen", "day"))
        Assert.Equal("week", ReadIni(IniFileName, "other", "strFirstscreen", "day"))
        Assert.Equal("True", ReadIni(IniFileName, "new", "blnMaximVisible", "False"))
        ' Rewriting an existing key replaces its line instead of adding a second one.
        Assert.Equal(1, File.ReadAllLines(IniFileName).Count(Function(l) l.StartsWith("PgmWidth=")))
    End Sub

    <Fact>
    Public Sub DesPr_RoundTrip_AndWrongKeyFails()
        Dim pr As New Protects.DesPr("YOUR_DES_KEY")
        ' The memo mixes RTF braces, Korean text and an apostrophe, so the round trip covers
        ' non-ASCII and quote characters.
        Dim strMemo As String = "{\rtf1 비밀 메모 O'Brien}"
        Dim strProtected As String = pr.ProtectSt(strMemo, "YOUR_PROTECT_PASSWORD")

        Assert.NotEqual(strMemo, strProtected)
        Assert.Equal(strMemo, pr.UnProtectSt(strProtected, "YOUR_PROTECT_PASSWORD"))
        ' A new DesPr with the same key also recovers the text, so the result depends on the key
        ' and password, not on instance state.
        Assert.Equal(strMemo, New Protects.DesPr("YOUR_DES_KEY").UnProtectSt(strProtected, "YOUR_PROTECT_PASSWORD"))
        ' A wrong password, or a wrong key at 165, throws a CryptographicException or a subclass
        ' of it instead of returning text.
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Function() pr.UnProtectSt(strProtected, "OTHER_PASSWORD"))
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Function() New Protects.DesPr("OTHER_KEY").UnProtectSt(strProtected, "YOUR_PROTECT_PASSWORD"))
    End Sub

End Class
