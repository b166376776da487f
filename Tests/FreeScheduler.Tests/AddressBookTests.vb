Imports System.Reflection
Imports FreeScheduler

' The address book, run through the program's own forms: frmJusoMain (add, edit, trash), the
' detailed find, the Excel export and import through the Excel stand-in, and the label print.
' Each test works on a fresh copy of the shipped data file and an INI file of its own.
Public Class AddressBookTests
    Implements IDisposable

    Private ReadOnly strBin As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly strWork As String = 작업폴더("juso")
    ' Every message box text, in order, and the answers to give (Yes when the queue is empty).
    Private ReadOnly 메시지 As New List(Of String)
    Private ReadOnly 답 As New Queue(Of DialogResult)
    Private ReadOnly 원래기록 As String = Environment.GetEnvironmentVariable("STUB_OPEN_LOG")
    Private ReadOnly 원래경로 As String = Environment.GetEnvironmentVariable("PATH")

    Public Sub New()
        작업준비(strWork)
        자료연결(자료사본(Path.Combine(strWork, "fsched.mdb")))
        DbOpen()
        그룹추가("j901", "거래처")
        그룹추가("j902", "친구")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposed, not closed: its closing looks at the main window's active child, and the main
        ' window is not open here.
        FreeScheduler.My.MyProject.Forms.frmJusoMain.GrdSelectChangeStop = True
        FreeScheduler.My.MyProject.Forms.frmJusoMain.Dispose()
        FreeScheduler.My.MyProject.Forms.frmJusoMain = Nothing
        If Db_Open_Plag Then DbClose()
        Environment.SetEnvironmentVariable("STUB_OPEN_LOG", 원래기록)
        Environment.SetEnvironmentVariable("PATH", 원래경로)
        폴더삭제(strWork)
    End Sub

    Private Sub 그룹추가(코드 As String, 이름 As String)
        db.ExecuteNonQuery("insert into T_Categori (f_코드,f_소속,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) values ('" & 코드 & "','주소록','" & 이름 & "','1','-1','-16777216',9)")
    End Sub

    ' The address book window as the main window opens it, shown and loaded.
    Private Function 주소록() As frmJusoMain
        Dim f As frmJusoMain = FreeScheduler.My.MyProject.Forms.frmJusoMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Adds one person through the address book's own add and save buttons.
    Private Sub 사람추가(f As frmJusoMain, 성명 As String, 그룹 As String, 휴대폰 As String, 이메일 As String, 생일 As String, 음력 As Boolean)
        f.btnAdd.PerformClick()
        f.txt성명.Text = 성명
        f.cmb그룹.Text = 그룹
        f.txt휴대폰.Text = 휴대폰
        f.txt이메일.Text = 이메일
        f.txt생일.Text = 생일
        f.chk생일음력.Checked = 음력
        f.txt자택우편.Text = "04524"
        f.txt자택주소1.Text = 성명 & "의 집"
        f.btnSave.PerformClick()
    End Sub

    ' Runs show (which opens a modal dialog of the program) while timers work it: script gets the
    ' dialog of type T once it is shown, message boxes are recorded and answered, and an open
    ' file dialog is given the file in 열파일.
    Private 열파일 As String
    ' Works the report window the dialog opens (frmReport), then closes it.
    Private 보고서 As Action(Of frmReport)
    Private Sub 대화(Of T As Form)(show As Action, script As Action(Of T))
        Dim acted As Boolean = False
        Dim 시작 As DateTime = DateTime.Now
        ' Two timers: the script's own tick waits while a dialog it opened is modal, the other
        ' works that dialog meanwhile.
        Dim tmrMsg As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim tmrForm As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler tmrMsg.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not frm.Visible Then Continue For
                    If 메시지상자(frm) Then
                        메시지.Add(메시지글(frm))
                        frm.DialogResult = If(답.Count > 0, 답.Dequeue(), DialogResult.Yes)
                    ElseIf frm.GetType().Name = "DialogForm" AndAlso 열파일 IsNot Nothing Then
                        ' Mono's file dialog: the name typed in its file name box, then Open.
                        Dim 파일 As String = 열파일
                        열파일 = Nothing
                        Dim dlg As Object = frm.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
                        Dim fd As Type = GetType(FileDialog)
                        DirectCast(fd.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg), ComboBox).Text = 파일
                        DirectCast(fd.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg), Button).PerformClick()
                    ElseIf TypeOf frm Is frmReport AndAlso 보고서 IsNot Nothing Then
                        Dim 할일 = 보고서
                        보고서 = Nothing
                        할일(DirectCast(frm, frmReport))
                        frm.Close()
                    ElseIf DateTime.Now > 시작.AddSeconds(60) AndAlso frm.Modal Then
                        ' A dialog nobody works: closing it keeps the run from hanging.
                        메시지.Add("timeout: " & frm.Text)
                        frm.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        AddHandler tmrForm.Tick,
            Sub()
                If acted OrElse script Is Nothing Then Exit Sub
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf frm Is T AndAlso frm.Visible Then
                        acted = True
                        script(DirectCast(frm, T))
                        If Not frm.IsDisposed AndAlso frm.Visible Then frm.Close()
                        Exit For
                    End If
                Next
            End Sub
        tmrMsg.Start()
        tmrForm.Start()
        Try
            show()
        Finally
            tmrMsg.Stop()
            tmrForm.Stop()
            tmrMsg.Dispose()
            tmrForm.Dispose()
        End Try
        If script IsNot Nothing Then Assert.True(acted, GetType(T).Name & " was not shown")
    End Sub

    ' Runs show while its message boxes are recorded and answered.
    Private Sub 메시지답(show As Action)
        대화(Of Form)(show, Nothing)
    End Sub

    <Fact>
    Public Sub Person_AddedWithLunarBirthdayThenEditedThenTrashed()
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "김시험", "친구", "010-1111-2222", "kim@example.com", "1980.05.17", True)

        Dim id As String = 값("select f_id from T_Juso where f_성명 = '김시험' and f_삭제여부 = '0'")
        Assert.NotEqual("", id)
        Assert.Equal("j902", 값("select f_그룹 from T_Juso where f_id = " & id))
        Assert.Equal("19800517", 값("select f_생일 from T_Juso where f_id = " & id))
        Assert.Equal("1", 값("select f_생일음력 from T_Juso where f_id = " & id))
        ' The saved person is the selected row and fills the detail pane again.
        Assert.Equal(id, f.txtiMiD.Text)
        Assert.Equal("1980.05.17", f.txt생일.Text)

        ' Edit: the selected person is updated, not added again.
        f.txt휴대폰.Text = "010-3333-4444"
        f.txt메모.Text = "두 번째 만남"
        f.btnSave.PerformClick()
        Assert.Equal("1", 값("select count(*) from T_Juso where f_성명 = '김시험'"))
        Assert.Equal("010-3333-4444", 값("select f_휴대폰 from T_Juso where f_id = " & id))
        Assert.Equal("두 번째 만남", 값("select f_메모 from T_Juso where f_id = " & id))

        ' Trash: after the Yes, the row stays but is stamped with the time of deletion.
        메시지답(Sub() f.btnDelete.PerformClick())
        Assert.Contains(메시지, Function(m) m.Contains("휴지통"))
        Assert.Equal(14, 값("select f_삭제여부 from T_Juso where f_id = " & id).Length)
        Assert.DoesNotContain(f.GrdJuso.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(0).Value) = id)
    End Sub

    <Fact>
    Public Sub Find_DialogListsOnlyMatchingPeopleInTheAddressBook()
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "이찾기", "거래처", "010-5555-0001", "lee@example.com", "1975.03.02", False)
        사람추가(f, "박다른", "거래처", "010-5555-0002", "park@example.com", "1990.11.30", False)

        대화(Of frmJusoFind)(Sub() FreeScheduler.My.MyProject.Forms.frmJusoFind.ShowDialog(f),
            Sub(d)
                d.txt성명.Text = "찾기"
                d.btnFind.PerformClick()
            End Sub)

        Assert.Equal(1, f.GrdJuso.Rows.Count)
        Assert.Equal("이찾기", CStr(f.GrdJuso(1, 0).Value))
        Assert.Equal("이찾기", f.txt성명.Text)

        ' A birthday search by month and day only gives the names it lists.
        Dim 생일검색 = Function(시작 As Date, 끝 As Date)
                       대화(Of frmJusoFind)(Sub() FreeScheduler.My.MyProject.Forms.frmJusoFind.ShowDialog(f),
                           Sub(d)
                               d.chk생일.Checked = True
                               d.chk월일.Checked = True
                               d.dtp생일1.Value = 시작
                               d.dtp생일2.Value = 끝
                               d.btnFind.PerformClick()
                           End Sub)
                       Return f.GrdJuso.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
                   End Function
        ' The birthday range (month and day only) finds the solar birthday in March.
        Assert.Equal({"이찾기"}, 생일검색(New Date(2000, 3, 1), New Date(2000, 3, 31)))

        ' A month-day range across the year end finds the solar birthday of 30 November.
        Assert.Equal({"박다른"}, 생일검색(New Date(2000, 11, 15), New Date(2001, 1, 15)))
    End Sub

    <Fact>
    Public Sub Excel_ExportedGroupImportsBackAsTheSameRows()
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "최엑셀", "거래처", "010-7777-0001", "choi@example.com", "1970.01.09", False)
        사람추가(f, "정엑셀", "거래처", "010-7777-0002", "jung@example.com", "1985.12.24", True)
        사람추가(f, "한친구", "친구", "010-7777-0003", "han@example.com", "", False)
        ' The export starts from the template workbook beside the program.
        Dim 서식 As String = Path.Combine(strBin, "rptjusoxls.rpt")
        Assert.True(File.Exists(서식), "rptjusoxls.rpt is not beside the program")

        대화(Of frmJusoExcelEx)(Sub() FreeScheduler.My.MyProject.Forms.frmJusoExcelEx.ShowDialog(f),
            Sub(d)
                d.btn전체해제.PerformClick()
                d.Chk성명.Checked = True
                d.Chk휴대폰.Checked = True
                d.Chk이메일.Checked = True
                d.Chk생일.Checked = True
                d.rbtn그룹별출력.Checked = True
                d.Cmb그룹.Text = "거래처"
                d.btn출력.PerformClick()
            End Sub)
        Dim 엑셀파일 As String = Path.Combine(strBin, "report", "주소록출력.xls")
        Assert.True(File.Exists(엑셀파일))

        ' Import: open the file, drop the title and header rows, map the four columns, save into
        ' the group 친구.
        열파일 = 엑셀파일
        대화(Of frmJusoExcelim)(Sub() FreeScheduler.My.MyProject.Forms.frmJusoExcelim.ShowDialog(f),
            Sub(d)
                d.btn파일열기.PerformClick()
                Assert.Equal(4, d.GrdJuso.Rows.Count)
                For i As Integer = 1 To 2
                    d.GrdJuso.CurrentCell = d.GrdJuso(0, 0)
                    d.btn선택건수제거.PerformClick()
                Next
                d.Cmb0.SelectedIndex = 2      ' 성명
                d.Cmb1.SelectedIndex = 8      ' 휴대폰
                d.Cmb2.SelectedIndex = 11     ' 이메일
                d.Cmb3.SelectedIndex = 12     ' 생일
                d.Cmb기본그룹.Text = "친구"
                d.btn저장.PerformClick()
            End Sub)

        Dim 원본 = 행들("j901")
        Dim 가져온 = 행들("j902").Where(Function(r) r(0) <> "한친구").ToList()
        Assert.Equal(2, 원본.Count)
        Assert.Equal(원본(0).Take(3), 가져온(0).Take(3))
        Assert.Equal(원본(1).Take(3), 가져온(1).Take(3))
        ' A solar birthday comes back; a lunar one is written "yyyy.mm.dd(음)" and is not a date on
        ' the way in.
        Assert.Equal("19700109", 가져온.First(Function(r) r(0) = "최엑셀")(3))
        Assert.Equal("", 가져온.First(Function(r) r(0) = "정엑셀")(3))

        ' The selected-rows export takes only the grid's selected rows, not the row between them;
        ' with no row selected it is refused with its message.
        Dim 선택출력 As Action(Of frmJusoExcelEx) =
            Sub(d)
                d.btn전체해제.PerformClick()
                d.Chk성명.Checked = True
                d.rbtn선택영역출력.Checked = True
                d.btn출력.PerformClick()
            End Sub
        f.GrdJuso.ClearSelection()
        f.GrdJuso.Rows(0).Selected = True
        f.GrdJuso.Rows(2).Selected = True
        Dim 고른 = {CStr(f.GrdJuso(1, 0).Value), CStr(f.GrdJuso(1, 2).Value)}
        대화(Of frmJusoExcelEx)(Sub() FreeScheduler.My.MyProject.Forms.frmJusoExcelEx.ShowDialog(f), 선택출력)
        Assert.Equal(고른, File.ReadAllLines(엑셀파일).Skip(3).TakeWhile(Function(l) Not l.StartsWith("\S")).ToArray())
        f.GrdJuso.ClearSelection()
        대화(Of frmJusoExcelEx)(Sub() FreeScheduler.My.MyProject.Forms.frmJusoExcelEx.ShowDialog(f), 선택출력)
        Assert.Contains("선택한주소록 항목이 없습니다.", 메시지)
    End Sub

    ' 성명, 휴대폰, 이메일, 생일 of a group's people, by name.
    Private Function 행들(그룹 As String) As List(Of String())
        Dim 결과 As New List(Of String())
        If Not Db_Open_Plag Then DbOpen()
        Dim rd = db.ExecuteReader("select f_성명,f_휴대폰,f_이메일,f_생일 from T_Juso where f_그룹 = '" & 그룹 & "' and f_삭제여부 = '0' order by f_성명")
        Do While rd.Read
            결과.Add({CStr(rd(0)), CStr(rd(1)), CStr(rd(2)), Convert.ToString(rd(3))})
        Loop
        rd.Close()
        Return 결과
    End Function

    <Fact>
    Public Sub Excel_ImportRefusesAFieldChosenForTwoColumns()
        Dim f As frmJusoMain = 주소록()
        Dim 파일 As String = Path.Combine(strWork, "두번.xls")
        File.WriteAllText(파일, "\SSheet1" & vbLf & "가나다" & vbTab & "라마바" & vbLf)
        열파일 = 파일
        대화(Of frmJusoExcelim)(Sub() FreeScheduler.My.MyProject.Forms.frmJusoExcelim.ShowDialog(f),
            Sub(d)
                d.btn파일열기.PerformClick()
                d.Cmb0.SelectedIndex = 2
                d.Cmb1.SelectedIndex = 2
                d.btn저장.PerformClick()
            End Sub)
        Assert.Contains(메시지, Function(m) m.Contains("두번 선택"))
        Assert.Equal("0", 값("select count(*) from T_Juso where f_성명 in ('가나다','라마바')"))
    End Sub

    <Fact>
    Public Sub Label_ReportShowsOnlyTheChosenPeople()
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "라벨하나", "거래처", "", "", "", False)
        사람추가(f, "라벨둘", "거래처", "", "", "", False)
        사람추가(f, "라벨셋", "거래처", "", "", "", False)
        ' Choose 라벨하나 and 라벨셋 in the address grid (the grid's own way of selecting from code).
        f.GrdSelectChangeStop = True
        f.GrdJuso.ClearSelection()
        For Each r As DataGridViewRow In f.GrdJuso.Rows
            If CStr(r.Cells(1).Value) <> "라벨둘" Then r.Selected = True
        Next
        f.GrdSelectChangeStop = False

        Dim 이름들 As String() = Nothing
        Dim 매개변수 As String = Nothing
        보고서 = Sub(rpt)
                  Dim grd = DirectCast(rpt.ReportViewer1.Controls.Find("grdRows", True)(0), DataGridView)
                  이름들 = grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("f_성명").Value)).ToArray()
                  매개변수 = rpt.ReportViewer1.Controls.Find("txtParameters", True)(0).Text
              End Sub
        대화(Of frmLabelPrint)(Sub() FreeScheduler.My.MyProject.Forms.frmLabelPrint.ShowDialog(f),
            Sub(d)
                d.rbtn선택영역출력.Checked = True
                d.btn출력.PerformClick()
            End Sub)

        Assert.Equal({"라벨셋", "라벨하나"}, 이름들)
        ' RptLabel1 takes no title parameters, so the viewer has no error to show.
        Assert.Equal("", 매개변수)
    End Sub
    <Fact>
    Public Sub Mail_ChosenPeopleWithAnAddressGoToTheMailProgram()
        ' The mail program is the opener of stubs/bin, which logs what it was asked to open.
        Dim 기록 As String = Path.Combine(strWork, "open.log")
        Environment.SetEnvironmentVariable("STUB_OPEN_LOG", 기록)
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(strBin, "..", "stubs", "bin")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "메일하나", "거래처", "", "one@example.com", "", False)
        사람추가(f, "메일없음", "거래처", "", "", "", False)
        사람추가(f, "메일둘", "거래처", "", "two@example.com", "", False)
        f.GrdSelectChangeStop = True
        f.GrdJuso.SelectAll()
        f.GrdSelectChangeStop = False

        메시지답(Sub() f.선택한대상에메일보내기ToolStripMenuItem.PerformClick())

        Assert.Contains(메시지, Function(m) m.Contains("1명이 메일 주소가 없어"))
        Dim 끝 As DateTime = DateTime.Now.AddSeconds(10)
        Do Until File.Exists(기록) OrElse DateTime.Now > 끝
            Threading.Thread.Sleep(100)
        Loop
        Dim 주소 As String = File.ReadAllText(기록).Trim()
        Assert.StartsWith("mailto:", 주소)
        Assert.Equal({"one@example.com", "two@example.com"}, 주소.Substring(7).Split(";"c).OrderBy(Function(x) x).ToArray())
    End Sub
    <Fact>
    Public Sub Tasks_OfAPersonNarrowByTheFilterBoxAndOpenForEditing()
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "일정사람", "거래처", "", "", "", False)
        Dim id As String = f.txtiMiD.Text
        Dim 오늘 As String = Format(Now, "yyyyMMdd")
        Dim 일정추가 = Sub(내용 As String, 연결 As String, 완료 As String)
                          db.ExecuteNonQuery("insert into T_Task (f_년월일,f_시분초,f_종료시간,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부) values ('" &
                                             오늘 & "','090000','100000','" & 내용 & "','i0','" & 연결 & "','" & 완료 & "','0','0','0','-16777216','0','0','0','0','0','" & 오늘 & "090000','0','1')")
                          db.ExecuteNonQuery("insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분) values (" &
                                             값("select max(f_id) from T_Task") & "," & id & ",'일정사람','j901','일정')")
                      End Sub
        For Each 내용 In {"거래처 미팅", "점심 약속"}
            일정추가(내용, "", "0")
        Next
        f.FilterTextChange()
        Assert.Equal(2, f.grdiLjung.Rows.Count)

        ' Typing in the filter box narrows the person's tasks after the box's short delay.
        f.TxtFilter.Text = "미팅"
        Dim 끝 As DateTime = DateTime.Now.AddSeconds(10)
        Do While f.grdiLjung.Rows.Count <> 1 AndAlso DateTime.Now < 끝
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.Equal({"거래처 미팅"}, f.grdiLjung.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray())

        ' The task opens in the task dialog for editing.
        Dim 열린내용 As String = Nothing
        f.grdiLjung.Rows(0).Selected = True
        대화(Of frmTaskadd)(Sub() f.Mnu선택일정수정.PerformClick(), Sub(d) 열린내용 = d.txt일정내용.Text)
        Assert.Equal("거래처 미팅", 열린내용)

        ' One row per series: the series' later, finished task is left out and strikes out no other row.
        일정추가("반복 미팅", "S1", "0")
        일정추가("반복 미팅", "S1", "1")
        f.chk반복일정하나만.Checked = True
        f.FilterTextChange()
        Assert.Equal(2, f.grdiLjung.Rows.Count)
        Assert.DoesNotContain(f.grdiLjung.Rows.Cast(Of DataGridViewRow), Function(r) r.DefaultCellStyle.Font IsNot Nothing AndAlso r.DefaultCellStyle.Font.Strikeout)
    End Sub

    ' A click on a row first clears the selection, then selects the row.
    <Fact>
    Public Sub Person_ClickedLoadsAloneAndTrashingCountsThePeopleLeft()
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "김하나", "친구", "", "", "", False)
        사람추가(f, "이두울", "친구", "", "", "", False)
        Dim id As String = 값("select f_id from T_Juso where f_성명 = '김하나'")
        메시지답(Sub()
                  f.GrdJuso.ClearSelection()
                  f.GrdJuso.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = id).Selected = True
              End Sub)
        Assert.Empty(메시지)
        Assert.Equal("김하나", f.txt성명.Text)

        메시지답(Sub() f.btnDelete.PerformClick())
        Assert.EndsWith("1 / 1", f.Lbl건수.Text)
    End Sub

    ' A person whose group is gone shows no group name, not the one of the row above it, both in
    ' the group list and under an initial button.
    <Fact>
    Public Sub Grid_PersonOfAGroupThatIsGoneShowsNoGroupName()
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "가나", "친구", "", "", "", False)
        사람추가(f, "가다", "친구", "", "", "", False)
        db.ExecuteNonQuery("update T_Juso set f_그룹 = 'j999' where f_성명 = '가다'")
        Dim 그룹들 = Function() f.GrdJuso.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value) & ":" & Convert.ToString(r.Cells(4).Value)).ToArray()

        f.SUB그룹변경조회()
        Assert.Equal({"가나:친구", "가다:"}, 그룹들())
        f.btn가.PerformClick()
        Assert.Equal({"가나:친구", "가다:"}, 그룹들())
    End Sub

    ' A date cell of ten characters that is no date is saved as no date, and the rows after it
    ' are saved too.
    <Fact>
    Public Sub Excel_ImportSavesADateThatIsNoDateAsEmpty()
        Dim f As frmJusoMain = 주소록()
        Dim 파일 As String = Path.Combine(strWork, "날짜.xls")
        File.WriteAllText(파일, "\SSheet1" & vbLf & "날짜아님" & vbTab & "abcd-ef-gh" & vbLf & "날짜맞음" & vbTab & "1999-02-03" & vbLf)
        열파일 = 파일
        대화(Of frmJusoExcelim)(Sub() FreeScheduler.My.MyProject.Forms.frmJusoExcelim.ShowDialog(f),
            Sub(d)
                d.btn파일열기.PerformClick()
                d.Cmb0.SelectedIndex = 2      ' 성명
                d.Cmb1.SelectedIndex = 12     ' 생일
                d.btn저장.PerformClick()
            End Sub)
        Assert.Equal("1", 값("select count(*) from T_Juso where f_성명 = '날짜아님' and f_생일 = ''"))
        Assert.Equal("19990203", 값("select f_생일 from T_Juso where f_성명 = '날짜맞음'"))
    End Sub

    ' The day buttons turn pink only when the day is linked, not when the dialog is left unsaved.
    <Fact>
    Public Sub Person_DayButtonsTurnPinkOnlyForALinkedDay()
        Dim f As frmJusoMain = 주소록()
        사람추가(f, "기념사람", "친구", "", "", "1980.05.17", False)
        f.txt기념일.Text = "2001.02.03"
        대화(Of frmHolidayadd)(Sub() f.btn생일등록.PerformClick(), Sub(d) d.Refresh())
        대화(Of frmHolidayadd)(Sub() f.btn기념일등록.PerformClick(), Sub(d) d.Refresh())
        Assert.Equal("", 값("select f_특기연결1 || f_특기연결2 from T_Juso where f_성명 = '기념사람'"))
        Assert.NotEqual(Drawing.Color.HotPink, f.btn생일등록.BackColor)
        Assert.NotEqual(Drawing.Color.HotPink, f.btn기념일등록.BackColor)
    End Sub
End Class
