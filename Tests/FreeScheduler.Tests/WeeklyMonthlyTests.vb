Imports System.Reflection
Imports FreeScheduler

' The weekly and monthly views, run as the main window opens them (its default instances, shown
' in the main window), with the move dialog and the holiday rules the views draw. Each test works
' on a fresh copy of the shipped data file and an INI file of its own.
Public Class WeeklyMonthlyTests
    Implements IDisposable

    Private ReadOnly strWork As String = 작업폴더("wm")
    ' Every message box text, in order, and the answers to give (Yes when the queue is empty).
    Private ReadOnly 메시지 As New List(Of String)
    Private ReadOnly 답 As New Queue(Of DialogResult)

    Public Sub New()
        작업준비(strWork)
        자료연결(자료사본(Path.Combine(strWork, "fsched.mdb")))
        설정("blnMaximVisible", "False")
        ' The main window opens this copy too (its data file 2), not the one beside the exe.
        설정("fsDbPathStart", "2")
        설정("fsDbPath2", DbFile_Path)
        DbOpen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        폼정리()
        폼.FrmWeekly = Nothing
        폼.FrmMonthly = Nothing
        폼.FrmMain = Nothing
        If Db_Open_Plag Then DbClose()
        폴더삭제(strWork)
    End Sub

    ' Runs show while timers work what it opens: script gets the dialog of type T once it is shown
    ' (it only reads and clicks; the test asserts afterwards), and every message box is recorded
    ' and answered. Two timers, so that the boxes a script's own click opens are answered too.
    Private Sub 대화(Of T As Form)(show As Action, Optional script As Action(Of T) = Nothing)
        TestSupport.대화(Of T)(메시지, 답, show, script)
    End Sub

    Private Function 일정추가(내용 As String, 년월일 As String) As String
        db.ExecuteNonQuery("insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부) " &
                           "values ('" & 년월일 & "','090000','" & 내용 & "','i0',' ','0','0','0','0','-16777216','0','0','0','100000','0','9','20240101000000','0','0')")
        Return 값("select max(f_id) from T_Task")
    End Function

    ' The main window as the program starts it, on the date 날짜.
    Private Function 주화면(날짜 As Date) As FrmMain
        Dim main As FrmMain = 폼.FrmMain
        main.dtpMainDate.Value = 날짜
        대화(Of Form)(Sub()
                           main.Show()
                           Application.DoEvents()
                       End Sub)
        Return main
    End Function

    ' The weekly view as the main window's weekly button shows it, on the weeks of 날짜.
    Private Function 주간(날짜 As Date) As FrmWeekly
        Dim main As FrmMain = 주화면(날짜)
        대화(Of Form)(Sub()
                           main.Go주별보기()
                           Application.DoEvents()
                       End Sub)
        Return 폼.FrmWeekly
    End Function

    ' The monthly view as the main window's monthly button shows it, moved to 날짜 with its date box.
    Private Function 월간(날짜 As Date) As FrmMonthly
        Dim main As FrmMain = 주화면(날짜)
        대화(Of Form)(Sub()
                           main.Go월별보기()
                           Application.DoEvents()
                           ' As a user's pick does: the date box's GotFocus clears the day-click flag first.
                           폼.FrmMonthly.DayClick_plag = False
                           폼.FrmMonthly.DtpMdate.Value = 날짜
                           Application.DoEvents()
                       End Sub)
        Return 폼.FrmMonthly
    End Function

    ' The day grid of a view that shows 년월일 (its first row keeps the date in column 5).
    Private Shared Function 날짜칸(f As Form, 년월일 As String) As DataGridView
        For Each g As DataGridView In 표(f).Controls.OfType(Of DataGridView)()
            If g.Rows.Count > 0 AndAlso CStr(g(5, 0).Value) = 년월일 Then Return g
        Next
        Return Nothing
    End Function

    Private Shared Function 표(f As Form) As TableLayoutPanel
        Return DirectCast(f.Controls.Find("TlpCalen", True)(0), TableLayoutPanel)
    End Function

    ' The texts listed under the date line of a day grid.
    Private Shared Function 내용들(g As DataGridView) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Skip(1).Select(Function(r) Trim(CStr(r.Cells(1).Value))).ToArray()
    End Function

    Private Shared Function 있다(g As DataGridView, 내용 As String) As Boolean
        Return g IsNot Nothing AndAlso 내용들(g).Any(Function(t) t.EndsWith(내용))
    End Function

    ' Raises an event of a day grid as a click of the user does (the views join their grids by
    ' AddHandler).
    Private Shared Sub 누름(g As DataGridView, 이벤트 As String)
        GetType(DataGridView).GetMethod(이벤트, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(g, {EventArgs.Empty})
    End Sub

    ' Selects the row of the day grid that lists 내용, as a click on it does.
    Private Shared Sub 줄선택(g As DataGridView, 내용 As String)
        누름(g, "OnClick")
        g.ClearSelection()
        g.Rows.Cast(Of DataGridViewRow).First(Function(r) Trim(CStr(r.Cells(1).Value)).EndsWith(내용)).Selected = True
    End Sub

    Private Shared Function 날짜들(f As Form) As String()
        Return 표(f).Controls.OfType(Of DataGridView)().Where(Function(g) g.Rows.Count > 0 AndAlso 표(f).GetRowHeights()(표(f).GetRow(g)) > 0).Select(Function(g) CStr(g(5, 0).Value)).OrderBy(Function(d) d).ToArray()
    End Function

    <Fact>
    Public Sub Weekly_ShowsTheTasksOfEachDayAndKeepsTheWeekCountWeekendWidthAndWeekNumbers()
        일정추가("주간회의", "20240508")
        일정추가("다음주 점검", "20240516")
        Dim f As FrmWeekly = 주간(New Date(2024, 5, 8))

        ' Two weeks from the Monday of the date's week, each task on its own day.
        Assert.True(있다(날짜칸(f, "20240508"), "주간회의"), String.Join(" | ", 메시지))
        Assert.True(있다(날짜칸(f, "20240516"), "다음주 점검"))
        Assert.False(있다(날짜칸(f, "20240509"), "주간회의"))
        Assert.Equal("20240506", 날짜들(f).First())
        Assert.Equal("20240519", 날짜들(f).Last())

        ' One week, then four: the rows of the hidden weeks collapse, and the choice is kept.
        f.rbtnW1.PerformClick()
        Assert.Equal(7, 날짜들(f).Length)
        Assert.False(있다(날짜칸(f, "20240516"), "다음주 점검"))
        Assert.Equal("1", ReadIni(IniFileName, "fsched", "blnWeekView1234", ""))
        f.rbtnW4.PerformClick()
        Assert.Equal(28, 날짜들(f).Length)
        Assert.Equal("20240602", 날짜들(f).Last())
        Assert.Equal("4", ReadIni(IniFileName, "fsched", "blnWeekView1234", ""))

        ' Weekend columns hidden: with the week starting on Monday they are the last two.
        f.Mnu토일칸_숨김.PerformClick()
        Assert.Equal({20.0F, 20.0F, 20.0F, 20.0F, 20.0F, 0.0F, 0.0F}, 표(f).ColumnStyles.Cast(Of ColumnStyle).Select(Function(c) c.Width).ToArray())
        Assert.Equal("1", ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", ""))
        ' Starting on Sunday moves them to the first and the last column; then half width.
        f.mnuStartSunday.PerformClick()
        Assert.Equal("20240505", 날짜들(f).First())
        f.Mnu토일칸1_2.PerformClick()
        Assert.Equal({8.33329F, 16.66659F, 16.66659F, 16.66659F, 16.66659F, 16.66659F, 8.33329F}, 표(f).ColumnStyles.Cast(Of ColumnStyle).Select(Function(c) c.Width).ToArray())
        f.Mnu토일칸_동일.PerformClick()
        Assert.All(표(f).ColumnStyles.Cast(Of ColumnStyle), Sub(c) Assert.Equal(14.28449F, c.Width))

        ' Week numbers on the calendar, kept in the options.
        f.mnuWeekNum.PerformClick()
        Assert.True(f.WeekCalen.ShowWeekNumbers)
        Assert.Equal("1", 값("select f_주간달력주번표시 from T_Option"))
        f.mnuWeekNum.PerformClick()
        Assert.False(f.WeekCalen.ShowWeekNumbers)
        Assert.Equal("0", 값("select f_주간달력주번표시 from T_Option"))
    End Sub

    <Fact>
    Public Sub Weekly_AddsATaskFromADayCellAndEditsItFromItsRow()
        Dim f As FrmWeekly = 주간(New Date(2024, 5, 8))

        ' A double click on an empty day opens the task dialog on that day.
        Dim g As DataGridView = 날짜칸(f, "20240509")
        누름(g, "OnClick")
        g.ClearSelection()
        Dim 일자 As Date
        대화(Of frmTaskadd)(Sub() 누름(g, "OnDoubleClick"),
            Sub(d)
                일자 = d.Dtp일자.Value.Date
                d.txt일정내용.Text = "거래처 방문"
                d.btn저장.PerformClick()
            End Sub)
        Assert.Equal(New Date(2024, 5, 9), 일자)
        Dim id As String = 값("select f_id from T_Task where f_일정내용 = '거래처 방문' and f_삭제여부 = '0'")
        Assert.Equal("20240509", 값("select f_년월일 from T_Task where f_id = " & id))
        Assert.True(있다(날짜칸(f, "20240509"), "거래처 방문"), String.Join(" | ", 메시지))

        ' A double click on the task's row opens it for editing.
        g = 날짜칸(f, "20240509")
        줄선택(g, "거래처 방문")
        Dim 원래 As String = ""
        대화(Of frmTaskadd)(Sub() 누름(g, "OnDoubleClick"),
            Sub(d)
                원래 = d.txt일정내용.Text
                d.txt일정내용.Text = "거래처 방문 (변경)"
                d.btn저장.PerformClick()
            End Sub)
        Assert.Equal("거래처 방문", 원래)
        Assert.Equal("거래처 방문 (변경)", 값("select f_일정내용 from T_Task where f_id = " & id))
        Assert.Equal("1", 값("select count(*) from T_Task"))
        Assert.True(있다(날짜칸(f, "20240509"), "거래처 방문 (변경)"))
    End Sub

    <Fact>
    Public Sub Monthly_ShowsTheMonthWithTasksHolidaysSpecialDaysAndMemoThenMovesAndAddsOnADay()
        일정추가("월간보고", "20251015")
        특기추가("할머니 생신", "19500815", "1", "1", "1")
        db.ExecuteNonQuery("insert into T_Monthmemo (f_년월,f_월메모,f_입력일시,f_삭제여부) values ('202510','시월 메모','20250101000000','0')")
        Dim f As FrmMonthly = 월간(New Date(2025, 10, 15))

        ' Six weeks from the Sunday before the 1st; the days of the next month fill the end.
        Assert.Equal("20250928", 날짜들(f).First())
        Assert.True(있다(날짜칸(f, "20251015"), "월간보고"), String.Join(" | ", 메시지))
        Assert.True(있다(날짜칸(f, "20251003"), "개천절"))
        Assert.True(있다(날짜칸(f, "20251006"), "추석"))
        Assert.True(있다(날짜칸(f, "20251008"), "대체공휴일"))
        ' A lunar birthday falls on lunar 8/15 of this year, with its count of years.
        Assert.True(있다(날짜칸(f, "20251006"), "할머니 생신 [75주년]"))
        Assert.Equal("시월 메모", f.txtMonthMemo.Text)

        ' The next month: its days, and its (empty) month memo.
        f.btn다음달.PerformClick()
        Assert.Equal(11, f.DtpMdate.Value.Month)
        Assert.Equal("20251026", 날짜들(f).First())
        Assert.False(있다(날짜칸(f, "20251015"), "월간보고"))
        Assert.Contains("2025년11월", f.lblMonthMe.Text)
        Assert.Equal("", f.txtMonthMemo.Text)

        ' A click on a day, then add: the new task is on that day.
        누름(날짜칸(f, "20251120"), "OnClick")
        대화(Of frmTaskadd)(Sub() f.Mnu일정추가.PerformClick(),
            Sub(d)
                d.txt일정내용.Text = "분기 결산"
                d.btn저장.PerformClick()
            End Sub)
        Assert.Equal("20251120", 값("select f_년월일 from T_Task where f_일정내용 = '분기 결산'"))
        Assert.True(있다(날짜칸(f, "20251120"), "분기 결산"))

        ' The print of the chosen day: the report lists that day's tasks.
        Dim 제목 As String = ""
        Dim 인쇄 As String() = Nothing
        대화(Of frmReport)(Sub() f.Mnu선택일인쇄.PerformClick(),
            Sub(r)
                제목 = r.txtTitle2.Text
                Dim dt As DataTable = DirectCast(r.ReportViewer1.LocalReport.DataSources("DataSet1").Value, DataTable)
                인쇄 = dt.Rows.Cast(Of DataRow).Select(Function(x) CStr(x("f_일정내용"))).ToArray()
            End Sub)
        Assert.Equal("(2025년 11월 20일)", 제목)
        Assert.Equal({"분기 결산"}, 인쇄)

        ' The go-to-date dialog moves the active view.
        대화(Of frmDateMove)(Sub() 폼.frmDateMove.ShowDialog(),
            Sub(d)
                d.DtpDateMove.Value = New Date(2026, 3, 2)
                d.btn이동.PerformClick()
            End Sub)
        Assert.Equal(New Date(2026, 3, 2), f.DtpMdate.Value.Date)
        Assert.Equal("20260301", 날짜들(f).First())
    End Sub

    <Fact>
    Public Sub Move_TakesTheSelectedTaskWithItsAlarmLinkAndNoticeToTheChosenDateOrCopiesIt()
        Dim id As String = 일정추가("보고서 제출", "20240508")
        db.ExecuteNonQuery("update T_Task set f_이전예고일 = '20240506', f_알람유무 = '1', f_링크유무 = '1' where f_id = " & id)
        db.ExecuteNonQuery("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리) values ('" & id & "','20240508085000','0010','기본소리')")
        db.ExecuteNonQuery("insert into T_Link (f_코드,f_링크,f_순서,f_구분) values ('" & id & "','http://127.0.0.1/report','1','일정')")
        Dim f As FrmWeekly = 주간(New Date(2024, 5, 8))

        ' Move: the task goes to the 10th with its notice two days before, its alarm and its link.
        줄선택(날짜칸(f, "20240508"), "보고서 제출")
        Dim 설명 As String = "", 날짜상태 As String = ""
        대화(Of frmMove)(Sub() f.Mnu일정이동및복사.PerformClick(),
            Sub(d)
                설명 = d.lbl설명.Text
                d.dtp이동일자.Value = New Date(2024, 5, 10)
                날짜상태 = d.lbl날짜상태.Text
                d.rbtnMove.Checked = True
                d.btnOk.PerformClick()
            End Sub)
        Assert.Contains("보고서 제출", 설명)
        Assert.Equal("설정일 2일 후", 날짜상태)
        Assert.Equal("0", 값("select count(*) from T_Task where f_id = " & id))
        Dim newId As String = 값("select f_id from T_Task where f_일정내용 = '보고서 제출'")
        Assert.Equal("20240510", 값("select f_년월일 from T_Task where f_id = " & newId))
        Assert.Equal("20240508", 값("select f_이전예고일 from T_Task where f_id = " & newId))
        Assert.Equal("20240510085000", 값("select f_알람시간 from T_HalAlarm where f_일정코드 = '" & newId & "'"))
        Assert.Equal("0", 값("select count(*) from T_HalAlarm where f_일정코드 = '" & id & "'"))
        Assert.Equal("http://127.0.0.1/report", 값("select f_링크 from T_Link where f_코드 = '" & newId & "' and f_구분 = '일정'"))
        Assert.True(있다(날짜칸(f, "20240510"), "보고서 제출"))
        Assert.False(있다(날짜칸(f, "20240508"), "보고서 제출"))

        ' Copy with a change mark: a copy on the 13th, the original kept, done and marked.
        줄선택(날짜칸(f, "20240510"), "보고서 제출")
        대화(Of frmMove)(Sub() f.Mnu일정이동및복사.PerformClick(),
            Sub(d)
                d.dtp이동일자.Value = New Date(2024, 5, 13)
                d.rbtnCopy2.Checked = True
                d.txt머리글.Text = "[연기]"
                d.btnOk.PerformClick()
            End Sub)
        Assert.Equal("20240513", 값("select f_년월일 from T_Task where f_일정내용 = '보고서 제출'"))
        Assert.Equal("[연기] 보고서 제출", 값("select f_일정내용 from T_Task where f_id = " & newId))
        Assert.Equal("1", 값("select f_완료 from T_Task where f_id = " & newId))
        Assert.Equal("2", 값("select count(*) from T_Task where f_삭제여부 = '0'"))

        ' After a move, the search's category change still collects its chosen row.
        Dim find As frmFind = 폼.frmFind
        대화(Of Form)(Sub() 폼.FrmMain.TbtnFind.PerformClick())
        find.txtFind.Text = "보고서"
        대화(Of Form)(Sub() find.btnFind.PerformClick())
        find.GrdFind.Rows(0).Selected = True
        TestSupport.대화(Of frmCategoriChage)(메시지, 답, Sub() find.Mnu검색카테고리변경.PerformClick(),
            Sub(d)
                d.GrdCategori.CurrentCell = d.GrdCategori.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = "업무").Cells(2)
                d.BeginInvoke(New Action(Sub() d.btnOk.PerformClick()))
            End Sub, 모달닫기:=False)
        Assert.Equal("1", 값("select count(*) from T_Task where f_카테고리 = 'i1'"))
    End Sub

    <Fact>
    Public Sub Holidays_LunarNewYearAndSubstituteDaysFollowTheCalendarAndCanBeSwitchedOff()
        ' Lunar new year 2024 is Saturday 2/10: the eve, the day and the day after, and on the
        ' Monday after the Sunday a substitute day.
        Dim f As FrmWeekly = 주간(New Date(2024, 2, 8))
        Assert.True(있다(날짜칸(f, "20240209"), "설날연휴"), String.Join(" | ", 메시지))
        Assert.True(있다(날짜칸(f, "20240210"), "설날"))
        Assert.True(있다(날짜칸(f, "20240211"), "설날연휴"))
        Assert.True(있다(날짜칸(f, "20240212"), "대체공휴일"))
        Assert.False(있다(날짜칸(f, "20240213"), "대체공휴일"))

        ' 2025: Children's day and Buddha's birthday (lunar 4/8) on Monday 5/5 give Tuesday off.
        f.WeekCalen.SetDate(New Date(2025, 5, 5))
        Application.DoEvents()
        Assert.True(있다(날짜칸(f, "20250505"), "어린이날"))
        Assert.True(있다(날짜칸(f, "20250505"), "부처님오신날"))
        Assert.True(있다(날짜칸(f, "20250506"), "대체공휴일"))

        ' Chuseok 2025: lunar 8/14 is a Sunday, so Wednesday 10/8 is off; 10/3 and 10/9 stay.
        f.WeekCalen.SetDate(New Date(2025, 10, 1))
        Application.DoEvents()
        Assert.True(있다(날짜칸(f, "20251005"), "추석연휴"))
        Assert.True(있다(날짜칸(f, "20251007"), "추석연휴"))
        Assert.True(있다(날짜칸(f, "20251008"), "대체공휴일"))
        Assert.True(있다(날짜칸(f, "20251009"), "한글날"))

        ' With the holidays switched off in the options, none is drawn.
        StrHolidaySelect = "0"
        Try
            f.Calender_build()
            Assert.False(있다(날짜칸(f, "20251006"), "추석"))
            Assert.False(있다(날짜칸(f, "20251008"), "대체공휴일"))
        Finally
            StrHolidaySelect = "1"
        End Try
    End Sub

    ' Two tasks of 년월일 for a multi-delete: a plain one at 9:00, then at 10:00 the last (and only)
    ' row of a repeat, which stops the batch. The change time is set back, so a save shows.
    Private Function 다중삭제준비(년월일 As String) As String()
        Dim a As String = 일정추가("먼저 버림", 년월일)
        Dim b As String = 일정추가("반복 끝", 년월일)
        db.ExecuteNonQuery("update T_Task set f_시분초 = '100000', f_연결문자 = '20240101000000000000" & 년월일 & "' where f_id = " & b)
        db.ExecuteNonQuery("update T_Option set f_네트워크자료저장날짜시간 = '20000101000000'")
        ' A month memo already in the trash, and the live one of the same month.
        db.ExecuteNonQuery("insert into T_Monthmemo (f_년월,f_월메모,f_입력일시,f_삭제여부) values ('" & Left(년월일, 6) & "','지난 메모','20240101000000','20240301120000')")
        db.ExecuteNonQuery("insert into T_Monthmemo (f_년월,f_월메모,f_입력일시,f_삭제여부) values ('" & Left(년월일, 6) & "','이번 메모','20240102000000','0')")
        Return {a, b}
    End Function

    ' Selects both tasks of the grid and trashes them with the view's delete menu, then trashes
    ' the month memo: the batch stops at the repeat's last row, and only the live memo is stamped.
    Private Sub 다중삭제확인(g As DataGridView, ids As String(), 일정삭제 As ToolStripMenuItem, 월메모삭제 As ToolStripMenuItem)
        누름(g, "OnClick")
        g.ClearSelection()
        For Each r As DataGridViewRow In g.Rows
            If Trim(CStr(r.Cells(1).Value)).EndsWith("먼저 버림") OrElse Trim(CStr(r.Cells(1).Value)).EndsWith("반복 끝") Then r.Selected = True
        Next
        대화(Of Form)(Sub() 일정삭제.PerformClick())
        Assert.NotEqual("0", 값("select f_삭제여부 from T_Task where f_id = " & ids(0)))
        Assert.Equal("0", 값("select f_삭제여부 from T_Task where f_id = " & ids(1)))
        Assert.NotEqual("20000101000000", 값("select f_네트워크자료저장날짜시간 from T_Option"))

        대화(Of Form)(Sub() 월메모삭제.PerformClick())
        Assert.Equal("20240301120000", 값("select f_삭제여부 from T_Monthmemo where f_월메모 = '지난 메모'"))
        Assert.NotEqual("0", 값("select f_삭제여부 from T_Monthmemo where f_월메모 = '이번 메모'"))
    End Sub

    <Fact>
    Public Sub Monthly_MultiDeleteStoppedAtARepeatSavesTheChangeTimeAndMemoTrashKeepsOlderStamps()
        Dim ids As String() = 다중삭제준비("20240515")
        Dim f As FrmMonthly = 월간(New Date(2024, 5, 15))
        다중삭제확인(날짜칸(f, "20240515"), ids, f.Mnu일정삭제, f.Mnu월메모삭제)
    End Sub

    <Fact>
    Public Sub Weekly_MultiDeleteStoppedAtARepeatSavesTheChangeTimeAndMemoTrashKeepsOlderStamps()
        Dim ids As String() = 다중삭제준비("20240515")
        Dim f As FrmWeekly = 주간(New Date(2024, 5, 15))
        다중삭제확인(날짜칸(f, "20240515"), ids, f.Mnu일정삭제, f.Mnu월메모삭제)
    End Sub

    ' A task dragged to another day (a move: the text is the source grid's tag, "2" and the id)
    ' takes its alarm along, also when the sound file's path holds an apostrophe.
    <Fact>
    Public Sub Weekly_DragMovesATaskWithItsAlarmSound()
        Dim id As String = 일정추가("현장 점검", "20240508")
        db.ExecuteNonQuery("update T_Task set f_알람유무 = '1' where f_id = " & id)
        db.ExecuteNonQuery("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리) values ('" & id & "','20240508085000','0010','C:\sound\O''Neil.wav')")
        Dim f As FrmWeekly = 주간(New Date(2024, 5, 8))

        Dim 원본 As DataGridView = 날짜칸(f, "20240508")
        Dim 대상 As DataGridView = 날짜칸(f, "20240510")
        Dim 끌기 As New DragEventArgs(New DataObject(DataFormats.Text, CStr(원본.Tag) & "2" & id), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)
        대화(Of Form)(Sub() GetType(DataGridView).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(대상, {끌기}))

        Dim newId As String = 값("select f_id from T_Task where f_일정내용 = '현장 점검'")
        Assert.Equal("20240510", 값("select f_년월일 from T_Task where f_id = " & newId))
        Assert.Equal("1", 값("select count(*) from T_Task"))
        Assert.Equal("C:\sound\O'Neil.wav", 값("select f_알람소리 from T_HalAlarm where f_일정코드 = '" & newId & "'"))
        Assert.Equal("20240510085000", 값("select f_알람시간 from T_HalAlarm where f_일정코드 = '" & newId & "'"))
        Assert.True(있다(날짜칸(f, "20240510"), "현장 점검"), String.Join(" | ", 메시지))
    End Sub
End Class
