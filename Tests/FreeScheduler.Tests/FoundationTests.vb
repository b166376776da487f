Imports System.Drawing
Imports FreeScheduler

' The foundation the forms stand on: the start (data file, password), the lunar calendar, the
' settings file, DES protection and the data file reached through db (Jet SQL on the SQLite file).
' Each test works on a fresh copy of the shipped data file and an INI file of its own.
Public Class FoundationTests
    Implements IDisposable

    Private ReadOnly strWork As String = 작업폴더("found")
    Private ReadOnly 자료 As String = Path.Combine(strWork, "data2.mdb")
    ' Every message box text, in order.
    Private ReadOnly 메시지 As New List(Of String)

    Public Sub New()
        작업준비(strWork)
        자료연결(자료사본(자료), 암호:="YOUR_DB_PASSWORD")
        설정("MainRunYmd", Format(Now, "yyyyMMdd"))
        설정("blnMaximVisible", "False")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Bln_DB처음연결 = False
        폼정리()
        폼.FrmMain = Nothing
        폼.FrmDaily = Nothing
        폼.FrmWeekly = Nothing
        폼.FrmMonthly = Nothing
        폼.frmLogin = Nothing
        If Db_Open_Plag Then DbClose()
        폴더삭제(strWork)
    End Sub

    ' Runs act while timers work what it opens: every message box is recorded and answered OK, and
    ' script gets the first shown form of type T. Two timers, since a timer's tick does not come
    ' again while its handler waits on a message box.
    Private Sub 작업(Of T As Form)(act As Action, Optional script As Action(Of T) = Nothing)
        TestSupport.대화(Of T)(메시지, Nothing, act, script, 끝에DoEvents:=True, 기본답:=DialogResult.OK,
                               제한초:=0, 모달닫기:=False, 실패에메시지:=True)
    End Sub

    Private Sub 실행(ParamArray sqls As String())
        연결실행(m_strConn, sqls)
    End Sub

    <Fact>
    Public Sub Start_WithoutDataFileInProgramFolder_SaysSoAndOpensNothing()
        Dim strFile As String = Path.Combine(FreeScheduler.My.MyProject.Application.Info.DirectoryPath, "fsched.mdb")
        Dim strAside As String = strFile & ".aside"
        If File.Exists(strFile) Then File.Move(strFile, strAside)
        Try
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "1")
            Dim main As FrmMain = 폼.FrmMain
            작업(Of Form)(Sub() main.Show())

            Assert.Contains("프리스케줄러 실행폴더에 자료파일이 없습니다.", 메시지)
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
        Dim strPass As String = New Protects.DesPr("YOUR_DES_KEY").ProtectSt("1234", "YOUR_PROTECT_KEY")
        실행("Update T_Option set f_비번 = '" & strPass & "', f_스케줄러이름 = '우리집'")
        WriteIni(IniFileName, "fsched", "fsDbPathStart", "2")
        WriteIni(IniFileName, "fsched", "fsDbPath2", 자료)
        WriteIni(IniFileName, "fsched", "strFirstscreen", "day")

        Dim main As FrmMain = 폼.FrmMain
        작업(Of frmLogin)(Sub() main.Show(),
            Sub(login)
                login.txt비밀번호.Text = "9999"
                login.btn확인.PerformClick()
                Assert.True(login.Visible)
                login.txt비밀번호.Text = "1234"
                login.btn확인.PerformClick()
            End Sub)

        Assert.Contains("비밀번호가 맞지 않습니다. 다시 입력해 주세요.", 메시지)
        Assert.True(blnPass_Plag)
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

        ' 설날 2024: solar 2024-02-10 is lunar 2024-01-01.
        y = 2024 : m = 2 : d = 10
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
        fun음양변환(y, m, d)
        Assert.Equal({2023, 4, 20}, {y, m, d})

        ' 추석 2024: lunar 8/15 is solar 2024-09-17.
        y = 2024 : m = 8 : d = 15
        fun음양변환(y, m, d)
        Assert.Equal({2024, 9, 17}, {y, m, d})
    End Sub

    <Fact>
    Public Sub Ini_WritesAndReadsBySectionAndKey()
        File.WriteAllLines(IniFileName, {"[other]", "strFirstscreen=week", "", "[fsched]", "PgmWidth=800", "PgmHieght=600"})

        Assert.Equal("day", ReadIni(IniFileName, "fsched", "strFirstscreen", "day"))
        Assert.Equal("week", ReadIni(IniFileName, "other", "strFirstscreen", "day"))
        Assert.Equal("", ReadIni(Path.Combine(strWork, "none.ini"), "fsched", "PgmWidth", ""))

        WriteIni(IniFileName, "fsched", "PgmWidth", "1024")
        WriteIni(IniFileName, "fsched", "strFirstscreen", "month")
        WriteIni(IniFileName, "new", "blnMaximVisible", CStr(True))

        Assert.Equal("1024", ReadIni(IniFileName, "fsched", "PgmWidth", "800"))
        Assert.Equal("600", ReadIni(IniFileName, "fsched", "PgmHieght", "0"))
        Assert.Equal("month", ReadIni(IniFileName, "fsched", "strFirstscreen", "day"))
        Assert.Equal("week", ReadIni(IniFileName, "other", "strFirstscreen", "day"))
        Assert.Equal("True", ReadIni(IniFileName, "new", "blnMaximVisible", "False"))
        Assert.Equal(1, File.ReadAllLines(IniFileName).Count(Function(l) l.StartsWith("PgmWidth=")))
    End Sub

    <Fact>
    Public Sub DesPr_RoundTrip_AndWrongKeyFails()
        Dim pr As New Protects.DesPr("YOUR_DES_KEY")
        Dim strMemo As String = "{\rtf1 비밀 메모 O'Brien}"
        Dim strProtected As String = pr.ProtectSt(strMemo, "YOUR_PROTECT_PASSWORD")

        Assert.NotEqual(strMemo, strProtected)
        Assert.Equal(strMemo, pr.UnProtectSt(strProtected, "YOUR_PROTECT_PASSWORD"))
        Assert.Equal(strMemo, New Protects.DesPr("YOUR_DES_KEY").UnProtectSt(strProtected, "YOUR_PROTECT_PASSWORD"))
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Function() pr.UnProtectSt(strProtected, "OTHER_PASSWORD"))
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Function() New Protects.DesPr("OTHER_KEY").UnProtectSt(strProtected, "YOUR_PROTECT_PASSWORD"))
    End Sub

    <Fact>
    Public Sub Db_TaskWrittenAndReadBackWithTheProgramsSql()
        Dim id As Integer
        DbOpen()
        db.ExecuteNonQuery("insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" &
                           "values ('20240917','093000','추석 ''성묘''','i1','','0','3','0','1','-16777216','0','1','0','1000','0','9','20240901120000','0','0')")
        id = db.ExecuteScalar("Select max(f_id) from T_Task")
        Assert.IsType(Of Integer)(db.ExecuteScalar("Select max(f_id) from T_Task"))

        Dim rd = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(id) & "' and mid(f_년월일,5,4) = '0917' and left(f_입력일시,8) = '20240901' and val(f_이전예고일) = 3")
        Assert.True(rd.HasRows)
        Assert.True(rd.Read)
        Assert.Equal("추석 '성묘'", rd("f_일정내용"))
        Assert.Equal("093000", rd!f_시분초)
        Assert.Equal(id, rd.Item("f_ID"))
        Assert.False(rd.Read)
        rd.Close()

        ' The view's filter flag, written through a positional parameter as the weekly view does.
        Dim cmd As Object = db.Conn.CreateCommand()
        cmd.CommandText = "Update T_Task set f_완료 = ? where str(f_id) = ?"
        cmd.Parameters.AddWithValue("f_완료", "20240918")
        cmd.Parameters.AddWithValue("f_id", Str(id))
        Assert.Equal(1, cmd.ExecuteNonQuery())
        Assert.Equal("20240918", db.ExecuteScalar("Select f_완료 from T_Task where f_id = " & id))

        ' Jet's ALTER COLUMN is accepted and changes nothing; the task is still there.
        db.ExecuteNonQuery("ALTER TABLE T_Task ALTER COLUMN f_완료 Text(12)")
        Assert.Equal(1, db.ExecuteScalar("Select count(f_id) from T_Task where f_삭제여부 = '0'"))

        ' A category looked up as the views do it: name, colours and filter flag of code i1.
        Dim strCode As String = "i1", strName As String = "일정", strBack As String = " ", strFore As String = " ", strFilter As String = " "
        fun카테고리조회(strCode, strName, strBack, strFore, strFilter)
        Assert.Equal({"i1", "업무", "-198000", "-16777216", "1"}, {strCode, strName, strBack, strFore, strFilter})
    End Sub

    <Fact>
    Public Sub Upgrade20150201_AddsTextColourColumn_WhiteOnDarkCategories()
        ' A data file from before the upgrade: no text colour column, one category on dark blue.
        Dim strDark As String = CStr(Color.FromArgb(40, 88, 165).ToArgb)
        실행("ALTER TABLE T_Categori DROP COLUMN f_카테고리글자색",
             "Update T_Categori set f_카테고리색 = '" & strDark & "' where f_코드 = 'i2'")
        DbOpen()

        Dim main As New FrmMain
        Assert.True(main.DbsuJung20150201())
        main.Dispose()

        Assert.Equal("-1", db.ExecuteScalar("Select f_카테고리글자색 from T_Categori where f_코드 = 'i2'"))
        Assert.Equal("-16777216", db.ExecuteScalar("Select f_카테고리글자색 from T_Categori where f_코드 = 'i1'"))
    End Sub

End Class
