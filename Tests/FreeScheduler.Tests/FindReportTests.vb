Imports FreeScheduler

' Find, filter, print and reports, run as the program joins them: the main window is shown, its
' 검색 button opens the integrated search, the filter menu opens frmFilter, the print button opens
' frmPrint, and the reports come up in frmReport over the layouts beside the exe. Each test works
' on a fresh copy of the shipped data file and an INI file of its own.
Public Class FindReportTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so the constructor and Dispose
    ''' bracket every test, and each test gets its own work folder.
    ''' </summary>
    Private ReadOnly strWork As String = 작업폴더("find")
    ''' <summary>
    ''' The copied data file. 실행, 일정 and 추진 write straight into it, and the INI points the program
    ''' at the same path through fsDbPath2.
    ''' </summary>
    Private ReadOnly 자료 As String = Path.Combine(strWork, "fsched.mdb")
    ' Every message box text, in order; file dialogs are answered with 저장파일.
    Private ReadOnly 메시지 As New List(Of String)
    ''' <summary>
    ''' Stays empty until a test sets it. The timer in 작업 reads it only when a DialogForm is
    ''' visible, so it must be set before the action that opens the save dialog.
    ''' </summary>
    Private 저장파일 As String = ""

    ''' <summary>
    ''' The data copy is made before any setting is written, so fsDbPath2 names a file that already
    ''' exists. All settings are in place before 자료연결 is called.
    ''' </summary>
    Public Sub New()
        작업준비(strWork)
        자료사본(자료)
        설정("fsDbPathStart", "2")
        설정("fsDbPath2", 자료)
        설정("strFirstscreen", "day")
        설정("MainRunYmd", Format(Now, "yyyyMMdd"))
        설정("blnMaximVisible", "False")
        ' The search looks in all four kinds.
        For Each 키 In {"blnTotFindTask", "blnTotFindTodo", "blnTotFindDayMemo", "blnTotFindMonthMemo"}
            설정(키, "True")
        Next
        ' The export test reads open.log afterwards and expects the saved files' paths, one per
        ' line, in the order they were written.
        Environment.SetEnvironmentVariable("STUB_OPEN_LOG", Path.Combine(strWork, "open.log"))
        자료연결(자료)
    End Sub

    ''' <summary>
    ''' Dispose clears the flag and the shared 폼 slots, which outlive a test instance. It closes the
    ''' connection only while Db_Open_Plag is set. The work folder is deleted last, after the
    ''' connection to its data file is closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Bln_DB처음연결 = False
        폼정리()
        폼.FrmMain = Nothing
        폼.FrmDaily = Nothing
        폼.FrmWeekly = Nothing
        폼.FrmMonthly = Nothing
        폼.frmFind = Nothing
        폼.frmReport = Nothing
        폼.frmPrint = Nothing
        폼.frmFilter = Nothing
        If Db_Open_Plag Then DbClose()
        폴더삭제(strWork)
    End Sub

    ' Runs act while a timer works what it opens: message boxes are recorded and answered Yes, a
    ' file dialog saves to 저장파일, and script gets the first shown form of type T (a modal one is
    ' closed afterwards unless 닫기 is False).
    Private Sub 작업(Of T As Form)(act As Action, Optional script As Action(Of T) = Nothing, Optional 닫기 As Boolean = True)
        ' acted limits the script to the first visible form of type T. Later forms of that type
        ' fall through to the timeout branch.
        Dim acted As Boolean = False
        ' After 60 seconds, any modal form still open is cancelled and recorded as "timeout: "
        ' plus its caption. A hung dialog then shows up in 메시지 instead of blocking the test
        ' forever.
        Dim 시작 As DateTime = DateTime.Now
        ' A Windows Forms timer ticks on the UI thread, including inside a modal dialog's message
        ' loop. That is how it answers forms that act opens while act itself is still blocked in
        ' ShowDialog.
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmr.Tick,
            Sub()
                ' OpenForms is copied into a list first, because answering or closing a form
                ' during the loop changes the collection.
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' The branch order sets the priority: message boxes, then save dialogs, then
                    ' the scripted form, then the timeout. Setting DialogResult on a modal form
                    ' closes it.
                    If 메시지상자(frm) AndAlso frm.Visible Then
                        메시지.Add(메시지글(frm))
                        ' Every question is answered Yes. Tests that expect a question look for
                        ' its text in 메시지 afterwards.
                        frm.DialogResult = DialogResult.Yes
                    ElseIf frm.GetType().Name = "DialogForm" AndAlso frm.Visible Then
                        ' The file name box is the combo whose current text starts with 통합검색. It
                        ' is overwritten with 저장파일 before Save is clicked.
                        frm.Controls.OfType(Of ComboBox).First(Function(c) c.Text.StartsWith("통합검색")).Text = 저장파일
                        frm.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                    ElseIf Not acted AndAlso script IsNot Nothing AndAlso TypeOf frm Is T AndAlso frm.Visible Then
                        acted = True
                        script(DirectCast(frm, T))
                        ' Only modal forms are closed, so modeless windows such as the main window
                        ' stay open for later steps. 닫기 False is used when the script queues a
                        ' click that closes the dialog itself.
                        If 닫기 AndAlso Not frm.IsDisposed AndAlso frm.Visible AndAlso frm.Modal Then frm.Close()
                    ElseIf DateTime.Now > 시작.AddSeconds(60) AndAlso frm.Modal Then
                        메시지.Add("timeout: " & frm.Text)
                        frm.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        tmr.Start()
        Try
            ' If act shows a modal dialog, it returns only after that dialog closes. The timer
            ' works the dialog in the meantime.
            act()
            ' Lets messages queued by act be handled before the timer stops.
            Application.DoEvents()
        Finally
            ' Stopped and disposed in Finally, so a failing act leaves no timer ticking into the
            ' next step or test.
            tmr.Stop()
            tmr.Dispose()
        End Try
        ' The failure text carries every recorded message, which shows what the program said
        ' instead of opening T.
        If script IsNot Nothing Then Assert.True(acted, GetType(T).Name & " was not shown: " & String.Join(" | ", 메시지))
    End Sub

    ''' <summary>
    ''' With no script, only message boxes, save dialogs and timeouts are handled, and nothing is
    ''' asserted.
    ''' </summary>
    Private Sub 작업(act As Action)
        작업(Of Form)(act)
    End Sub

    ''' <summary>
    ''' Runs SQL directly against the data file, through a connection string built from its path.
    ''' </summary>
    Private Sub 실행(sql As String)
        연결실행(연결문자열(자료), sql)
    End Sub

    ''' <summary>
    ''' Inserts a task from 09:00 to 10:00, not completed, with priority 9. 삭제여부 "0" keeps it live;
    ''' the tests pass a timestamp to put it in the recycle bin. Values are pasted into the SQL
    ''' text, so a single quote in any argument breaks the statement.
    ''' </summary>
    Private Sub 일정(내용 As String, 년월일 As String, Optional 카테고리 As String = "i0", Optional 연결문자 As String = "", Optional 삭제여부 As String = "0")
        실행("insert into T_Task (f_년월일,f_시분초,f_종료시간,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부," &
             "f_알람유무,f_링크유무,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부) values ('" &
             년월일 & "','0900','1000','" & 내용 & "','" & 카테고리 & "','" & 연결문자 & "','0','0','0','0','0','0','0','0','0','9','20240101090000','" & 삭제여부 & "','0')")
    End Sub

    ''' <summary>
    ''' Inserts a to-do starting on 시작일, with empty due and completion dates. Its entry time is 시작일
    ''' followed by 090000, e.g. 20240310090000.
    ''' </summary>
    Private Sub 추진(내용 As String, 시작일 As String)
        실행("insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_입력일시,f_글자굵게,f_글자색,f_글자색여부,f_우선순위,f_상태,f_완료,f_링크유무,f_삭제여부) values ('" &
             내용 & "','i0','" & 시작일 & "','','','" & 시작일 & "090000','0','0','0','9','0','0','0','0')")
    End Sub

    ' The main window as the program starts it, switched to the integrated search by its button.
    Private Function 검색창() As frmFind
        ' Each step goes through 작업, so any message box raised while the main window starts or
        ' switches is answered and recorded.
        Dim main As FrmMain = 폼.FrmMain
        작업(Sub() main.Show())
        작업(Sub() main.TbtnFind.PerformClick())
        Assert.True(폼.frmFind.Visible)
        Return 폼.frmFind
    End Function

    ''' <summary>
    ''' Returns each result row as its kind (column 1) and content (column 5), joined by "|", e.g.
    ''' "일정|분기 점검 회의". The grid is read after the click has been handled.
    ''' </summary>
    Private Function 검색(find As frmFind, 낱말 As String) As List(Of String)
        find.txtFind.Text = 낱말
        작업(Sub() find.btnFind.PerformClick())
        Return (From r As DataGridViewRow In find.GrdFind.Rows
                Select CStr(r.Cells(1).Value) & "|" & CStr(r.Cells(5).Value)).ToList()
    End Function

    ' What a report viewer shows: its parameter lines and its rows, cells joined by "|".
    Private Shared Function 보고서(frm As frmReport) As Tuple(Of String(), List(Of String))
        ' The first TextBox holds the report parameters as "name = value" lines, e.g. "juTitle =
        ' 통합검색 자료". Convert.ToString turns an empty cell into "".
        Dim txt = frm.ReportViewer1.Controls.OfType(Of TextBox).First()
        Dim grd = frm.ReportViewer1.Controls.OfType(Of DataGridView).First()
        Dim rows = (From r As DataGridViewRow In grd.Rows
                    Select String.Join("|", From c As DataGridViewCell In r.Cells Select Convert.ToString(c.Value))).ToList()
        Return Tuple.Create(txt.Lines, rows)
    End Function

    ''' <summary>
    ''' "분기 점검 지난것" matches but is deleted, and "다른 일" does not match, so four rows remain. They are
    ''' expected in kind order: task, to-do, day memo, month memo.
    ''' </summary>
    <Fact>
    Public Sub Find_SavedTextFoundInTasksTodosAndMemos_WithinPeriod()
        일정("분기 점검 회의", "20240305")
        일정("분기 점검 지난것", "20240306", 삭제여부:="20240401101010")
        일정("다른 일", "20240305")
        추진("분기 점검 보고서", "20240310")
        실행("insert into T_Daymemo (f_년월일,f_일메모,f_삭제여부) values ('20240307','분기 점검 일메모','0')")
        실행("insert into T_Monthmemo (f_년월,f_월메모,f_삭제여부) values ('202403','분기 점검 월메모','0')")
        Dim find = 검색창()

        Dim rows = 검색(find, "점검")
        Assert.Empty(메시지)
        Assert.Equal({"일정|분기 점검 회의", "추진|분기 점검 보고서", "일메모|분기 점검 일메모", "월메모|분기 점검 월메모"}, rows)

        ' Within a period the task of 5 March drops out; the month memo's month still counts.
        find.chk전체검색.Checked = False
        ' With 6–31 March, the task of 5 March falls out. The to-do of the 10th and the day memo
        ' of the 7th stay, and the memo of 202403 matches by month.
        find.dtpFindFirst.Value = #3/6/2024#
        find.dtpFindLast.Value = #3/31/2024#
        Assert.Equal({"추진|분기 점검 보고서", "일메모|분기 점검 일메모", "월메모|분기 점검 월메모"}, 검색(find, "점검"))

        ' Only the to-dos chosen is a search too.
        find.chk일정.Checked = False
        find.chk일메모.Checked = False
        find.chk월메모.Checked = False
        ' With only the to-do box left checked, the result is the single to-do.
        Assert.Equal({"추진|분기 점검 보고서"}, 검색(find, "점검"))
        Assert.Empty(메시지)
    End Sub

    <Fact>
    Public Sub Find_RepeatedTaskOnceWhenAsked_ContentOnOneLineOrFull()
        ' The three rows share this 연결문자 value, which ends in 20240319. That is the date the
        ' single row later shows in column 9.
        Dim 연결 As String = "R0000000000000000001" & "20240319"
        For Each d In {"20240305", "20240312", "20240319"}
            일정("주간 보고" & vbCrLf & "둘째 줄", d, 연결문자:=연결)
        Next
        Dim find = 검색창()
        ' Before the option is set, each occurrence is its own row: 3.
        Assert.Equal(3, 검색(find, "주간 보고").Count)

        작업(Sub() find.Mnu반복일정한건.PerformClick())
        ' The menu click is stored in the INI under blnTotFindRepeatOneItem.
        Assert.Equal("True", ReadIni(IniFileName, "fsched", "blnTotFindRepeatOneItem", ""))
        Dim rows = 검색(find, "주간 보고")
        Assert.Single(rows)
        ' The row kept is the earliest date, 5 March, shown with its weekday.
        Assert.Equal("2024.03.05(화)", find.GrdFind.Item(2, 0).Value)
        Assert.Equal("24.03.19", find.GrdFind.Item(9, 0).Value)
        ' In one-line mode the CrLf becomes two spaces: "주간 보고", CrLf, "둘째 줄" becomes "주간 보고  둘째
        ' 줄".
        Assert.Equal("일정|주간 보고  둘째 줄", rows(0))

        ' Full text keeps the line break.
        find.Mnu검색내용한줄.Checked = True
        작업(Sub() find.Mnu검색내용한줄.PerformClick())
        ' Checked is set True first, so the click ends in full-text mode. The INI then holds
        ' False, and column 5 keeps the CrLf without a new search.
        Assert.Equal("False", ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", ""))
        Assert.Equal("주간 보고" & vbCrLf & "둘째 줄", find.GrdFind.Item(5, 0).Value)
    End Sub

    ''' <summary>
    ''' The selection is cleared first, so the menu commands that follow act on exactly one row.
    ''' </summary>
    Private Shared Sub 선택(find As frmFind, 행 As Integer)
        find.GrdFind.ClearSelection()
        find.GrdFind.Rows(행).Selected = True
    End Sub

    <Fact>
    Public Sub Find_ResultsEditedCompletedRecategorizedDeletedAndShownInDailyView()
        실행("insert into T_Categori (f_소속,f_코드,f_이름,f_카테고리순서,f_카테고리색,f_카테고리글자색,f_필터) values ('일정','i92','출장비','92','-1','0','1')")
        일정("출장 준비", "20240305")
        일정("출장 정산", "20240308")
        Dim find = 검색창()
        검색(find, "출장")

        ' Edit opens the task in its own dialog.
        선택(find, 0)
        ' The text is copied out while the dialog is open; 작업 closes the modal dialog afterwards.
        Dim 내용 As String = ""
        작업(Of frmTaskadd)(Sub() find.Mnu검색수정.PerformClick(), Sub(f) 내용 = f.txt일정내용.Text)
        Assert.Equal("출장 준비", 내용)

        ' Complete marks it with today's date, and the search shows that.
        선택(find, 0)
        작업(Sub() find.Mnu검색완료표시.PerformClick())
        ' f_완료 holds today as yyyyMMdd, and column 8 shows it as yy.MM.dd, e.g. 20240305 becomes
        ' 24.03.05.
        Assert.Equal(Format(Now, "yyyyMMdd"), 값("select f_완료 from T_Task where f_일정내용 = '출장 준비'"))
        Assert.Equal(Format(Now, "yy.MM.dd"), find.GrdFind.Item(8, 0).Value)

        ' The category of the chosen row changes.
        선택(find, 1)
        작업(Of frmCategoriChage)(Sub() find.Mnu검색카테고리변경.PerformClick(),
            Sub(f)
                ' The category is picked by its name in column 2, not by row position.
                Dim r = f.GrdCategori.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(2).Value) = "출장비")
                f.GrdCategori.CurrentCell = r.Cells(2)
                ' OK is pressed from the dialog's own loop; its question is answered by the timer.
                f.BeginInvoke(New Action(Sub() f.btnOk.PerformClick()))
            End Sub, 닫기:=False)
        ' The table stores the code i92, while the grid's column 4 shows the name.
        Assert.Equal("i92", 값("select f_카테고리 from T_Task where f_일정내용 = '출장 정산'"))
        Assert.Equal("출장비", find.GrdFind.Item(4, 1).Value)

        ' Delete puts it in the recycle bin; it is found no more.
        선택(find, 1)
        작업(Sub() find.Mnu검색삭제.PerformClick())
        ' Deleting stamps f_삭제여부 with something other than "0", and the grid drops to one row.
        Assert.NotEqual("0", 값("select f_삭제여부 from T_Task where f_일정내용 = '출장 정산'"))
        Assert.Equal(1, find.GrdFind.RowCount)

        ' The daily view opens at the found day.
        선택(find, 0)
        작업(Sub() find.Mnu검색일별이동.PerformClick())
        ' Moving to the day hides the search and shows the daily view with its calendar on 5
        ' March.
        Assert.False(find.Visible)
        Assert.True(폼.FrmDaily.Visible)
        Assert.Equal(#3/5/2024#, 폼.FrmDaily.MCalen.SelectionStart.Date)
        ' The only messages allowed are the category-change question and the recycle-bin question.
        Assert.Empty(메시지.Where(Function(m) Not m.Contains("변경하시겠습니까") AndAlso Not m.Contains("휴지통")))
    End Sub

    <Fact>
    Public Sub Find_WordExportHoldsFoundRowsInChosenShape_AndIsOpened()
        일정("예산 협의", "20240305")
        추진("예산 정리", "20240306")
        Dim find = 검색창()
        검색(find, "예산")

        ' 메모형: each row as its kind and date over its content.
        If Not find.Mnu메모형보기.Checked Then find.Mnu메모형보기.PerformClick()
        저장파일 = Path.Combine(strWork, "memo.rtf")
        작업(Sub() find.MnuWordExport.PerformClick())
        ' RichTextBox.Text separates lines with vbLf, which is why the expected text uses vbLf.
        ' TrimEnd drops the trailing breaks.
        Dim rtb As New RichTextBox
        rtb.LoadFile(저장파일)
        Assert.Equal("통합검색 자료" & vbLf & vbLf & "일정  2024.03.05(화)" & vbLf & "예산 협의" & vbLf & vbLf &
                     "추진  2024.03.06(수)" & vbLf & "예산 정리", rtb.Text.TrimEnd())

        ' 일정형: a table of the grid's shown columns, headed by their names.
        find.Mnu일정형보기.PerformClick()
        저장파일 = Path.Combine(strWork, "task.rtf")
        작업(Sub() find.MnuWordExport.PerformClick())
        ' Each "\row" removed shortens the text by 4 characters, so a result of 3 means three
        ' table rows: the header and two found rows.
        Dim strRtf = File.ReadAllText(저장파일)
        Assert.Equal(3, (strRtf.Length - strRtf.Replace("\row", "").Length) \ 4)
        rtb.LoadFile(저장파일)
        For Each c In {"종류", "일자", "내용", "예산 협의", "예산 정리", "2024.03.06(수)"}
            Assert.Contains(c, rtb.Text)
        Next

        ' Each file is opened once written.
        Assert.Empty(메시지)
        ' Both exported paths are logged, memo.rtf first, each once.
        Assert.Equal({Path.Combine(strWork, "memo.rtf"), 저장파일}, File.ReadAllLines(Path.Combine(strWork, "open.log")))
    End Sub

    <Fact>
    Public Sub Find_PrintShowsFoundRowsAndTitlesInReport()
        일정("감사 준비", "20240305")
        일정("감사 결과", "20240308")
        Dim find = 검색창()
        검색(find, "감사")
        ' The print is taken from the 일정형 view.
        If Not find.Mnu일정형보기.Checked Then find.Mnu일정형보기.PerformClick()

        Dim shown As Tuple(Of String(), List(Of String)) = Nothing
        작업(Of frmReport)(Sub() find.Mnu검색인쇄.PerformClick(), Sub(f) shown = 보고서(f))
        ' With no period chosen, the subtitle reads 전체기간, and the print date is today in
        ' yyyy/MM/dd.
        Assert.Equal({"juTitle = 통합검색 자료", "buTitle = (검색기간 : 전체기간)", "PrintDate = 출력일자 : " & Format(Now, "yyyy/MM/dd")}, shown.Item1)
        Assert.Equal(2, shown.Item2.Count)
        ' The stored time 0900 prints as 오전9:00 after the kind and the dated weekday.
        Assert.StartsWith("일정|2024.03.05(화)|오전9:00|", shown.Item2(0))
        Assert.Contains("|감사 준비|", shown.Item2(0))
        Assert.Contains("|감사 결과|", shown.Item2(1))
    End Sub

    <Fact>
    Public Sub Print_TasksOfPeriodAndTodosShownInReport()
        일정("기간 안 일정", "20240305")
        일정("기간 밖 일정", "20240405")
        추진("보고서 쓰기", "20240301")
        Dim main As FrmMain = 폼.FrmMain
        작업(Sub() main.Show())

        Dim shown As Tuple(Of String(), List(Of String)) = Nothing
        작업(Of frmPrint)(Sub() main.Tbtn인쇄.PerformClick(),
            Sub(p)
                ' The 1–31 March period keeps the task of 5 March and drops the one of 5 April.
                p.rbtn일정기간.Checked = True
                p.dtp일정1.Value = #3/1/2024#
                p.dtp일정2.Value = #3/31/2024#
                작업(Of frmReport)(Sub() p.btn출력.PerformClick(), Sub(f) shown = 보고서(f))
            End Sub)
        Assert.Equal("juTitle = 일정 자료(카테고리 전체)", shown.Item1(0))
        Assert.Equal("buTitle = 기간 : 2024.3.1 ~ 2024.3.31", shown.Item1(1))
        ' Report rows carry the stored values as they are (date, time, flags), unlike the
        ' formatted search grid.
        Assert.Equal({"20240305|0900|0|기간 안 일정|0"}, shown.Item2)

        작업(Of frmPrint)(Sub() main.Tbtn인쇄.PerformClick(),
            Sub(p)
                ' The second tab prints the to-dos instead of the tasks.
                p.tbc1.SelectedIndex = 1
                작업(Of frmReport)(Sub() p.btn출력.PerformClick(), Sub(f) shown = 보고서(f))
            End Sub)
        Assert.Equal("juTitle = 추진사항(카테고리 전체)", shown.Item1(0))
        Assert.Equal({"보고서 쓰기|0|0"}, shown.Item2)
        Assert.Empty(메시지)
    End Sub

    <Fact>
    Public Sub Filter_CategoryAndTextHideTasksInDailyView()
        ' Tasks dated today appear in the daily view the program opens on, since strFirstscreen is
        ' day.
        Dim 오늘 = Format(Now, "yyyyMMdd")
        실행("insert into T_Categori (f_소속,f_코드,f_이름,f_카테고리순서,f_카테고리색,f_카테고리글자색,f_필터) values ('일정','i91','가림','91','-1','0','1')")
        일정("보이는 일정", 오늘)
        일정("가릴 일정", 오늘, 카테고리:="i91")
        Dim main As FrmMain = 폼.FrmMain
        작업(Sub() main.Show())
        Dim daily As FrmDaily = 폼.FrmDaily
        ' 할일 re-reads the grid on each call and keeps only rows whose content holds 일정, ignoring
        ' any other rows.
        Dim 할일 = Function() (From r As DataGridViewRow In daily.Grd할일.Rows
                             Where CStr(r.Cells("일정내용").Value).Contains("일정") Select CStr(r.Cells("일정내용").Value)).ToList()
        Assert.Equal(2, 할일().Count)

        작업(Of frmFilter)(Sub() main.FilterMenu.PerformClick(),
            Sub(f)
                For Each r As DataGridViewRow In f.Grd필터.Rows
                    ' Column 3 holds the category name; clearing the check in column 0 hides that
                    ' category.
                    If CStr(r.Cells(3).Value) = "가림" Then r.Cells(0).Value = False
                Next
                f.btn확인.PerformClick()
            End Sub)
        ' OK stores f_필터 "0" for the hidden category, and f_필터유무 then starts with "1".
        Assert.Equal("0", 값("select f_필터 from T_Categori where f_코드 = 'i91'"))
        Assert.StartsWith("1", 값("select f_필터유무 from T_Option"))
        Assert.Equal("필터ON(&C)", main.FilterMenu.Text)
        Assert.Equal({"보이는 일정"}, 할일())

        작업(Of frmFilter)(Sub() main.FilterMenu.PerformClick(), Sub(f) f.btnNo필터.PerformClick())
        ' The no-filter button leaves f_필터유무 at "011", and both tasks show again.
        Assert.Equal("011", 값("select f_필터유무 from T_Option"))
        Assert.Equal(2, 할일().Count)

        ' The filter box keeps the tasks whose text holds it, once its timer has ticked.
        main.TsTxtFilter.Text = "가릴"
        ' The box filters after a timer, so 기다림 polls until one row is left.
        Assert.True(기다림(Function() 할일().Count = 1))
        Assert.Equal({"가릴 일정"}, 할일())

        ' With no view open, OK saves the filter and closes the dialog.
        daily.Close()
        ' Visibility is read inside the script, right after OK. Afterwards 작업 would close a
        ' still-open dialog anyway, which would prove nothing.
        Dim 닫힘 As Boolean = False
        작업(Of frmFilter)(Sub() main.FilterMenu.PerformClick(),
            Sub(f)
                f.btn확인.PerformClick()
                닫힘 = Not f.Visible
            End Sub)
        Assert.True(닫힘)
        Assert.Empty(메시지)
    End Sub

    <Fact>
    Public Sub Todo_InProgressAtAHundredPercentOpensAgainForEdit_AndANewOneStartsOnTheCalendarDay()
        Dim main As FrmMain = 폼.FrmMain
        작업(Sub() main.Show())
        폼.FrmDaily.MCalen.SetDate(#3/5/2024#)
        Dim 시작일 As Date
        작업(Of frmTodoadd)(Sub() main.MMnu추진추가.PerformClick(),
            Sub(f)
                시작일 = f.Dtp시작일시.Value
                f.txt추진내용.Text = "백퍼센트 진행"
                f.cmb상태.SelectedIndex = 1
                f.txt완료.Text = "100"
                f.btn저장.PerformClick()
            End Sub)
        Assert.Equal(#3/5/2024#, 시작일.Date)
        ' The 100 entered with the second status is stored in f_상태 as "100".
        Assert.Equal("100", 값("select f_상태 from T_TodoTask where f_추진내용 = '백퍼센트 진행'"))

        ' Reopened from the search, the saved to-do loads into the edit dialog.
        Dim find = 검색창()
        검색(find, "백퍼센트")
        선택(find, 0)
        Dim 내용 As String = ""
        작업(Of frmTodoadd)(Sub() find.Mnu검색수정.PerformClick(), Sub(f) 내용 = f.txt추진내용.Text)
        Assert.Equal("백퍼센트 진행", 내용)
        Assert.Empty(메시지)
    End Sub

    <Fact>
    Public Sub Birthday_RegisteredAgainFromTheAddressBookMovesItsSpecialDay()
        실행("insert into T_Categori (f_코드,f_소속,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) values ('j902','주소록','친구','1','-1','-16777216',9)")
        Dim main As FrmMain = 폼.FrmMain
        작업(Sub() main.Show())
        작업(Sub() main.Mnu주소록.PerformClick())
        ' Read after the menu click, once the address book has been opened.
        Dim f As frmJusoMain = 폼.frmJusoMain
        작업(Sub()
               f.btnAdd.PerformClick()
               f.txt성명.Text = "박생일"
               f.cmb그룹.Text = "친구"
               f.txt생일.Text = "1980.05.17"
               f.btnSave.PerformClick()
           End Sub)
        ' Its questions are answered Yes by the timer; the dialog closes itself once saved.
        작업(Of frmHolidayadd)(Sub() f.btn생일등록.PerformClick(), Sub(h) h.BeginInvoke(New Action(Sub() h.btn저장.PerformClick())), 닫기:=False)
        ' The link value ties the address entry to its special day. It must not be empty for the
        ' holiday queries below to mean anything.
        Dim 연결 As String = 값("select f_특기연결1 from T_Juso where f_성명 = '박생일'")
        Assert.NotEqual("", 연결)
        Assert.Equal("19800517", 값("select f_년월일 from T_Holiday where f_특기연결1 = '" & 연결 & "'"))

        ' A new date registered again overwrites the linked special day, once confirmed.
        f.txt생일.Text = "1980.06.20"
        작업(Of frmHolidayadd)(Sub() f.btn생일등록.PerformClick(), Sub(h) h.BeginInvoke(New Action(Sub() h.btn저장.PerformClick())), 닫기:=False)
        ' Registering again asks to overwrite, and the timer answers Yes.
        Assert.Contains(메시지, Function(m) m.Contains("덮어쓰시겠습니까"))
        Assert.Equal("19800620", 값("select f_생일 from T_Juso where f_성명 = '박생일'"))
        Assert.Equal("19800620", 값("select f_년월일 from T_Holiday where f_특기연결1 = '" & 연결 & "'"))
        ' Only one special day holds the name, so the old date was replaced, not duplicated.
        Assert.Equal("1", 값("select count(*) from T_Holiday where f_특기내용 like '박생일%'"))
    End Sub

    <Fact>
    Public Sub RecycleBin_ShowsEachRowsOwnCategoryAndTheSpecialDaysPeriod()
        실행("insert into T_Categori (f_소속,f_코드,f_이름,f_카테고리순서,f_카테고리색,f_카테고리글자색,f_필터) values ('일정','i93','회계','93','-1','0','1')")
        일정("버린 회계 일정", "20240305", 카테고리:="i93", 삭제여부:="20240401101010")
        일정("버린 옛 일정", "20240306", 카테고리:="i77", 삭제여부:="20240402101010")
        실행("insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_주년표시,f_글자색,f_글자굵게,f_글자색여부,f_알람예고일,f_삭제여부) " &
             "values ('20200815','000000','버린 음력 특기','1','1','0','9','t0','0','0','0','0','0','0','9999','20240403101010')")
        Dim main As FrmMain = 폼.FrmMain
        작업(Sub() main.Show())
        Dim 행들 As New List(Of String)
        작업(Of FrmRecycle)(Sub() main.Menu휴지통.PerformClick(),
            Sub(f)
                ' Column 6 is the content, 4 the category and 5 the period.
                For Each r As DataGridViewRow In f.GrdRecycle.Rows
                    행들.Add(CStr(r.Cells(6).Value) & "|" & CStr(r.Cells(4).Value) & "|" & CStr(r.Cells(5).Value))
                Next
            End Sub)
        Assert.Contains(행들, Function(r) r.StartsWith("버린 회계 일정|회계|"))
        Assert.Contains(행들, Function(r) r.StartsWith("버린 옛 일정||"))
        ' A lunar, yearly special day shows its period as its date plus 매년(음).
        Assert.Contains("버린 음력 특기||2020.08.15 매년(음)", 행들)
    End Sub

End Class
