Imports FreeScheduler

' The memo manager and the alarms, run through the program's own forms. The forms reach each
' other through their default instances (frmMemoAdd fills frmMemo, frmAlarm refreshes FrmMain), so
' the tests use those too. Each test works on a fresh copy of the shipped data file and an INI
' file of its own.
Public Class MemoAlarmTests
    Implements IDisposable

    Private ReadOnly strWork As String = 작업폴더("memo")
    ' Every message box text, in order, and the answers to give (Yes when the queue is empty).
    Private ReadOnly 메시지 As New List(Of String)
    Private ReadOnly 답 As New Queue(Of DialogResult)
    Private ReadOnly tmr응답 As New System.Windows.Forms.Timer With {.Interval = 100}

    Public Sub New()
        작업준비(strWork)
        자료연결(자료사본(Path.Combine(strWork, "fsched.mdb")))
        ' The main window's clock tick also turns the quotes; they stay off here.
        설정("blnMaximVisible", "False")
        DbOpen()
        AddHandler tmr응답.Tick, AddressOf 응답
        tmr응답.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            Try
                ' Closing the main window ends the process (End): it is only disposed.
                If TypeOf frm IsNot FrmMain Then frm.Close()
                frm.Dispose()
            Catch
            End Try
        Next
        ' Dialogs only hidden (frmLogin) are disposed too: a form left to the finalizer after
        ' its owner is gone takes the process down under Mono.
        폼.frmLogin = Nothing
        폼.frmMemoAdd = Nothing
        폼.frmLink = Nothing
        폼.frmTodoadd = Nothing
        폼.frmMemo = Nothing
        폼.frmAlarm = Nothing
        폼.frmMemoFind = Nothing
        폼.frmmailalarm = Nothing
        폼.frmDayMemo = Nothing
        폼.frmTxtmemo = Nothing
        폼.FrmDaily = Nothing
        폼.FrmMain = Nothing
        tmr응답.Stop()
        tmr응답.Dispose()
        If Db_Open_Plag Then DbClose()
        폴더삭제(strWork)
    End Sub

    ' Every message box the program shows while a test runs is recorded and answered (Yes, or the
    ' next queued answer).
    Private Sub 응답(sender As Object, e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If 메시지상자(frm) AndAlso frm.Visible Then
                메시지.Add(메시지글(frm))
                frm.DialogResult = If(답.Count > 0, 답.Dequeue(), DialogResult.Yes)
            End If
        Next
    End Sub

    ' Runs show (which opens a modal dialog of the program) while a timer works it: script gets the
    ' dialog of type T once it is shown, run from the message loop so that the message boxes it
    ' raises are answered too.
    Private Sub 대화(Of T As Form)(show As Action, script As Action(Of T))
        Dim acted As Boolean = False
        Dim 오류 As Exception = Nothing
        Dim 시작 As DateTime = DateTime.Now
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler tmr.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not acted AndAlso TypeOf frm Is T AndAlso frm.Visible Then
                        acted = True
                        Dim f As T = DirectCast(frm, T)
                        f.BeginInvoke(New MethodInvoker(
                            Sub()
                                Try
                                    script(f)
                                Catch ex As Exception
                                    오류 = ex
                                End Try
                                If Not f.IsDisposed AndAlso f.Visible AndAlso f.Modal Then f.Close()
                            End Sub))
                    ElseIf DateTime.Now > 시작.AddSeconds(60) AndAlso frm.Modal Then
                        ' A dialog nobody works: closing it keeps the run from hanging.
                        메시지.Add("timeout: " & frm.Text)
                        frm.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        tmr.Start()
        Try
            show()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        If 오류 IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(오류).Throw()
        Assert.True(acted, GetType(T).Name & " was not shown")
    End Sub

    Private Sub 실행(sql As String)
        If Not Db_Open_Plag Then DbOpen()
        db.ExecuteNonQuery(sql)
    End Sub

    ' The memo manager (the form the main window shows), with one new memo holding text in its first book.
    Private Function 메모추가(제목 As String, 본문 As String) As frmMemo
        Dim memo As frmMemo = 폼.frmMemo
        memo.Show()
        Application.DoEvents()
        memo.TreeView1.SelectedNode = memo.TreeView1.Nodes(0)
        대화(Of frmMemoAdd)(Sub() memo.tbtnNewmemo.PerformClick(),
            Sub(f)
                f.txtMemo.Text = 제목
                f.btnOk.PerformClick()
            End Sub)
        memo.rtxtMemo.Text = 본문
        memo.tlsSave.PerformClick()
        Return memo
    End Function

    ' Memo bodies here are Latin text: Mono's RichTextBox writes a character above U+00FF into its
    ' RTF as \'XXXX, which its own reader (and Windows) reads back as other characters. Reloaded
    ' RTF also ends in a line break under Mono, hence the TrimEnd.
    <Fact>
    Public Sub Memo_SavedWithItsPlainTextAndFoundAcrossMemos()
        메모추가("장보기", "apples and pears")
        메모추가("회의", "meeting at three")
        Assert.Equal("apples and pears", 값("select f_본문텍스트 from T_Memo where f_제목 = '장보기'"))
        Assert.Equal("0", 값("select f_비밀글 from T_Memo where f_제목 = '장보기'"))
        Assert.StartsWith("{\rtf", 값("select f_본문 from T_Memo where f_제목 = '장보기'"))

        ' Printing hands the memo shown to the memo report (RptMemo.rdlc).
        Dim memo As frmMemo = 폼.frmMemo
        대화(Of frmReport)(Sub() memo.tlsPrint.PerformClick(),
            Sub(f)
                Assert.Equal("RptMemo.rdlc", Path.GetFileName(f.ReportViewer1.LocalReport.ReportPath.Replace("\", "/")))
                Assert.Equal("회의", f.txtTitle1.Text)
            End Sub)
        Assert.Equal("meeting at three", 값("select f_내용 from T_PrintTask"))

        ' The search mode lists the memos whose title or text hold the words, and shows the first.
        memo.btn검색모드.PerformClick()
        memo.txtFind.Text = "pears"
        memo.btnFind.PerformClick()
        Assert.Equal(1, memo.GrdTitle.RowCount)
        Assert.Equal("장보기", memo.GrdTitle.Item(2, 0).Value)
        Assert.Equal("apples and pears", memo.rtxtMemo.Text.TrimEnd())

        memo.txtFind.Text = "a"
        memo.btnFind.PerformClick()
        Assert.Equal(2, memo.GrdTitle.RowCount)
        memo.txtFind.Text = "회의"
        memo.btnFind.PerformClick()
        Assert.Equal(1, memo.GrdTitle.RowCount)
        Assert.Equal("meeting at three", memo.rtxtMemo.Text.TrimEnd())
    End Sub

    <Fact>
    Public Sub MemoBook_AddedRenamedAndDeletedWithItsMemos()
        Dim memo As frmMemo = 폼.frmMemo
        memo.Show()
        Application.DoEvents()
        memo.TreeView1.SelectedNode = memo.TreeView1.Nodes(0)
        대화(Of frmMemoAdd)(Sub() memo.tbtnNewFolder.PerformClick(),
            Sub(f)
                f.txtMemo.Text = "여행"
                f.btnOk.PerformClick()
            End Sub)
        Dim 코드 As String = 값("select f_메모철코드 from T_MemoChul where f_메모철제목 = '여행'")
        Assert.Equal(값("select f_메모철코드 from T_MemoChul where f_상위메모철 = '0'"), 값("select f_상위메모철 from T_MemoChul where f_메모철제목 = '여행'"))
        Assert.Equal("여행", memo.TreeView1.SelectedNode.Text)

        ' A memo made in the new book belongs to it.
        대화(Of frmMemoAdd)(Sub() memo.tbtnNewmemo.PerformClick(),
            Sub(f)
                f.txtMemo.Text = "준비물"
                f.btnOk.PerformClick()
            End Sub)
        Assert.Equal(코드, 값("select f_메모철코드 from T_Memo where f_제목 = '준비물'"))

        memo.TreeView1.SelectedNode = memo.TreeView1.SelectedNode.Parent
        대화(Of frmMemoAdd)(Sub() memo.Mnu이름변경.PerformClick(),
            Sub(f)
                f.txtMemo.Text = "가족 여행"
                f.btnOk.PerformClick()
            End Sub)
        Assert.Equal("가족 여행", 값("select f_메모철제목 from T_MemoChul where f_메모철코드 = '" & 코드 & "'"))
        Assert.Equal("가족 여행", memo.TreeView1.SelectedNode.Text)

        ' Deleting the book removes it and puts its memos in the recycle bin.
        Dim 노드 As String = "G" & 값("select f_id from T_MemoChul where f_메모철코드 = '" & 코드 & "'")
        memo.tbtnDelete.PerformClick()
        Assert.Equal("0", 값("select count(*) from T_MemoChul where f_메모철코드 = '" & 코드 & "'"))
        Assert.NotEqual("0", 값("select f_삭제여부 from T_Memo where f_제목 = '준비물'"))
        Assert.Empty(memo.TreeView1.Nodes.Find(노드, True))
    End Sub

    <Fact>
    Public Sub MemoFind_MatchCase()
        Dim memo As frmMemo = 메모추가("과일", "pineapple apple Apple")
        memo.tlsFind.PerformClick()
        Dim find As frmMemoFind = 폼.frmMemoFind

        ' Match case finds "Apple" only.
        find.chkMatchCase.Checked = True
        find.txtFindorReplace.Text = "Apple"
        find.btnFind.PerformClick()
        Assert.Equal(16, memo.rtxtMemo.SelectionStart)
        find.btnFind.PerformClick()
        Assert.Contains(메시지, Function(m) m.Contains("더 이상 발견되지"))
    End Sub

    <Fact>
    Public Sub LockedMemo_OpensOnlyWithThePassword()
        ' The program's password, and the memo check switched on.
        실행("update T_Option set f_비번 = '" & New Protects.DesPr("YOUR_DES_KEY").ProtectSt("열쇠1", "YOUR_PROTECT_KEY") & "'")
        실행("update T_JusoOption set f_메모인증여부 = '1'")
        Dim memo As frmMemo = 메모추가("일기", "a secret")
        memo.chk암호화.Checked = True
        memo.tlsSave.PerformClick()
        Dim id As String = 값("select f_id from T_Memo where f_제목 = '일기'")
        Assert.Equal("1", 값("select f_비밀글 from T_Memo where f_id = " & id))
        Assert.DoesNotContain("secret", 값("select f_본문 from T_Memo where f_id = " & id))
        Assert.DoesNotContain("secret", 값("select f_본문텍스트 from T_Memo where f_id = " & id))

        Dim node As TreeNode = memo.TreeView1.Nodes.Find("M" & id, True)(0)
        ' A wrong password is refused; cancelling leaves the memo shut.
        memo.TreeView1.SelectedNode = node.Parent
        대화(Of frmLogin)(Sub() memo.TreeView1.SelectedNode = node,
            Sub(f)
                f.txt비밀번호.Text = "틀린열쇠"
                f.btn확인.PerformClick()
                f.btn취소.PerformClick()
            End Sub)
        Assert.Contains(메시지, Function(m) m.Contains("비밀번호가 맞지 않습니다"))
        Assert.True(memo.lbl보호중.Visible)
        Assert.Equal("", memo.rtxtMemo.Text)

        ' The right one opens it.
        memo.TreeView1.SelectedNode = node.Parent
        대화(Of frmLogin)(Sub() memo.TreeView1.SelectedNode = node,
            Sub(f)
                f.txt비밀번호.Text = "열쇠1"
                f.btn확인.PerformClick()
            End Sub)
        Assert.False(memo.lbl보호중.Visible)
        Assert.Equal("a secret", memo.rtxtMemo.Text.TrimEnd())
    End Sub

    <Fact>
    Public Sub Links_OpenThroughTheBrowserAndTheShell()
        Dim 기록 As String = If(Environment.GetEnvironmentVariable("STUB_OPEN_LOG"), Path.Combine(Path.GetTempPath(), "stub-open.log"))
        Dim 전 As Integer = If(File.Exists(기록), File.ReadAllLines(기록).Length, 0)
        ' A web address in a memo opens in the browser (IExplore.exe).
        Dim memo As frmMemo = 메모추가("주소", "see http://example.com/memo")
        GetType(frmMemo).GetMethod("rtxtMemo_LinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(memo, {memo.rtxtMemo, New LinkClickedEventArgs("http://example.com/memo")})
        memo.p.WaitForExit(10000)
        ' A link of the link dialog opens through the shell.
        대화(Of frmLink)(Sub() 폼.frmLink.ShowDialog(Nothing, "추진", Nothing),
            Sub(f)
                f.txtLink1.Text = "www.example.com/link"
                f.btnLinkOpen1.PerformClick()
            End Sub)
        Dim until As DateTime = DateTime.Now.AddSeconds(10)
        Dim 새줄 As String() = {}
        Do While DateTime.Now < until
            If File.Exists(기록) Then 새줄 = File.ReadAllLines(기록).Skip(전).ToArray()
            If 새줄.Length >= 2 Then Exit Do
            Threading.Thread.Sleep(100)
        Loop
        Assert.Contains("http://example.com/memo", 새줄)
        Assert.Contains("http://www.example.com/link", 새줄)
    End Sub

    Private Sub 매일알람(순서 As String, 내용 As String, 시분초 As String, 소리 As String)
        실행("insert into T_Mailalarm (f_순서, f_사용, f_내용, f_일, f_월, f_화, f_수, f_목, f_금, f_토, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5) values ('" &
             순서 & "','1','" & 내용 & "','1','1','1','1','1','1','1','" & 소리 & "','" & 시분초 & "','00000n','00000n','00000n','00000n')")
    End Sub

    ' A one-second WAV file (8 kHz, 8 bit, silent).
    Private Function 소리파일() As String
        Dim strWav As String = Path.Combine(strWork, "bell1.wav")
        Using w As New BinaryWriter(File.Create(strWav))
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + 8000)
            w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt ")) : w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1))
            w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(8000) : w.Write(New Byte(7999) {})
        End Using
        Return strWav
    End Function

    ' The main window's clock (Tmr알람) ticks until the alarm window opens, as it does every second.
    Private Function 알람대기() As frmAlarm
        Dim main As FrmMain = 폼.FrmMain
        main.Grd오늘알람조회()
        Dim tick = GetType(FrmMain).GetMethod("Tmr알람_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim until As DateTime = DateTime.Now.AddSeconds(5)
        Do While DateTime.Now < until
            tick.Invoke(main, {Nothing, EventArgs.Empty})
            Application.DoEvents()
            Dim alarm As frmAlarm = Application.OpenForms.OfType(Of frmAlarm)().FirstOrDefault()
            If alarm IsNot Nothing AndAlso alarm.Visible Then Return alarm
            Threading.Thread.Sleep(100)
        Loop
        Return Nothing
    End Function

    Private Function 재생기(alarm As frmAlarm) As clsMp3
        Return CType(GetType(frmAlarm).GetField("norrarixMP3", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(alarm), clsMp3)
    End Function

    <Fact>
    Public Sub DailyAlarm_SavedToTheTableAndLoadedBack()
        Dim 소리 As String = 소리파일()
        대화(Of frmmailalarm)(Sub() 폼.frmmailalarm.ShowDialog(),
            Sub(f)
                f.chk사용1.Checked = True
                f.txt내용1.Text = "물 마시기"
                f.chk월1.Checked = True
                f.chk수1.Checked = True
                f.dtp시간a1.Checked = True
                f.dtp시간a1.Value = New DateTime(2007, 8, 1, 10, 30, 0)
                ' The sound is chosen, and tried, in the link dialog.
                대화(Of frmLink)(Sub() f.btn소리1.PerformClick(),
                    Sub(l)
                        l.txtAlarm.Text = 소리
                        l.btnPlay.PerformClick()
                        Dim mp3 = CType(GetType(frmLink).GetField("norrarixMP3", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(l), clsMp3)
                        Assert.Equal(Player_Status.Running, mp3.playerStatus)
                        l.btnBellOk.PerformClick()
                    End Sub)
                Assert.Equal("사용자", f.btn소리1.Text)
                f.btn저장.PerformClick()
            End Sub)
        Dim id As String = 값("select f_id from T_Mailalarm where f_순서 = '1'")
        Assert.Equal(소리, 값("select f_소리 from T_Mailalarm where f_id = " & id))
        Assert.Equal("물 마시기", 값("select f_내용 from T_Mailalarm where f_id = " & id))
        Assert.Equal("0101000", 값("select f_일 from T_Mailalarm where f_id = " & id) & 값("select f_월 from T_Mailalarm where f_id = " & id) &
                     값("select f_화 from T_Mailalarm where f_id = " & id) & 값("select f_수 from T_Mailalarm where f_id = " & id) &
                     값("select f_목 from T_Mailalarm where f_id = " & id) & 값("select f_금 from T_Mailalarm where f_id = " & id) &
                     값("select f_토 from T_Mailalarm where f_id = " & id))
        Assert.Equal("103000", 값("select f_시분초1 from T_Mailalarm where f_id = " & id))
        Assert.Equal("00000n", 값("select f_시분초2 from T_Mailalarm where f_id = " & id))

        ' Opened again it shows the alarm; switched off, it is saved so and its snooze is dropped.
        실행("insert into T_Mailalarmdelay (f_매일알람코드, f_알람시간, f_설정시간) values ('" & id & "','20990101103000','20990101100000')")
        대화(Of frmmailalarm)(Sub() 폼.frmmailalarm.ShowDialog(),
            Sub(f)
                Assert.True(f.chk사용1.Checked)
                Assert.Equal("물 마시기", f.txt내용1.Text)
                Assert.True(f.chk수1.Checked)
                Assert.False(f.chk화1.Checked)
                Assert.Equal(New TimeSpan(10, 30, 0), f.dtp시간a1.Value.TimeOfDay)
                Assert.False(f.dtp시간b1.Checked)
                Assert.Contains("1/17", f.TabPage1.Text)
                f.chk사용1.Checked = False
                f.btn저장.PerformClick()
            End Sub)
        Assert.Equal("0", 값("select f_사용 from T_Mailalarm where f_id = " & id))
        Assert.Equal("0", 값("select count(*) from T_Mailalarmdelay"))
    End Sub

    <Fact>
    Public Sub DailyAlarm_InUseNeedsADay()
        대화(Of frmmailalarm)(Sub() 폼.frmmailalarm.ShowDialog(),
            Sub(f)
                f.chk사용2.Checked = True
                f.txt내용2.Text = "요일없음"
                f.dtp시간a2.Checked = True
                f.btn저장.PerformClick()
                Assert.True(f.Visible)
            End Sub)
        Assert.Contains(메시지, Function(m) m.Contains("2번째줄의 요일이 하나도 선택되지 않았습니다"))
        Assert.Equal("0", 값("select count(*) from T_Mailalarm where f_순서 = '2'"))
    End Sub

    ' A row of the second page that fails a check is saved once it is corrected.
    <Fact>
    Public Sub DailyAlarm_SecondPageSavedOnceCorrected()
        대화(Of frmmailalarm)(Sub() 폼.frmmailalarm.ShowDialog(),
            Sub(f)
                f.TabControl1.SelectedIndex = 1
                GetType(frmmailalarm).GetMethod("TabControl1_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Invoke(f, {f.TabControl1, EventArgs.Empty})
                f.chk사용18.Checked = True
                f.chk월18.Checked = True
                f.dtp시간a18.Checked = True
                f.btn저장.PerformClick()
                Assert.True(f.Visible)
                f.txt내용18.Text = "스트레칭"
                f.btn저장.PerformClick()
            End Sub)
        Assert.Contains(메시지, Function(m) m.Contains("18번째줄의 내용을 입력하지 않았습니다"))
        Assert.Equal("스트레칭", 값("select f_내용 from T_Mailalarm where f_순서 = '18'"))
        Assert.Equal("1", 값("select f_사용 from T_Mailalarm where f_순서 = '18'"))
    End Sub

    <Fact>
    Public Sub Alarm_DueNowPopsUpWithItsMessageAndSound()
        Dim 소리 As String = 소리파일()
        매일알람("1", "물 마시기", DateTime.Now.AddSeconds(2).ToString("HHmmss"), 소리)
        Dim alarm As frmAlarm = 알람대기()
        Assert.NotNull(alarm)
        Assert.Equal("물 마시기", alarm.Lbl내용.Text)
        Assert.Equal("매일의알람", alarm.grdAlarm.Item(5, 0).Value)
        ' Its sound, the one-second file, plays.
        Assert.Equal(Player_Status.Running, 재생기(alarm).playerStatus)
        Assert.Equal(1000L, 재생기(alarm).Get_TotalDuration())
        Assert.EndsWith("/00:01", alarm.lblCurPos.Text)
        alarm.btnStop.PerformClick()
        Assert.Equal(Player_Status.Stopped, 재생기(alarm).playerStatus)
    End Sub

    <Fact>
    Public Sub Snooze_StoresTheDelayAndTheAlarmsComeBackLater()
        Dim 시각 As DateTime = DateTime.Now.AddSeconds(2)
        매일알람("1", "스트레칭", 시각.ToString("HHmmss"), "기본소리")
        ' A task's alarm due at the same moment.
        실행("insert into T_Task (f_년월일,f_시분초,f_종료시간,f_일정내용,f_하루종일,f_알람유무,f_완료,f_카테고리,f_연결문자,f_삭제여부) values ('" &
             시각.ToString("yyyyMMdd") & "','" & 시각.ToString("HHmmss") & "','','보고서 내기','0','1','0','i0','','0')")
        Dim 일정 As String = 값("select max(f_id) from T_Task")
        실행("insert into T_Halalarm (f_일정코드, f_알람시간, f_알람소리) values ('" & 일정 & "','" & 시각.ToString("yyyyMMddHHmmss") & "','기본소리')")

        Dim alarm As frmAlarm = 알람대기()
        Assert.NotNull(alarm)
        Assert.Equal(2, alarm.grdAlarm.RowCount)
        alarm.grdAlarm.SelectAll()
        alarm.cmbAlarmDelay.SelectedIndex = 1      ' 10 minutes later
        Dim 기준 As DateTime = DateTime.Now
        alarm.btn연기확인.PerformClick()

        ' Both are stored ten minutes on, and the window closes with nothing left in it.
        Dim 매일 As String = 값("select f_id from T_Mailalarm where f_순서 = '1'")
        Dim 연기 As String = 값("select f_알람시간 from T_Mailalarmdelay where f_매일알람코드 = '" & 매일 & "'")
        Dim 연기2 As String = 값("select f_알람시간 from T_Halalarm where f_일정코드 = '" & 일정 & "'")
        For Each 값시각 As String In {연기, 연기2}
            Assert.InRange(DateTime.ParseExact(값시각, "yyyyMMddHHmmss", Nothing), 기준.AddMinutes(10).AddSeconds(-2), 기준.AddMinutes(10).AddSeconds(2))
        Next
        Assert.Equal(시각.ToString("yyyyMMddHHmmss"), 값("select f_설정시간 from T_Mailalarmdelay where f_매일알람코드 = '" & 매일 & "'"))
        Assert.False(alarm.Visible)

        ' The main window's list of today's alarms holds both again at the later time.
        Dim grd As DataGridView = 폼.FrmMain.Grd오늘알람
        Assert.Contains(grd.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = 연기 AndAlso CStr(r.Cells(7).Value) = "9")
        Assert.Contains(grd.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = 연기2 AndAlso CStr(r.Cells(6).Value) = "일정")
    End Sub

    ' Snoozing, or confirming, rows picked apart with Ctrl leaves the row between them alone.
    <Fact>
    Public Sub Snooze_OnlyTheChosenRows()
        Dim 시각 As DateTime = DateTime.Now.AddSeconds(2)
        For Each 순서 As String In {"1", "2", "3", "4", "5"}
            매일알람(순서, "알람" & 순서, 시각.ToString("HHmmss"), "기본소리")
        Next
        Dim alarm As frmAlarm = 알람대기()
        Assert.NotNull(alarm)
        Assert.Equal(5, alarm.grdAlarm.RowCount)
        Dim 내용 = Function() alarm.grdAlarm.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToList()
        Dim 처음 As List(Of String) = 내용()

        alarm.grdAlarm.ClearSelection()
        alarm.grdAlarm.Rows(0).Selected = True
        alarm.grdAlarm.Rows(2).Selected = True
        alarm.btnOneOk.PerformClick()
        Assert.Equal({처음(1), 처음(3), 처음(4)}, 내용())

        ' Of those, the first and the last are put off; the one between stays, with no delay.
        alarm.grdAlarm.ClearSelection()
        alarm.grdAlarm.Rows(0).Selected = True
        alarm.grdAlarm.Rows(2).Selected = True
        alarm.cmbAlarmDelay.SelectedIndex = 1
        alarm.btn연기확인.PerformClick()
        Assert.Equal({처음(3)}, 내용())
        Assert.True(alarm.Visible)
        Assert.Equal("2", 값("select count(*) from T_Mailalarmdelay"))
        Assert.Equal("0", 값("select count(*) from T_Mailalarmdelay d, T_Mailalarm m where d.f_매일알람코드 = m.f_id and m.f_내용 = '" & 처음(3) & "'"))
    End Sub

    ' The day memo window as the daily view opens it on 날짜, in its day ("일메모") or month ("월메모")
    ' mode. The main window opens the data file the settings name: the copy, as data file 2.
    Private Function 메모창(구분 As String, 날짜 As Date) As frmDayMemo
        설정("strFirstscreen", "day")
        설정("fsDbPathStart", "2")
        설정("fsDbPath2", DbFile_Path)
        ' Today's start already ran: no update check.
        설정("MainRunYmd", Format(Now, "yyyyMMdd"))
        Dim daily As FrmDaily = 일별화면(날짜)
        If 구분 = "일메모" Then daily.Mnu일메모추가.PerformClick() Else daily.Mnu월메모추가.PerformClick()
        Application.DoEvents()
        Return 폼.frmDayMemo
    End Function

    ' Saving a day memo leaves the trashed memos of that day as they were; picking another month
    ' after the save prompt shows that month, so the text in the editor is the day it will be saved to.
    <Fact>
    Public Sub DayMemo_SaveKeepsTheTrashAndFollowsTheMonthPicked()
        실행("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('20240607','버린 메모','20240101000000','20240102000000')")
        실행("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('20240607','우산','20240101000000','0')")
        실행("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('20240601','유월 첫날','20240101000000','0')")
        Dim memo As frmDayMemo = 메모창("일메모", New Date(2024, 6, 7))
        Assert.Equal("우산", memo.txtMemo.Text)
        memo.txtMemo.Text = "우산 챙기기"
        memo.tbtn저장.PerformClick()
        Assert.Equal("우산 챙기기", 값("select f_일메모 from T_Daymemo where f_년월일 = '20240607' and f_삭제여부 = '0'"))
        Assert.Equal("버린 메모", 값("select f_일메모 from T_Daymemo where f_년월일 = '20240607' and f_삭제여부 <> '0'"))

        ' An edit, then May picked in the month list: the edit is saved (Yes) to 7 June, and May 1 is shown.
        memo.txtMemo.Text = "우산과 장화"
        memo.GrdGroup1.Rows(11).Selected = True
        Application.DoEvents()
        Assert.Contains(메시지, Function(m) m.Contains("07일 메모 내용이 변경되었습니다"))
        Assert.Equal("우산과 장화", 값("select f_일메모 from T_Daymemo where f_년월일 = '20240607' and f_삭제여부 = '0'"))
        Assert.Equal(New Date(2024, 5, 1), memo.DtpDayMemo.Value.Date)
        Assert.Equal("202405", CStr(memo.GrdGroup1(0, memo.GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
        Assert.Equal("", memo.txtMemo.Text)
        Assert.Equal("1", 값("select count(*) from T_Daymemo where f_일메모 = '유월 첫날'"))
        memo.Close()
    End Sub

    ' The month memo window opened on 29 February: another year row goes to the 28th of that
    ' February, the edit is saved to its own month, the trashed memo of that month stays, and the
    ' memo shown is the one of the month picked.
    <Fact>
    Public Sub MonthMemo_OtherYearFrom29February()
        실행("insert into T_Monthmemo (f_년월,f_월메모,f_입력일시,f_삭제여부) values ('202402','버린 월메모','20240101000000','20240102000000')")
        실행("insert into T_Monthmemo (f_년월,f_월메모,f_입력일시,f_삭제여부) values ('202302','작년 이월','20230101000000','0')")
        Dim memo As frmDayMemo = 메모창("월메모", New Date(2024, 2, 29))
        memo.txtMemo.Text = "이월 계획"
        memo.GrdGroup1.Rows(11).Selected = True
        Application.DoEvents()
        Assert.Contains(메시지, Function(m) m.Contains("02월 메모 내용이 변경되었습니다"))
        Assert.Equal(New Date(2023, 2, 28), memo.dtpMonthMemo.Value.Date)
        Assert.Equal("이월 계획", 값("select f_월메모 from T_Monthmemo where f_년월 = '202402' and f_삭제여부 = '0'"))
        Assert.Equal("버린 월메모", 값("select f_월메모 from T_Monthmemo where f_년월 = '202402' and f_삭제여부 <> '0'"))
        Assert.Equal("2023", CStr(memo.GrdGroup1(0, memo.GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
        Assert.Equal("작년 이월", memo.txtMemo.Text)
        memo.Close()
    End Sub

    ' A note whose Save As is cancelled is written nowhere and stays changed: closing asks again,
    ' and a save cancelled there too keeps the note open.
    <Fact>
    Public Sub TextNote_CancelledSaveKeepsTheEdits()
        Dim 파일창 As Integer = 0
        Dim 취소 As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler 취소.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If frm.GetType().Name = "DialogForm" AndAlso frm.Visible Then
                        파일창 += 1
                        frm.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        취소.Start()
        Try
            대화(Of frmTxtmemo)(Sub() 폼.frmTxtmemo.ShowDialog(Nothing, "일정1"),
                Sub(f)
                    f.TextBox1.Text = "note text"
                    f.MenuItem7.PerformClick()
                    Assert.Equal(1, 파일창)
                    Assert.Equal("제목없음", f.Text)
                    f.Close()
                    Assert.True(f.Visible)
                    답.Enqueue(DialogResult.No)
                    f.Close()
                End Sub)
        Finally
            취소.Stop()
            취소.Dispose()
        End Try
        Assert.Equal(2, 파일창)
        Assert.Equal(2, 메시지.Where(Function(m) m.Contains("변경 내용이 있습니다")).Count())
    End Sub

    ' Bold gives the selection new fonts; the fonts the text had, and the new ones, stay the text
    ' box's own and are drawn again.
    <Fact>
    Public Sub Memo_BoldTextIsDrawnAgain()
        Dim memo As frmMemo = 메모추가("굵게", "bold words")
        memo.rtxtMemo.Select(0, 4)
        memo.tlsBold.PerformClick()
        Using bmp As New Drawing.Bitmap(memo.rtxtMemo.Width, memo.rtxtMemo.Height)
            memo.rtxtMemo.DrawToBitmap(bmp, New Drawing.Rectangle(Drawing.Point.Empty, bmp.Size))
        End Using
        memo.rtxtMemo.Select(0, 1)
        Assert.True(memo.rtxtMemo.SelectionFont.Bold)
    End Sub
End Class
