Imports FreeScheduler

' The daily view and its dialogs (task, to-do, day memo), run through the program's own forms as
' the main window opens them. The forms reach each other through their default instances, so the
' tests use those too. Each test works on a fresh copy of the shipped data file and an INI file of
' its own.
Public Class DailyTests
    Implements IDisposable

    Private ReadOnly strWork As String = 작업폴더("daily")
    ' Every message box text, in order, and the answers to give (Yes when the queue is empty).
    Private ReadOnly 메시지 As New List(Of String)
    Private ReadOnly 답 As New Queue(Of DialogResult)

    Public Sub New()
        작업준비(strWork)
        자료연결(자료사본(Path.Combine(strWork, "fsched.mdb")))
        설정("blnMaximVisible", "False")
        설정("strFirstscreen", "day")
        ' The main window opens the data file the settings name: the copy, as data file 2.
        설정("fsDbPathStart", "2")
        설정("fsDbPath2", DbFile_Path)
        DbOpen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        폼정리()
        폼.FrmDaily = Nothing
        폼.frmDayMemo = Nothing
        폼.FrmMain = Nothing
        If Db_Open_Plag Then DbClose()
        폴더삭제(strWork)
    End Sub

    ' Runs show (which opens a modal dialog of the program, or a message box) while timers work
    ' it: script gets the dialog of type T once it is shown, and every message box is recorded and
    ' answered (by a timer of its own, so boxes the script opens are answered too).
    Private Sub 대화(Of T As Form)(show As Action, Optional script As Action(Of T) = Nothing)
        TestSupport.대화(Of T)(메시지, 답, show, script)
    End Sub

    ' The rows of the task grid whose content is 내용, with the given column.
    Private Function 할일칸(daily As FrmDaily, 내용 As String, 칸 As Integer) As List(Of String)
        Return daily.Grd할일.Rows.Cast(Of DataGridViewRow)().
            Where(Function(r) Convert.ToString(r.Cells(5).Value) = 내용).
            Select(Function(r) Convert.ToString(r.Cells(칸).Value)).ToList()
    End Function

    Private Sub 행선택(grd As DataGridView, 내용칸 As Integer, 내용 As String)
        grd.ClearSelection()
        For Each r As DataGridViewRow In grd.Rows
            If Convert.ToString(r.Cells(내용칸).Value) = 내용 Then r.Selected = True : Exit Sub
        Next
        Assert.Fail("no row " & 내용)
    End Sub

    ' A weekly task from Monday 2024-03-04 to 2024-03-25 with an alarm 30 minutes before 10:00.
    Private Sub 주간회의추가(daily As FrmDaily)
        대화(Of frmTaskadd)(Sub() daily.Mnu일정추가.PerformClick(),
            Sub(f)
                f.txt일정내용.Text = "주간회의"
                f.Dtp시작시간.Value = New Date(2024, 3, 4, 10, 0, 0)
                f.Dtp종료시간.Value = New Date(2024, 3, 4, 11, 0, 0)
                f.cmb반복.SelectedIndex = 2
                f.Dtp반복종료.Value = New Date(2024, 3, 25)
                f.chk알람.Checked = True
                f.num알람분.Value = 30
                f.btn저장.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub Task_AddedWithWeeklyRepeat_ShowsOnEachDayWithItsEndAndAlarm()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 3, 4))
        주간회의추가(daily)

        Assert.Equal("20240304,20240311,20240318,20240325",
                     String.Join(",", Enumerable.Range(0, 4).Select(Function(i) 값("select f_년월일 from T_Task where f_일정내용 = '주간회의' order by f_년월일 limit 1 offset " & i))))
        Assert.Equal("1", 값("select count(distinct f_연결문자) from T_Task where f_일정내용 = '주간회의'"))
        Assert.EndsWith("20240325", 값("select f_연결문자 from T_Task where f_일정내용 = '주간회의'"))
        Assert.Equal("20240311093000", 값("select a.f_알람시간 from T_Halalarm a, T_Task t where a.f_일정코드 = t.f_id and t.f_년월일 = '20240311'"))

        ' The view lists the task on its day with the end of its repeat; the last day is marked.
        Assert.Equal({"24.03.25"}, 할일칸(daily, "주간회의", 10))
        Assert.Equal({""}, 할일칸(daily, "주간회의", 11))
        daily.MCalen.SetDate(New Date(2024, 3, 25))
        Application.DoEvents()
        Assert.Equal({"Y"}, 할일칸(daily, "주간회의", 11))
        daily.MCalen.SetDate(New Date(2024, 3, 5))
        Application.DoEvents()
        Assert.Empty(할일칸(daily, "주간회의", 5))
    End Sub

    <Fact>
    Public Sub Task_EditOfARepeat_ChangesThisAndLaterOrThisOneOnly()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 3, 4))
        주간회의추가(daily)

        ' On the 11th: Yes to "this and the later repeats".
        daily.MCalen.SetDate(New Date(2024, 3, 11))
        Application.DoEvents()
        행선택(daily.Grd할일, 5, "주간회의")
        답.Enqueue(DialogResult.Yes)
        대화(Of frmTaskadd)(Sub() daily.Mnu일정수정.PerformClick(),
            Sub(f)
                f.txt일정내용.Text = "회의변경"
                f.btn저장.PerformClick()
            End Sub)
        Assert.Equal("주간회의", 값("select f_일정내용 from T_Task where f_년월일 = '20240304'"))
        Assert.Equal("3", 값("select count(*) from T_Task where f_일정내용 = '회의변경' and f_년월일 >= '20240311'"))
        Assert.Equal({"회의변경"}, 할일칸(daily, "회의변경", 5))

        ' On the 25th: No, "this one only", moved to the 28th; the repeat now ends there.
        daily.MCalen.SetDate(New Date(2024, 3, 25))
        Application.DoEvents()
        행선택(daily.Grd할일, 5, "회의변경")
        답.Enqueue(DialogResult.No)
        대화(Of frmTaskadd)(Sub() daily.Mnu일정수정.PerformClick(),
            Sub(f)
                f.txt일정내용.Text = "마지막회의"
                f.Dtp일자.Value = New Date(2024, 3, 28)
                f.btn저장.PerformClick()
            End Sub)
        Assert.Equal("회의변경", 값("select f_일정내용 from T_Task where f_년월일 = '20240318'"))
        Assert.Equal("20240328", 값("select f_년월일 from T_Task where f_일정내용 = '마지막회의'"))
        Assert.Equal("1", 값("select count(distinct f_연결문자) from T_Task where f_일정내용 in ('주간회의','회의변경','마지막회의')"))
        Assert.EndsWith("20240328", 값("select f_연결문자 from T_Task where f_년월일 = '20240304'"))
        Assert.Empty(할일칸(daily, "마지막회의", 5))
    End Sub

    <Fact>
    Public Sub Task_CompletedThenDeletedFromTheDay()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 5, 2))
        대화(Of frmTaskadd)(Sub() daily.Mnu일정추가.PerformClick(),
            Sub(f)
                f.txt일정내용.Text = "보고서"
                f.btn저장.PerformClick()
            End Sub)
        Assert.Equal("20240502", 값("select f_년월일 from T_Task where f_일정내용 = '보고서'"))
        Assert.Equal(" ", 값("select f_연결문자 from T_Task where f_일정내용 = '보고서'"))

        행선택(daily.Grd할일, 5, "보고서")
        daily.Mnu완료표시.PerformClick()
        Assert.Equal(Format(Now.Date, "yyyyMMdd"), 값("select f_완료 from T_Task where f_일정내용 = '보고서'"))
        Assert.NotEqual("", 할일칸(daily, "보고서", 8).Single())

        ' Delete from the task dialog: the row goes to the recycle bin and leaves the day.
        행선택(daily.Grd할일, 5, "보고서")
        대화(Of frmTaskadd)(Sub() daily.Mnu일정수정.PerformClick(), Sub(f) f.btn삭제.PerformClick())
        Assert.Contains(메시지, Function(m) m.Contains("휴지통에 버리겠습니까"))
        Assert.Equal(14, 값("select f_삭제여부 from T_Task where f_일정내용 = '보고서'").Length)
        Assert.Empty(할일칸(daily, "보고서", 5))
    End Sub

    <Fact>
    Public Sub Task_NoticeDaysPutItAmongTheSpecialDaysBeforeItsDay()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 7, 10))
        대화(Of frmTaskadd)(Sub() daily.Mnu일정추가.PerformClick(),
            Sub(f)
                f.txt일정내용.Text = "계약 만료"
                f.chk이전예고.Checked = True
                f.num이전예고.Value = 3
                f.btn저장.PerformClick()
            End Sub)
        Assert.Equal("20240707", 값("select f_이전예고일 from T_Task where f_일정내용 = '계약 만료'"))

        Dim 특기 = Function() daily.Grd특기사항.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(1).Value)).Where(Function(t) t.Contains("계약 만료")).ToList()
        daily.MCalen.SetDate(New Date(2024, 7, 8))
        Application.DoEvents()
        Assert.Contains("예고 D-2] 계약 만료", 특기().Single())
        daily.MCalen.SetDate(New Date(2024, 7, 6))
        Application.DoEvents()
        Assert.Empty(특기())

        ' Yearly special days of 07-10 with a 3-day notice: a deleted one and one the filter word
        ' doesn't match give no notice.
        특기추가("기념 행사", "20200710", "0", "1", "0", 예고일:="3")
        특기추가("폐지된 행사", "20200710", "0", "1", "0", 예고일:="3", 삭제여부:="1")
        특기추가("휴가 계획", "20200710", "0", "1", "0", 예고일:="3")
        폼.FrmMain.TsTxtFilter.Text = "행사"
        daily.MCalen.SetDate(New Date(2024, 7, 8))
        Application.DoEvents()
        Assert.Equal({"예고 D-2] 기념 행사"}, daily.Grd특기사항.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(1).Value).Trim()).Where(Function(t) t.Contains("예고")).ToArray())
    End Sub

    <Fact>
    Public Sub Task_CompletingTwoNoticeRowsLeavesTheRowBetweenThem()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 7, 8))
        For Each 날 As Integer In {10, 11, 12}
            대화(Of frmTaskadd)(Sub() daily.Mnu일정추가.PerformClick(),
                Sub(f)
                    f.txt일정내용.Text = "마감" & 날
                    f.Dtp일자.Value = New Date(2024, 7, 날)
                    f.chk이전예고.Checked = True
                    f.num이전예고.Value = 5
                    f.btn저장.PerformClick()
                End Sub)
        Next
        daily.MCalen.SetDate(New Date(2024, 7, 9))
        daily.MCalen.SetDate(New Date(2024, 7, 8))
        Application.DoEvents()

        ' The notices of the 10th and the 12th are selected; the 11th sits between them.
        daily.Grd특기사항.ClearSelection()
        For Each r As DataGridViewRow In daily.Grd특기사항.Rows
            Dim t As String = Convert.ToString(r.Cells(1).Value)
            If t.EndsWith("마감10") OrElse t.EndsWith("마감12") Then r.Selected = True
        Next
        Assert.Equal(2, daily.Grd특기사항.SelectedRows.Count)
        daily.Mnu일정완료표시.PerformClick()
        Assert.Equal(Format(Now.Date, "yyyyMMdd"), 값("select f_완료 from T_Task where f_일정내용 = '마감10'"))
        Assert.Equal(Format(Now.Date, "yyyyMMdd"), 값("select f_완료 from T_Task where f_일정내용 = '마감12'"))
        Assert.Equal("0", 값("select f_완료 from T_Task where f_일정내용 = '마감11'"))
    End Sub

    <Fact>
    Public Sub Columns_AHiddenColumnsShareGoesToTheShownOnes()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 5, 2))
        ' Time (10 of 100) in the task grid, start time (13 of 100) in the to-do grid.
        daily.Mnu시간.Checked = True
        daily.Mnu시간.PerformClick()
        Assert.False(daily.Grd할일.Columns(1).Visible)
        Assert.Equal("0", 값("select f_col1v from T_Columnwv where f_name = '일정'"))
        Assert.Equal(100.0, CDbl(값("select round(f_col3w + f_col4w + f_col5w + f_col6w + f_col7w + f_col8w + f_col9w + f_col10w, 2) from T_Columnwv where f_name = '일정'")))

        daily.Mnu추진시작일시.Checked = True
        daily.Mnu추진시작일시.PerformClick()
        Assert.Equal("0", 값("select f_col4v from T_Columnwv where f_name = '추진'"))
        Assert.Equal(100.0, CDbl(값("select round(f_col1w + f_col2w + f_col3w + f_col5w + f_col6w + f_col7w + f_col8w, 2) from T_Columnwv where f_name = '추진'")))
    End Sub

    <Fact>
    Public Sub DateMove_WithNoViewOpenJustCloses()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 5, 2))
        ' The calendar's worker posts back to the view, so the view closes once it is done.
        Assert.True(기다림(Function() Not daily.BackgroundWorker2.IsBusy))
        Application.DoEvents()
        daily.Close()
        Application.DoEvents()
        Dim 오류 As Exception = Nothing
        대화(Of frmDateMove)(Sub() 폼.FrmMain.Mnu빠른날짜이동.PerformClick(),
            Sub(f)
                Try
                    f.btn이동.PerformClick()
                Catch ex As Exception
                    오류 = ex
                End Try
            End Sub)
        Assert.Null(오류)
    End Sub

    <Fact>
    Public Sub Todo_AddedAndShownInTheDailyView()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 5, 2))
        대화(Of frmTodoadd)(Sub() daily.Mnu추진추가.PerformClick(),
            Sub(f)
                f.txt추진내용.Text = "견적서 정리"
                f.cmb우선순위.SelectedIndex = 3
                f.btn저장.PerformClick()
            End Sub)
        Assert.Equal("03", 값("select f_우선순위 from T_TodoTask where f_추진내용 = '견적서 정리'"))
        Assert.Contains(daily.Grd추진사항.Rows.Cast(Of DataGridViewRow)(), Function(r) Convert.ToString(r.Cells(3).Value) = "견적서 정리")
    End Sub

    <Fact>
    Public Sub DayMemo_SavedAndShownForItsDay()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 6, 7))
        daily.Mnu일메모추가.PerformClick()
        Application.DoEvents()
        Dim memo As frmDayMemo = 폼.frmDayMemo
        Assert.True(memo.Visible)
        memo.txtMemo.Text = "우산 챙기기"
        memo.tbtn저장.PerformClick()
        memo.Close()
        Application.DoEvents()
        Assert.Equal("우산 챙기기", 값("select f_일메모 from T_Daymemo where f_년월일 = '20240607' and f_삭제여부 = '0'"))
        Assert.Equal("우산 챙기기", daily.txt일별메모.Text)
        daily.MCalen.SetDate(New Date(2024, 6, 8))
        Application.DoEvents()
        Assert.Equal("", daily.txt일별메모.Text)
    End Sub

    <Fact>
    Public Sub Print_TheDaysTasksGoToTheTaskReport()
        Dim daily As FrmDaily = 일별화면(New Date(2024, 5, 2))
        대화(Of frmTaskadd)(Sub() daily.Mnu일정추가.PerformClick(),
            Sub(f)
                f.txt일정내용.Text = "인쇄할 일정"
                f.btn저장.PerformClick()
            End Sub)
        Dim 행들 As New List(Of String)
        Dim 양식 As String = "", 부제목 As String = ""
        대화(Of frmReport)(Sub() daily.Mnu오늘일정인쇄.PerformClick(),
            Sub(f)
                Dim 표 As DataTable = CType(f.ReportViewer1.LocalReport.DataSources("DataSet1").Value, DataTable)
                행들.AddRange(표.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("f_년월일")) & " " & CStr(r("f_일정내용"))))
                양식 = f.ReportViewer1.LocalReport.ReportPath
                부제목 = f.txtTitle2.Text
            End Sub)
        Assert.EndsWith("RptTask.rdlc", 양식)
        Assert.Equal("(2024년 5월 2일)", 부제목)
        Assert.Equal({"20240502 인쇄할 일정"}, 행들)
    End Sub

    <Fact>
    Public Sub RepeatDates_FollowTheStartDay()
        Dim 날짜들 = Function(시작 As Date, 반복 As Integer, 간격 As Integer, 끝 As Date) _
            String.Join(",", frmTaskadd.fun반복일자(시작, 반복, 간격, 끝).Select(Function(d) d.ToString("yyyyMMdd")))

        ' Monthly from the 31st: the last day of shorter months, back to the 31st after them.
        Assert.Equal("20240131,20240229,20240331,20240430", 날짜들(New Date(2024, 1, 31), 3, 1, New Date(2024, 4, 30)))
        ' Yearly from 29 February: the 28th in common years.
        Assert.Equal("20240229,20250228,20260228,20270228,20280229", 날짜들(New Date(2024, 2, 29), 4, 1, New Date(2028, 3, 1)))
        ' Every third day, every second week, up to and including the end.
        Assert.Equal("20240301,20240304,20240307", 날짜들(New Date(2024, 3, 1), 1, 3, New Date(2024, 3, 7)))
        Assert.Equal("20240301,20240315", 날짜들(New Date(2024, 3, 1), 2, 2, New Date(2024, 3, 28)))
        ' No repeat is the start day alone; a repeat that ends before it starts has no day.
        Assert.Equal("20240301", 날짜들(New Date(2024, 3, 1), 0, 1, New Date(2020, 1, 1)))
        Assert.Equal("", 날짜들(New Date(2024, 3, 1), 1, 1, New Date(2024, 2, 29)))
    End Sub
End Class
