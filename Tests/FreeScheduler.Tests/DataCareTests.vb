Imports System.Threading
Imports FreeScheduler

' Data care and settings, run through the program's own forms: options, backup and restore, FTP
' backup, transfer of an older data file, data deletion and the recycle bin. Each test works on a
' fresh copy of the shipped data file and an INI file of its own.
Public Class DataCareTests
    Implements IDisposable

    Private ReadOnly strWork As String = 작업폴더("care")
    ' Every message box text, in order, and the answers to give (Yes when the queue is empty).
    Private ReadOnly 메시지 As New List(Of String)
    Private ReadOnly 답 As New Queue(Of DialogResult)
    Private ftp서버 As Process

    Public Sub New()
        ' The options screen reads the start-with-Windows value under this key, which Windows has.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").Close()
        작업준비(strWork)
        자료연결(자료사본(Path.Combine(strWork, "fsched.mdb")))
        DbOpen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If ftp서버 IsNot Nothing AndAlso Not ftp서버.HasExited Then ftp서버.Kill() : ftp서버.WaitForExit()
        If Db_Open_Plag Then DbClose()
        폴더삭제(strWork)
    End Sub

    ' Runs show (which opens a modal dialog of the program) while timers work it: script gets the
    ' dialog of type T once it is shown, and every message box is recorded and answered.
    Private Sub 대화(Of T As Form)(show As Action, script As Action(Of T))
        Dim acted As Boolean = False
        Dim 실패 As Exception = Nothing
        Dim 대상 As Form = Nothing
        Dim 시작 As DateTime = DateTime.Now
        Dim tmrMsg As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim tmrForm As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler tmrMsg.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If 메시지상자(frm) AndAlso frm.Visible Then
                        메시지.Add(메시지글(frm))
                        frm.DialogResult = If(답.Count > 0, 답.Dequeue(), DialogResult.Yes)
                    ElseIf DateTime.Now > 시작.AddSeconds(60) AndAlso frm.Modal Then
                        ' A dialog nobody works: closing it keeps the run from hanging.
                        메시지.Add("timeout: " & frm.Text)
                        frm.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        AddHandler tmrForm.Tick,
            Sub()
                If acted Then Exit Sub
                ' A message box still open means the dialog is still loading or busy.
                If Application.OpenForms.Cast(Of Form).Any(Function(m) 메시지상자(m)) Then Exit Sub
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf frm Is T AndAlso frm.Visible Then
                        acted = True
                        대상 = frm
                        Try
                            script(DirectCast(frm, T))
                        Catch ex As Exception
                            실패 = ex
                        End Try
                        If Not frm.IsDisposed AndAlso frm.Visible Then frm.Close()
                        Exit For
                    End If
                Next
            End Sub
        tmrMsg.Start()
        tmrForm.Start()
        Try
            show()
        Catch ex As Exception
            Throw New Exception(ex.Message & " | " & String.Join(" | ", 메시지), ex)
        Finally
            tmrMsg.Stop()
            tmrForm.Stop()
            tmrMsg.Dispose()
            tmrForm.Dispose()
            ' A dialog is not disposed by closing it; left to the finalizer it would be disposed
            ' off this thread.
            If 대상 IsNot Nothing AndAlso Not 대상.IsDisposed Then 대상.Dispose()
        End Try
        If 실패 IsNot Nothing Then Throw New Exception(GetType(T).Name & ": " & 실패.Message & " | " & String.Join(" | ", 메시지), 실패)
        Assert.True(acted, GetType(T).Name & " was not shown | " & String.Join(" | ", 메시지))
    End Sub

    Private Function 값(sql As String) As String
        Return Convert.ToString(db.ExecuteScalar(sql))
    End Function

    Private Sub 실행(sql As String)
        db.ExecuteNonQuery(sql)
    End Sub

    Private Sub 일정추가(내용 As String, 년월일 As String, 삭제여부 As String)
        실행("insert into T_Task (f_년월일,f_시분초,f_종료시간,f_일정내용,f_하루종일,f_알람유무,f_완료,f_카테고리,f_연결문자,f_삭제여부) values ('" &
             년월일 & "','090000','100000','" & 내용 & "','0','0','0','i0','','" & 삭제여부 & "')")
    End Sub

    Private Function 일정건수(내용 As String) As Integer
        If Not Db_Open_Plag Then DbOpen()
        Return CInt(값("select count(*) from T_Task where f_일정내용 = '" & 내용 & "' and f_삭제여부 = '0'"))
    End Function

    <Fact>
    Public Sub Options_SavedSettingsComeBackAfterRestart()
        대화(Of frmOption)(Sub() Call New frmOption().ShowDialog(Nothing, 0),
            Sub(f)
                f.rbtn일별시작.Checked = True
                f.chk트레이비번.Checked = True
                f.Lbl글자색.BackColor = Drawing.Color.FromArgb(255, 10, 20, 30)
                f.txt자동백업폴더.Text = strWork
                f.BtnOk.PerformClick()
            End Sub)

        ' A restart: the data file is closed and opened again, and the options screen reads it all back.
        DbClose()
        DbOpen()
        대화(Of frmOption)(Sub() Call New frmOption().ShowDialog(Nothing, 0),
            Sub(f)
                Assert.True(f.rbtn일별시작.Checked)
                Assert.True(f.chk트레이비번.Checked)
                Assert.Equal(Drawing.Color.FromArgb(255, 10, 20, 30).ToArgb(), f.Lbl글자색.BackColor.ToArgb())
                Assert.Equal(strWork, f.txt자동백업폴더.Text)
                f.BtnCancel.PerformClick()
            End Sub)
        Assert.Equal("day", ReadIni(IniFileName, "fsched", "strFirstscreen", ""))
        Assert.Equal("1", 값("select f_트레이비번 from T_Option"))
        ' Saved with no view open in the main window, the options still record the time of the save.
        Assert.NotEqual("", ReadIni(IniFileName, "fsched", "NetworkSaveDateHour", ""))
    End Sub

    <Fact>
    Public Sub Options_PasswordIsStoredProtectedAndChangedOnlyWithTheCurrentOne()
        대화(Of frmOption)(Sub() Call New frmOption().ShowDialog(Nothing, 9),
            Sub(f)
                f.txtpass2.Text = "새비번1"
                f.txtpass3.Text = "새비번1"
                f.btnPass.PerformClick()
            End Sub)
        Dim 저장 As String = 값("select f_비번 from T_Option")
        Assert.NotEqual("새비번1", 저장)
        Assert.Equal("새비번1", New Protects.DesPr("YOUR_DES_KEY").UnProtectSt(저장, "YOUR_PROTECT_KEY"))

        ' A wrong current password leaves the stored one as it was.
        대화(Of frmOption)(Sub() Call New frmOption().ShowDialog(Nothing, 9),
            Sub(f)
                f.txtpass1.Text = "틀린비번"
                f.txtpass2.Text = "다른비번"
                f.txtpass3.Text = "다른비번"
                f.btnPass.PerformClick()
            End Sub)
        Assert.Contains(메시지, Function(m) m.Contains("현재 비밀번호가 정확하지 않습니다"))
        Assert.Equal(저장, 값("select f_비번 from T_Option"))
    End Sub

    <Fact>
    Public Sub Backup_RestoreBringsBackTheRowsOfTheBackup()
        일정추가("백업전일정", "20240105", "0")
        Dim 백업폴더 As String = Path.Combine(strWork, "backup")
        Directory.CreateDirectory(백업폴더)
        대화(Of frmBackup)(Sub() Call New frmBackup().ShowDialog(Nothing, "백업"),
            Sub(f)
                f.txtbackup.Text = 백업폴더
                f.btn백업.PerformClick()
            End Sub)
        Dim 백업파일() As String = Directory.GetFiles(백업폴더, "*_fsched.bck")
        Assert.Single(백업파일)

        실행("delete from T_Task where f_일정내용 = '백업전일정'")
        일정추가("백업후일정", "20240106", "0")
        대화(Of frmBackup)(Sub() Call New frmBackup().ShowDialog(Nothing, "복구"),
            Sub(f)
                f.txtbackup.Text = 백업파일(0)
                f.btn백업.PerformClick()
            End Sub)
        Assert.Contains(메시지, Function(m) m.Contains("복구가 완료되었습니다"))
        Assert.Equal(1, 일정건수("백업전일정"))
        Assert.Equal(0, 일정건수("백업후일정"))
    End Sub

    Private Function 빈포트() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim p As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    <Fact>
    Public Sub Ftp_UploadThenDownloadBringsTheDataFileBack()
        ' Debian's pyftpdlib serves a folder on 127.0.0.1 with a user and password.
        Dim 서버폴더 As String = Path.Combine(strWork, "ftp")
        Directory.CreateDirectory(서버폴더)
        Dim 포트 As Integer = 빈포트()
        Dim psi As New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & 포트 & " -w -d """ & 서버폴더 & """ -u fsuser -P fspass")
        psi.UseShellExecute = False
        psi.RedirectStandardError = True
        psi.RedirectStandardOutput = True
        ftp서버 = Process.Start(psi)
        Dim until = DateTime.Now.AddSeconds(10)
        Do While DateTime.Now < until
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", 포트)
                    Exit Do
                End Using
            Catch
                Thread.Sleep(100)
            End Try
        Loop

        ' The FTP settings are saved from the FTP dialog, and the menu reads them back from there.
        대화(Of frmFtp)(Sub() Call New frmFtp().ShowDialog(Nothing, "전송", "", "", "", "", "", ""),
            Sub(f)
                f.TxtFtpHost.Text = "127.0.0.1:" & 포트
                f.txtFtpFolder.Text = "/"
                f.txtid.Text = "fsuser"
                f.txtPassword.Text = "fspass"
                f.btnSave.PerformClick()
                f.btnCancel.PerformClick()
            End Sub)

        일정추가("올린일정", "20240107", "0")
        대화(Of frmFtp)(Sub() 메뉴실행("FtpUp"), Sub(f) f.btnOk.PerformClick())
        Assert.True(File.Exists(Path.Combine(서버폴더, "ftp_fsched.bck")), String.Join(" | ", 메시지))

        실행("delete from T_Task where f_일정내용 = '올린일정'")
        Assert.Equal(0, 일정건수("올린일정"))
        대화(Of frmFtp)(Sub() 메뉴실행("FtpDown"), Sub(f) f.btnOk.PerformClick())
        Assert.Contains(메시지, Function(m) m.Contains("다운로드 완료"))
        Assert.Equal(1, 일정건수("올린일정"))
    End Sub

    ' Runs one of the main window's menu procedures as its menu item does.
    Private Sub 메뉴실행(이름 As String)
        Dim main As FrmMain = FreeScheduler.My.MyProject.Forms.FrmMain
        GetType(FrmMain).GetMethod(이름, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
    End Sub

    ' The tables and columns of a v2.82 schedule.mdb and schedmem.mdb that the transfer reads.
    Private Sub 이전자료만들기(schedule As String, schedmem As String)
        ' An empty file is an empty data file to the stand-in.
        File.WriteAllBytes(schedule, New Byte() {})
        File.WriteAllBytes(schedmem, New Byte() {})
        Dim 옛1 As New Clscdb("Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & schedule & "' ;Mode=Share Deny None")
        For Each 문장 As String In {
            "create table T_Option (id integer primary key autoincrement, db수정일자 text, db비밀번호 text, db대기상태 text)",
            "insert into T_Option select null, '20070325', '', '1'",
            "create table T_Alarm (id integer primary key autoincrement, db순서 text, db사용 text, db설명 text, db일요일 text, db월요일 text, db화요일 text, db수요일 text, db목요일 text, db금요일 text, db토요일 text, db시분초 text, db시분초2 text, db시분초3 text, db시분초4 text, db시분초5 text)",
            "insert into T_Alarm select null, '0', '1', '옛알람', '0', '1', '1', '1', '1', '1', '0', '090000', '00000n', '00000n', '00000n', '00000n'",
            "create table T_Categori (id integer primary key autoincrement, dbCode text, db소속 text, db이름 text)",
            "insert into T_Categori select null, 'T5', '특기', '옛기념일'",
            "create table T_Daymemo (id integer primary key autoincrement, db년월일 text, db일메모 text)",
            "insert into T_Daymemo select null, '20070301', '옛일메모'",
            "create table T_Monmemo (id integer primary key autoincrement, db년월 text, db메모 text)",
            "create table T_Task (id integer primary key autoincrement, db일정코드 text, db년월일 text, db시분초 text, db일정내용 text, db연결문자 text, db완료 text, db알람 text, db링크유무 text, db항목강조 text, db이전예고일 text, db이후예고일 text, db링크 text, db링크2 text, db링크3 text)",
            "insert into T_Task select null, '1', '20070302', '100000', '옛일정', '', '0', '0', '0', '0', '0', '0', null, null, null",
            "create table T_Link (id integer primary key autoincrement, db일정코드 text, db링크1 text, db링크2 text, db링크3 text)",
            "create table T_HalAlarm (id integer primary key autoincrement, db일정코드 text, db알람시간1 text, db알람몇분전1 text)",
            "create table T_TodoTask (id integer primary key autoincrement, db내용 text, db완료 text, db링크 text, db링크2 text, db링크3 text, db항목강조 text)",
            "insert into T_TodoTask select null, '옛추진', '0', '', '', '', '0'",
            "create table T_Holiday (id integer primary key autoincrement, db년월일 text, db기념일제목 text, db음력 text, db반복 text, db주순서 text, db요일 text, db종류 text, db예고일 text, db주년표시 text, db특기연결1 text, db특기연결2 text)",
            "insert into T_Holiday select null, '20070303', '옛특기', '0', '1', '', '9', 'T5', '0', '0', '', ''"}
            옛1.ExecuteNonQuery(문장)
        Next
        옛1.Close()
        Dim 옛2 As New Clscdb("Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & schedmem & "' ;Mode=Share Deny None")
        For Each 문장 As String In {
            "create table T_Group (id integer primary key autoincrement, db그룹코드 text, db그룹이름 text)",
            "insert into T_Group select null, 'G1', '옛그룹'",
            "create table T_Juso (id integer primary key autoincrement, db입력일자 text, db그룹코드 text, db성명 text, db호칭 text, db직책 text, db회사 text, db회사전화 text, db자택전화 text, db휴대폰 text, db팩스 text, db홈페이지 text, db이메일 text, db생일 text, db생일음력 text, db기념일 text, db기념일음력 text, db회사우편 text, db회사주소 text, db회사주소2 text, db자택우편 text, db자택주소 text, db자택주소2 text, db우편라벨위치 text, db사용자정의1 text, db사용자정의2 text, db메모 text, db특기연결1 text, db특기연결2 text)",
            "insert into T_Juso select null, '20070101', 'G1', '옛사람', '님', '과장', '옛회사', '02-000-0000', '', '010-0000-0000', '', '', '', '', '0', '', '0', '', '', '', '', '', '', '0', '', '', '옛메모', '', ''",
            "create table T_Memochul (id integer primary key autoincrement, dbMemochulCode text, dbMemochulTitle text, dbmemochulbonmun text, db상위그룹 text)",
            "create table T_Memo (id integer primary key autoincrement, dbMemochulcode text, dbTitle text, dbbonmun text, dbrtf text)"}
            옛2.ExecuteNonQuery(문장)
        Next
        옛2.Close()
    End Sub

    <Fact>
    Public Sub Transfer_BringsTheRowsOfAnOlderDataFileIn()
        Dim schedule As String = Path.Combine(strWork, "schedule.mdb")
        Dim schedmem As String = Path.Combine(strWork, "schedmem.mdb")
        이전자료만들기(schedule, schedmem)
        ' Runs statements on an old file; and the transfer of one version from the chosen files.
        Dim 옛실행 = Sub(파일 As String, 문장들 As String())
                       Dim 옛 As New Clscdb("Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & 파일 & "' ;Mode=Share Deny None")
                       For Each 문장 In 문장들
                           옛.ExecuteNonQuery(문장)
                       Next
                       옛.Close()
                   End Sub
        Dim 가져오기 = Sub(v27 As Boolean, 첫파일 As String) 대화(Of frmFileTran)(Sub() Call New frmFileTran().ShowDialog(),
            Sub(f)
                If v27 Then f.rbtn27.Checked = True Else f.rbtn282.Checked = True
                f.txtFileName.Text = 첫파일
                f.txtFileName2.Text = schedmem
                f.btn변환.PerformClick()
            End Sub)
        ' An alarm saved with its first time only.
        옛실행(schedule, {"update T_Alarm set db시분초2 = null"})
        ' The transfer fills daily-alarm slots the file already has, as one whose alarms were saved.
        실행("insert into T_Mailalarm (f_순서, f_사용, f_내용) values ('1', '0', '')")

        가져오기(False, schedule)
        Assert.Contains(메시지, Function(m) m.Contains("자료 가져오기가 완료되었습니다"))
        Assert.Equal(1, 일정건수("옛일정"))
        Assert.Equal("1", 값("select count(*) from T_TodoTask where f_추진내용 = '옛추진'"))
        Assert.Equal("1", 값("select count(*) from T_Daymemo where f_년월일 = '20070301' and f_일메모 = '옛일메모'"))
        Assert.Equal("1", 값("select count(*) from T_Holiday where f_특기내용 = '옛특기'"))
        Assert.Equal("1", 값("select count(*) from T_Juso where f_성명 = '옛사람'"))
        Assert.Equal("옛알람|090000|00000n", 값("select f_내용 || '|' || f_시분초1 || '|' || f_시분초2 from T_Mailalarm where f_순서 = '1'"))
        ' The group and the special-day kind come over as new categories, and the rows point at them.
        Assert.Equal(값("select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '옛그룹'"), 값("select f_그룹 from T_Juso where f_성명 = '옛사람'"))
        Assert.Equal(값("select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '옛기념일'"), 값("select f_카테고리 from T_Holiday where f_특기내용 = '옛특기'"))

        ' A v2.7 file offered as v2.82 is refused, and the program's data file is open again.
        옛실행(schedule, {"update T_Option set db수정일자 = '20060801'"})
        가져오기(False, schedule)
        Assert.Contains(메시지, Function(m) m.Contains("2.7버전의 파일입니다"))
        Assert.True(Db_Open_Plag)

        ' Offered as v2.7 with an alarm time, a category code and an address group left empty.
        옛실행(schedule, {"update T_Alarm set db시분초 = null", "update T_Categori set dbCode = null"})
        옛실행(schedmem, {"update T_Juso set db그룹코드 = null"})
        가져오기(True, schedule)
        Assert.Contains("2.7버전 자료 가져오기가 완료되었습니다", 메시지.Last())
        Assert.Equal("옛알람|00000n", 값("select f_내용 || '|' || f_시분초1 from T_Mailalarm where f_순서 = '1'"))
        Assert.Equal("1", 값("select count(*) from T_Juso where f_성명 = '옛사람' and f_그룹 = 'j1'"))
        ' The two files swapped, then a v2.82 file offered as v2.7: both stop, and neither working
        ' copy is left open.
        가져오기(True, schedmem)
        옛실행(schedule, {"update T_Option set db수정일자 = '20070325'"})
        가져오기(True, schedule)
        Assert.Contains("2.82버전의 파일입니다", 메시지.Last())
        Dim ls As Process = Process.Start(New ProcessStartInfo("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Assert.DoesNotContain("zfs", ls.StandardOutput.ReadToEnd())
        Assert.True(Db_Open_Plag)
    End Sub

    <Fact>
    Public Sub RecycleBin_RestoresTheSelectedRowAndEmptyingPurgesOnlyTheBin()
        일정추가("버린일정", "20240110", "20240111093000")
        일정추가("또버린일정", "20240112", "20240111093000")
        일정추가("살아있는일정", "20240113", "0")

        대화(Of FrmRecycle)(Sub() Call New FrmRecycle().ShowDialog(),
            Sub(f)
                Dim 행 = f.GrdRecycle.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(6).Value) = "버린일정")
                Assert.Equal("일정", CStr(행.Cells(2).Value))
                Assert.Equal("2024.01.11", CStr(행.Cells(3).Value))
                f.GrdRecycle.ClearSelection()
                행.Selected = True
                f.btn복원.PerformClick()
                Assert.DoesNotContain(f.GrdRecycle.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(6).Value) = "버린일정")
                f.btnAllDel.PerformClick()
                Assert.Equal(0, f.GrdRecycle.Rows.Count)
            End Sub)
        Assert.Equal(1, 일정건수("버린일정"))
        Assert.Equal(1, 일정건수("살아있는일정"))
        Assert.Equal("0", 값("select count(*) from T_Task where f_삭제여부 <> '0'"))
    End Sub

    ' The main window shows the same bin form each time; a second opening lists the bin again.
    <Fact>
    Public Sub RecycleBin_OpenedASecondTimeRestoresTheFirstRow()
        일정추가("버린일정", "20240110", "20240111093000")
        TestSupport.대화(Of FrmRecycle)(메시지, 답, Sub() 폼.FrmRecycle.ShowDialog(), Sub(f) f.GrdRecycle.Focus())
        TestSupport.대화(Of FrmRecycle)(메시지, 답, Sub() 폼.FrmRecycle.ShowDialog(), Sub(f) f.btn복원.PerformClick())
        폼.FrmRecycle = Nothing
        Assert.Equal(1, 일정건수("버린일정"))
    End Sub

    <Fact>
    Public Sub DataDelete_BeforeTheDayRemovesOlderTasksWithTheirAlarmsAndKeepsTheDay()
        일정추가("옛날일정", "20230105", "0")
        일정추가("기준일정", "20230110", "0")
        Dim 옛날id As String = 값("select f_id from T_Task where f_일정내용 = '옛날일정'")
        실행("insert into T_Halalarm (f_일정코드) values ('" & 옛날id & "')")

        대화(Of frmDataDel)(Sub() Call New frmDataDel().ShowDialog(),
            Sub(f)
                f.Dtp기준일자.Value = New Date(2023, 1, 10)
                f.btn이전일정삭제.PerformClick()
            End Sub)
        Assert.Equal("0", 값("select count(*) from T_Task where f_일정내용 = '옛날일정'"))
        Assert.Equal("0", 값("select count(*) from T_Halalarm where f_일정코드 = '" & 옛날id & "'"))
        Assert.Equal(1, 일정건수("기준일정"))
    End Sub

End Class
