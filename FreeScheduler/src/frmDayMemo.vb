' Edits one memo at a time: in "일메모" mode, per-day records in T_Daymemo keyed by an eight-digit
' yyyyMMdd string, and otherwise per-month records in T_Monthmemo keyed by a six-digit yyyyMM
' string. A picker change starts a chain: GrdGroup1조회 lists 25 periods with counts of active
' records and selects the current one, GrdGroup2조회 lists the entries of that period and selects
' the current one, and Memo조회 loads its text into txtMemo. The flags GrdGroup_Stop, Grd그룹1조회끝남,
' Grd그룹2조회끝남 and bln그룹변경중 gate each step, so SelectionChanged and ValueChanged events raised while
' grids are refilled or pickers are set do not restart the chain. A search mode, marked by btnFind
' being visible, swaps Panel2 for Panel3, lists matches in grdMemoFind and saves or deletes by
' record id. Deletion stamps f_삭제여부 with the current time instead of removing the row, and the
' listing queries keep only rows whose f_삭제여부 is '0'; window size, position and splitter distances
' persist through ReadIni and WriteIni.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32 '레지스트리관리

Public Class frmDayMemo
    ''' <summary>
    ''' GrdGroup_Stop is raised while a grid is rebuilt and at close, and makes every query step
    ''' exit at once; each 조회끝남 flag is false while its grid is being filled, so the next step in
    ''' the chain and that grid's SelectionChanged handler do nothing until filling finishes.
    ''' </summary>
    Dim GrdGroup_Stop, Grd그룹1조회끝남, Grd그룹2조회끝남 As Boolean
    ''' <summary>
    ''' True only while a grid's SelectionChanged handler moves a picker; the picker's ValueChanged
    ''' then skips GrdGroup1조회, so the grid the user is clicking is not rebuilt under the click.
    ''' </summary>
    Dim bln그룹변경중 As Boolean
    ''' <summary>
    ''' False until the end of Load and again from closing; the Move, SizeChanged and splitter
    ''' handlers write layout to the ini file only while it is true, so sizing done during Load or
    ''' teardown is not saved by them.
    ''' </summary>
    Dim Memo_Sp_Load As Boolean
    ''' <summary>
    ''' MemoChange_Plag is set by any change to txtMemo and cleared after a load, save or delete;
    ''' while it is set, changing the date, entering search mode or closing the form first asks
    ''' whether to save. MemoFindChange_Plag is reset after each search result is loaded.
    ''' </summary>
    Dim MemoChange_Plag, MemoFindChange_Plag As Boolean
    ''' <summary>
    ''' Holds the process started when a link inside txtMemo is clicked.
    ''' </summary>
    Public p As New Process
    ''' <summary>
    ''' Date passed to Show; Load copies it into the visible picker as its last step, which starts
    ''' the first query chain.
    ''' </summary>
    Dim Sdate As Date
    ''' <summary>
    ''' Mode string: "일메모" selects the day tables, day picker and eight-digit keys; any other value
    ''' selects the month tables, month picker and six-digit keys.
    ''' </summary>
    Dim strGubun As String
    ''' <summary>
    ''' True while grdMemoFind is cleared and reshaped, so its SelectionChanged handler does not
    ''' load a memo from a row that is being removed.
    ''' </summary>
    Dim iMGrdFind조정중 As Boolean
    ''' <summary>
    ''' Stores the mode and start date, shows only the picker for that mode and sets the title, then
    ''' shows the form modelessly; the date reaches the picker later, in Load.
    ''' </summary>
    Public Overloads Sub Show(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String, ByVal imdate As Date)

        strGubun = imGubun

        If strGubun = "일메모" Then
            Me.Text = "일메모"
            Me.DtpDayMemo.Visible = True
            Me.dtpMonthMemo.Visible = False
            Sdate = imdate
        Else
            Me.Text = "월메모"
            Me.DtpDayMemo.Visible = False
            Me.dtpMonthMemo.Visible = True
            Sdate = imdate
        End If
        ' On first show this raises Load, which reads Sdate and strGubun, so both must be assigned
        ' before this call.
        MyBase.Show()
    End Sub
    Private Sub frmDayMemo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Each time the form is activated the caret returns to the memo text box.
        Me.txtMemo.Focus()
    End Sub
    ''' <summary>
    ''' On close with unsaved edits the user picks Yes to save, No to discard or Cancel to keep the
    ''' form open; the form then records its maximized state, refreshes whichever main view is
    ''' active so it shows the changes, stops the grid handlers and disposes itself.
    ''' </summary>
    Private Sub frmDayMemo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim imsg As String
        If MemoChange_Plag Then
            If strGubun = "일메모" Then
                ' Lbl이전일 holds the key of the memo in the editor, so Mid 1-4, 5-2 and 7-2 give its
                ' year, month and day digits for the prompt.
                imsg = MsgBox(Mid(Lbl이전일.Text, 1, 4) + "년 " + Mid(Lbl이전일.Text, 5, 2) + "월 " + Mid(Lbl이전일.Text, 7, 2) + "일 메모 내용이 변경되었습니다." + vbCrLf + "변경된 내용을 저장하시겠습니까?.", MsgBoxStyle.YesNoCancel)
            Else
                imsg = MsgBox(Mid(Lbl이전일.Text, 1, 4) + "년 " + Mid(Lbl이전일.Text, 5, 2) + "월 메모 내용이 변경되었습니다." + vbCrLf + "변경된 내용을 저장하시겠습니까?.", MsgBoxStyle.YesNoCancel)
            End If
            ' Btn저장 is used instead of DaySave or MonthSave so the save is routed by mode,
            ' including search mode, and the grids are rebuilt.
            If imsg = MsgBoxResult.Yes Then Btn저장()
            ' Cancel sets e.Cancel and returns before any teardown, so the form stays fully
            ' usable.
            If imsg = MsgBoxResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' Cleared first so resize and move events raised while the form closes do not overwrite
        ' the stored size and position.
        Memo_Sp_Load = False

        ' Only the maximized state is written here; the normal size and position were already
        ' saved by SizeChanged and Move as they changed.
        If Me.WindowState = FormWindowState.Maximized Then
            WriteIni(IniFileName, "fsched", "DaymemoMax", "Max")
        Else
            WriteIni(IniFileName, "fsched", "DaymemoMax", "")
        End If

        Dim imForm As Form
        ' The refresh is chosen by the Name of the active MDI child; any other child, or none,
        ' gets no refresh.
        imForm = FrmMain.ActiveMdiChild
        If imForm Is Nothing Then
            ' No view is open, so there is nothing to refresh.
        ElseIf imForm.Name = "FrmDaily" Then
            FrmDaily.DayMemo조회()
            FrmDaily.MonthMemo조회()
        ElseIf imForm.Name = "FrmMonthly" Then
            ' Only the side panels that are visible and switched on are queried again, so hidden
            ' views are not reloaded.
            If FrmMonthly.blnLeftView Then
                If FrmMonthly.chkDayMemo.Checked Then FrmMonthly.DayMemoQuery()
                If FrmMonthly.chkMonthMemo.Checked Then FrmMonthly.MonthMemo조회()
            End If
        ElseIf imForm.Name = "FrmWeekly" Then
            If FrmWeekly.blnLeftView Then
                If FrmWeekly.chkDayMemo.Checked Then FrmWeekly.DayMemoQuery()
                If FrmWeekly.chkMonthMemo.Checked Then FrmWeekly.MonthMemo조회()
            End If
        ElseIf imForm.Name = "frmFind" Then
            frmFind.Grd통합검색()

        End If
        ' Mono's grids clear their selection when disposed, raising SelectionChanged; the
        ' stopped flags keep the handlers from reading a row that is gone.
        GrdGroup_Stop = True : Grd그룹1조회끝남 = False : Grd그룹2조회끝남 = False
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Form-level shortcuts; they fire only while KeyPreview is true, and txtMemo turns KeyPreview
    ''' off while it has focus, so typing in the memo box does not trigger them.
    ''' </summary>
    Private Sub frmDayMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The = comparison binds tighter than And, so each test reads as "Ctrl is held and the key
        ' is T", a Boolean And.
        If e.Control And e.KeyCode = Windows.Forms.Keys.T Then
            Btn시간넣기()
        ElseIf e.Control And e.KeyCode = Windows.Forms.Keys.S Then
            Btn저장()
        ElseIf e.Control And e.KeyCode = Windows.Forms.Keys.G Then
            Btn기호넣기()
        ElseIf e.Control And e.KeyCode = Windows.Forms.Keys.P Then
            MnuPrint_Click(Nothing, Nothing) '인쇄
        ElseIf e.Control And e.KeyCode = Windows.Forms.Keys.F Then
            tbtnFind_Click(Nothing, Nothing)

        ElseIf e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Enter starts a search only in search mode and only while txtFind has focus, which
            ' its GotFocus and LostFocus handlers record in its Tag.
            If Me.btnFind.Visible = True Then
                '검색어입력후 엔터키치면 검색하도록 하는 것
                If Me.txtFind.Tag = "포커스인" Then
                    btnFind_Click(Nothing, Nothing)
                End If
            End If
        ElseIf e.KeyCode = Windows.Forms.Keys.F5 Then
            ' F5 leaves search mode; F6 below enters it, and tbtnFindMode_Click does nothing if
            ' search mode is already on.
            If Me.btnFind.Visible Then '검색모드취소
                btnFindModeCancel_Click(Nothing, Nothing)

            End If

        ElseIf e.KeyCode = Windows.Forms.Keys.F6 Then
            tbtnFindMode_Click(Nothing, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Restores the stored window size and position within the primary screen's working area,
    ''' restores splitter distances, navigates the browser controls when a network is available, and
    ''' finally sets the picker to Sdate so its ValueChanged runs the first query chain.
    ''' </summary>
    Private Sub frmDayMemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rect As Rectangle, iWidth, iHeight, iPoX, iPoY As Integer
        Dim WebUse As Boolean
        Dim rDay As String
        rect = Screen.PrimaryScreen.WorkingArea
        Try
            ' A maximized window is restored as a form filling the working area, and those
            ' dimensions are stored back as the normal size.
            If ReadIni(IniFileName, "fsched", "DaymemoMax", "") = "Max" Then
                Me.Location = New Point(0, 0)
                Me.Size = New Size(rect.Width, rect.Height)
                WriteIni(IniFileName, "fsched", "DaymemoWidth", Me.Width)
                WriteIni(IniFileName, "fsched", "DaymemoHeight", Me.Height)
            Else
                ' The stored width is used only when smaller than the working area; otherwise the
                ' form takes the full width at x 0. Example: working width 1280, stored width 800
                ' and stored x -8 give width 800 at x 0, since a negative x is clamped to 0.
                If rect.Width > ReadIni(IniFileName, "fsched", "DaymemoWidth", "800") Then
                    iWidth = ReadIni(IniFileName, "fsched", "DaymemoWidth", "800")
                    iPoX = IIf(ReadIni(IniFileName, "fsched", "DaymemoPoX", "0") < 0, 0, ReadIni(IniFileName, "fsched", "DaymemoPoX", "0"))
                Else
                    iWidth = rect.Width
                    iPoX = 0
                End If
                ' Height and y follow the same rule as width and x, with a default height of 600.
                If rect.Height > ReadIni(IniFileName, "fsched", "DaymemoHeight", "600") Then
                    iHeight = ReadIni(IniFileName, "fsched", "DaymemoHeight", "600")
                    iPoY = IIf(ReadIni(IniFileName, "fsched", "DaymemoPoY", "0") < 0, 0, ReadIni(IniFileName, "fsched", "DaymemoPoY", "0"))
                Else
                    iHeight = rect.Height
                    iPoY = 0
                End If
                Me.Location = New Point(iPoX, iPoY)
                Me.Size = New Size(iWidth, iHeight)

            End If
        Catch ex As Exception
            iWidth = 800
            iHeight = 600
            Me.Location = New Point(0, 0)
            Me.Size = New Size(iWidth, iHeight)
        End Try
        ' With Panel1 fixed, the left list panes keep their width while the window resizes and the
        ' memo panes take up the change.
        Spcon1.FixedPanel = FixedPanel.Panel1
        Spcon2.FixedPanel = FixedPanel.Panel1
        Me.spcon3.FixedPanel = FixedPanel.Panel1

        ' Minimum widths keep the list panes from being dragged to nothing: 10 pixels for the two
        ' group lists and 20 for the search list.
        Spcon1.Panel1MinSize = 10
        Spcon2.Panel1MinSize = 10

        Me.spcon3.Panel1MinSize = 20

        ' Stored splitter distances default to 90, 150 and 200 pixels; the splitter handlers write
        ' them back when moved.
        Spcon1.SplitterDistance = ReadIni(IniFileName, "fsched", "DaymemoSp1W", "90")
        Spcon2.SplitterDistance = ReadIni(IniFileName, "fsched", "DaymemoSp2W", "150")
        spcon3.SplitterDistance = ReadIni(IniFileName, "fsched", "DaymemoSp3W", "200")
        '기회 웹 접속 관련

        If My.Computer.Network.IsAvailable Then
            WebUse = True
            WebBrowserDaymemoAll.Navigate(New System.Uri("http://www.scheduler-counter.example/hcounter_daymemo_all.php"))
        Else
            WebUse = False
        End If

        ' Today's date as yyyyMMdd, built from zero-padded parts.
        rDay = Format(Now.Year, "0000") + Format(Now.Month, "00") + Format(Now.Day, "00")

        ' The second page is loaded at most once per calendar day: DayMemoRunYmd keeps the day of
        ' the last load and is written only when the network was available, so an offline day does
        ' not count.
        If ReadIni(IniFileName, "fsched", "DayMemoRunYmd", "") <> rDay Then
            If WebUse Then
                WebBrowserDaymemoOnce.Navigate(New System.Uri("http://www.scheduler-counter.example/hcounter_daymemo_once.php"))
                WriteIni(IniFileName, "fsched", "DayMemoRunYmd", rDay)
            End If
        End If
        WebBrowser엔진요청(pnlWeb)

        ' Raised before the picker is set, so later layout changes are persisted but the sizing
        ' above was not written by the handlers.
        Memo_Sp_Load = True

        ' Assigning the picker raises ValueChanged, which fills the labels and runs GrdGroup1조회;
        ' if Sdate already equals the picker's value no event fires and the grids stay empty.
        If strGubun = "일메모" Then
            Me.DtpDayMemo.Value = Sdate
        Else
            Me.dtpMonthMemo.Value = Sdate
        End If
    End Sub
    ''' <summary>
    ''' Fills GrdGroup1 with 25 periods centred on the picker, 12 before, the current one and 12
    ''' after, each row holding a hidden key and a label with the count of active records; it then
    ''' selects the row matching txt그룹1위치 and hands off to GrdGroup2조회. On an error it shows the
    ''' message and marks itself finished without continuing the chain.
    ''' </summary>
    Private Sub GrdGroup1조회()
        Try
            If GrdGroup_Stop Then Exit Sub
            ' Cleared so the SelectionChanged events raised by clearing and adding rows neither
            ' move the picker nor run GrdGroup2조회 on a half-built list.
            Grd그룹1조회끝남 = False

            Dim i As Int16
            Dim isdate, irealdate As String
            Dim iWdate, iWdate2 As DateTime
            Dim imcount As Integer = 0
            ' Rebuilds the columns; it raises GrdGroup_Stop during the rebuild and lowers it again
            ' afterwards.
            GrdGroup1초기화()
            Dim SQL As String
            If strGubun = "일메모" Then

                If Db_Open_Plag = False Then DbOpen()

                ' Key of the picker's date as yyyyMMdd; it is turned back into a Date at each step
                ' so DateAdd can shift it by months.
                Dim imdate As String = Format(Me.DtpDayMemo.Value.Year, "0000") + Format(Me.DtpDayMemo.Value.Month, "00") + Format(Me.DtpDayMemo.Value.Day, "00")
                isdate = imdate
                ' Counting i down from 12 to 0 lists the oldest month first, so row 13 is the
                ' picker's own month. Example: a picker in month 3 gives month 3 of the year
                ' before as the first row. When DateAdd shortens a day 31 to fit a shorter month,
                ' only the year and month are used, so the key is still correct.
                For i = 12 To 0 Step -1
                    iWdate = DateValue(Mid(isdate, 1, 4) + "-" + Mid(isdate, 5, 2) + "-" + Mid(isdate, 7, 2))
                    iWdate2 = DateAdd(DateInterval.Month, -i, iWdate)
                    irealdate = Format(iWdate2.Year, "0000") + Format(iWdate2.Month, "00")
                    ' Counts the day records of one month by comparing the first six characters of
                    ' the eight-digit key with the yyyyMM value.
                    SQL = "Select count(f_id) from T_Daymemo where mid(f_년월일,1,6) = '" + irealdate + "' and f_삭제여부 = '0'"
                    imcount = db.ExecuteScalar(SQL)
                    GrdGroup1.Rows.Add(irealdate, Mid(irealdate, 1, 4) + "년 " + Mid(irealdate, 5, 2) + "월" + "(" & imcount & ")")
                Next i
                isdate = imdate
                ' The 12 following months are appended after the current one, giving 25 rows in
                ' all.
                For i = 1 To 12
                    iWdate = DateValue(Mid(isdate, 1, 4) + "-" + Mid(isdate, 5, 2) + "-" + Mid(isdate, 7, 2))
                    iWdate2 = DateAdd(DateInterval.Month, i, iWdate)
                    irealdate = Format(iWdate2.Year, "0000") + Format(iWdate2.Month, "00")
                    SQL = "Select count(f_id) from T_Daymemo where mid(f_년월일,1,6) = '" + irealdate + "' and f_삭제여부 = '0'"
                    imcount = db.ExecuteScalar(SQL)
                    GrdGroup1.Rows.Add(irealdate, Mid(irealdate, 1, 4) + "년 " + Mid(irealdate, 5, 2) + "월" + "(" & imcount & ")")
                Next i
            Else
                If Db_Open_Plag = False Then DbOpen()
                Dim imdate As String = Format(Me.dtpMonthMemo.Value.Year, "0000") + Format(Me.dtpMonthMemo.Value.Month, "00") + Format(Me.dtpMonthMemo.Value.Day, "00")
                isdate = imdate
                ' In month mode the same layout steps by years: keys are yyyy, from 12 years
                ' before to 12 after, and the count covers month records whose key starts with
                ' that year.
                For i = 12 To 0 Step -1
                    iWdate = DateValue(Mid(isdate, 1, 4) + "-" + Mid(isdate, 5, 2) + "-" + Mid(isdate, 7, 2))
                    iWdate2 = DateAdd(DateInterval.Year, -i, iWdate)
                    irealdate = Format(iWdate2.Year, "0000")
                    SQL = "Select count(f_id) from T_Monthmemo where mid(f_년월,1,4) = '" + irealdate + "' and f_삭제여부 = '0'"
                    imcount = db.ExecuteScalar(SQL)
                    GrdGroup1.Rows.Add(irealdate, Mid(irealdate, 1, 4) + "년" + "(" & imcount & ")")
                Next i
                isdate = imdate
                For i = 1 To 12
                    iWdate = DateValue(Mid(isdate, 1, 4) + "-" + Mid(isdate, 5, 2) + "-" + Mid(isdate, 7, 2))
                    iWdate2 = DateAdd(DateInterval.Year, i, iWdate)
                    irealdate = Format(iWdate2.Year, "0000")
                    SQL = "Select count(f_id) from T_Monthmemo where mid(f_년월,1,4) = '" + irealdate + "' and f_삭제여부 = '0'"
                    imcount = db.ExecuteScalar(SQL)
                    GrdGroup1.Rows.Add(irealdate, Mid(irealdate, 1, 4) + "년" + "(" & imcount & ")")
                Next i
            End If

            ' Rows.Count.ToString is converted back to a number for the subtraction, so the loop
            ' runs over every row; the first row whose key equals txt그룹1위치 is selected.
            For i = 0 To GrdGroup1.Rows.Count.ToString - 1
                If txt그룹1위치.Text = Trim(CStr(Me.GrdGroup1(0, i).Value)) Then

                    ' Clearing first matters because MultiSelect is on and readers use the first
                    ' selected row; without it a row selected while rows were added could win.
                    Me.GrdGroup1.ClearSelection()
                    GrdGroup1.Rows(i).Selected = True
                    If GrdGroup1.Rows(i).Displayed Then
                    Else
                        ' Scrolls only when the chosen row is off screen, which puts it at the top
                        ' of the list.
                        Me.GrdGroup1.FirstDisplayedScrollingRowIndex = i        '해당년월로 옮겨짐
                    End If
                    Exit For
                End If
            Next i
            ' Set before the call because GrdGroup2조회 exits unless this flag is true.
            Grd그룹1조회끝남 = True
            GrdGroup2조회()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Grd그룹1조회끝남 = True
        End Try
    End Sub

    ''' <summary>
    ''' Reads the period from GrdGroup1's first selected row and lists its entries in GrdGroup2: in
    ''' day mode one row per day that has an active memo, in month mode one row per month; the
    ''' picker's own day or month always gets a row and is selected. When done it marks itself
    ''' finished and calls Memo조회.
    ''' </summary>
    Private Sub GrdGroup2조회()
        Try

            If GrdGroup_Stop Then Exit Sub
            If Grd그룹1조회끝남 = False Then Exit Sub
            ' Cleared so SelectionChanged events from the refill neither move the picker nor load
            ' text; Memo조회 exits while this is false.
            Grd그룹2조회끝남 = False

            GrdGroup2초기화()

            If strGubun = "일메모" Then

                If Db_Open_Plag = False Then DbOpen()
                Dim imdate, isdate, irealdate As String

                ' Uses the first selected row of GrdGroup1; if none is selected GetFirstRow
                ' returns -1, the indexer throws and the Catch below shows the error.
                imdate = Mid(Trim(CStr(Me.GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)), 1, 6)

                ' Selectday is given the month and year of the period and its result bounds the
                ' loop, one query per day.
                Dim imax_day As Int16 = Selectday(Val(Mid(imdate, 5, 2)), Val(Mid(imdate, 1, 4)))
                Dim i As Int16
                For i = 1 To imax_day
                    isdate = imdate + Format(i, "00")
                    ' The text returned by Yoil for the date is shown in parentheses after the day
                    ' number.
                    irealdate = Yoil(Val(Mid(isdate, 1, 4)), Val(Mid(isdate, 5, 2)), Val(Mid(isdate, 7, 2)))
                    Dim dtreader_none As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_년월일, f_일메모 from T_Daymemo where f_년월일 = '" + isdate + "' and f_삭제여부 = '0'")
                    If dtreader_none.Read Then
                        ' CR and LF are each replaced by a space so a multi-line memo fits one
                        ' grid line; the label keeps at most 70 characters of it, trimmed.
                        Dim imstr As String = Replace(dtreader_none("f_일메모"), vbCr, " ")
                        imstr = Replace(imstr, vbLf, " ")
                        GrdGroup2.Rows.Add(dtreader_none("f_년월일"), Mid(dtreader_none("f_년월일"), 7, 2) + "일(" + irealdate + ") " + Trim(Strings.Left(imstr, 70)))
                        ' The row matching the picker's day is selected as soon as it is added,
                        ' after clearing any earlier selection.
                        If i = Me.DtpDayMemo.Value.Day Then
                            Me.GrdGroup2.ClearSelection()
                            GrdGroup2.Rows(GrdGroup2.Rows.Count - 1).Selected = True
                        End If
                    Else
                        ' A day without a memo gets a row only when it is the picker's day, so the
                        ' editor always has a target row where a new memo can be typed; other
                        ' empty days are left out.
                        If i = Me.DtpDayMemo.Value.Day Then
                            GrdGroup2.Rows.Add(imdate + Format(i, "00"), Format(i, "00") + "일(" + irealdate + ")" + " [메모 없음]")
                            Me.GrdGroup2.ClearSelection()
                            GrdGroup2.Rows(GrdGroup2.Rows.Count - 1).Selected = True
                        End If
                    End If
                    ' The reader is closed in each pass before the next day's query is issued.
                    dtreader_none.Close()
                Next
            Else
                If Db_Open_Plag = False Then DbOpen()
                Dim imdate, isdate As String
                ' In month mode the key is the year from GrdGroup1 and the loop runs over its 12
                ' months, using the same rules as the day case.
                imdate = Mid(Trim(CStr(Me.GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)), 1, 4)
                Dim i As Int16
                For i = 1 To 12
                    isdate = imdate + Format(i, "00")
                    Dim dtreader_none As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_년월, f_월메모 from T_Monthmemo where f_년월 = '" + isdate + "' and f_삭제여부 = '0'")
                    If dtreader_none.Read Then
                        Dim imstr As String = Replace(dtreader_none("f_월메모"), vbCr, " ")
                        imstr = Replace(imstr, vbLf, " ")
                        GrdGroup2.Rows.Add(dtreader_none("f_년월"), Mid(dtreader_none("f_년월"), 5, 2) + "월 " + Trim(Strings.Left(imstr, 70)))
                        If i = Me.dtpMonthMemo.Value.Month Then
                            Me.GrdGroup2.ClearSelection()
                            GrdGroup2.Rows(GrdGroup2.Rows.Count - 1).Selected = True
                        End If
                    Else
                        If i = Me.dtpMonthMemo.Value.Month Then
                            GrdGroup2.Rows.Add(isdate, Mid(isdate, 5, 2) + "월" + "  [메모 없음]")
                            Me.GrdGroup2.ClearSelection()
                            GrdGroup2.Rows(GrdGroup2.Rows.Count - 1).Selected = True
                        End If
                    End If
                    dtreader_none.Close()
                Next
            End If


            ' Set before Memo조회, which exits unless this flag is true.
            Grd그룹2조회끝남 = True
            Memo조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Grd그룹2조회끝남 = True
        End Try
    End Sub
    ''' <summary>
    ''' Loads the text of the active memo whose key is in GrdGroup2's first selected row into
    ''' txtMemo, or empties the box if there is none.
    ''' </summary>
    Private Sub Memo조회()

        Try
            If GrdGroup_Stop Then Exit Sub
            If Grd그룹2조회끝남 = False Then Exit Sub

            If strGubun = "일메모" Then


                If Db_Open_Plag = False Then DbOpen()
                Dim imdate As String
                ' The hidden key column holds the eight-digit key in day mode and the six-digit
                ' key in month mode.
                imdate = Trim(Me.GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Dim dtreader_none As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_일메모 from T_Daymemo where f_년월일 = '" + imdate + "' and f_삭제여부 = '0'")
                If dtreader_none.Read Then
                    txtMemo.Text = dtreader_none("f_일메모")
                Else
                    txtMemo.Text = ""
                End If
                dtreader_none.Close()
            Else

                If Db_Open_Plag = False Then DbOpen()
                Dim imdate As String
                imdate = Trim(Me.GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Dim dtreader_none As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_월메모 from T_Monthmemo where f_년월 = '" + imdate + "' and f_삭제여부 = '0'")
                If dtreader_none.Read Then
                    txtMemo.Text = dtreader_none("f_월메모")
                Else
                    txtMemo.Text = ""
                End If
                dtreader_none.Close()
            End If

            ' Assigning txtMemo.Text raises TextChanged, which sets the flag; clearing it here
            ' keeps a freshly loaded memo from counting as an unsaved edit.
            MemoChange_Plag = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GrdGroup1 with two columns, a hidden key column 0 and a visible label column 1 that
    ''' fills the width, with row-wide selection; GrdGroup_Stop is held up during the rebuild so
    ''' queries started by the events it raises exit.
    ''' </summary>
    Private Sub GrdGroup1초기화()
        Try
            GrdGroup_Stop = True
            GrdGroup1.SuspendLayout()
            ' Clearing rows raises SelectionChanged; its handler reaches GrdGroup2조회, which
            ' returns at once while GrdGroup_Stop is set.
            GrdGroup1.Rows.Clear()
            GrdGroup1.Columns.Clear()
            GrdGroup1.ColumnCount = 2
            With Me.GrdGroup1
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False
                .Columns(0).Visible = False '두번째 열(인덱스 1)을 사용합니다.
                .Columns(0).Name = "id"
                .Columns(1).Name = "시간"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                ' Multi-select is allowed, but every reader takes only the first selected row, and
                ' code that selects a row clears the selection first.
                .MultiSelect = True
            End With
            GrdGroup1.ResumeLayout()
            GrdGroup_Stop = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Same rebuild as GrdGroup1초기화, applied to GrdGroup2.
    ''' </summary>
    Private Sub GrdGroup2초기화()
        Try
            GrdGroup_Stop = True
            GrdGroup2.SuspendLayout()
            GrdGroup2.Rows.Clear()
            GrdGroup2.Columns.Clear()
            GrdGroup2.ColumnCount = 2
            With Me.GrdGroup2
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False
                .Columns(0).Visible = False '두번째 열(인덱스 1)을 사용합니다.
                .Columns(0).Name = "id"
                .Columns(1).Name = "시간"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
            End With
            GrdGroup2.ResumeLayout()
            GrdGroup_Stop = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Saves txtMemo under the day key in Lbl이전일: an existing active record has its text updated,
    ''' otherwise a new record is inserted with a creation stamp and f_삭제여부 '0'. Text that is blank
    ''' after trimming is refused with a message and leaves the change flag set.
    ''' </summary>
    Private Sub DaySave()
        Try
            SpaceDel(txtMemo)   '스페이스바 연속2번 이상 입력불가
            If Len(Trim(txtMemo.Text)) = 0 Then
                MsgBox("내용을 입력하지 않았습니다.", MsgBoxStyle.OkOnly)
                txtMemo.Focus()
                Exit Sub
            End If
            ' idate(5) declares six elements, 0 to 5, which concatenate to a 14-character stamp
            ' yyyyMMddHHmmss, each part zero-padded.
            Dim idate(5) As String, iSysJob As String
            Dim oleReader As OleDb.OleDbDataReader
            Dim strSQL As String, imdate As String
            idate(0) = Format(Now.Date.Year, "0000")
            idate(1) = Format(Now.Date.Month, "00")
            idate(2) = Format(Now.Date.Day, "00")


            idate(3) = Format(Now.TimeOfDay.Hours, "00")
            idate(4) = Format(Now.TimeOfDay.Minutes, "00")
            idate(5) = Format(Now.TimeOfDay.Seconds, "00")
            iSysJob = String.Concat(idate)

            ' Lbl이전일 still holds the key of the memo being edited when the save prompt in a
            ' picker's ValueChanged runs, because the label is updated only after that prompt, so
            ' the text is saved under the date it was written for.
            imdate = Me.Lbl이전일.Text

            If Db_Open_Plag = False Then DbOpen()
            ' The reader is closed in both branches before the write runs.
            oleReader = db.ExecuteReader("Select f_id from T_Daymemo where f_년월일 = '" + imdate + "' and f_삭제여부 = '0'")
            If oleReader.Read Then
                oleReader.Close()
                ' Single quotes in the text are doubled so they stay inside the SQL string
                ' literal.
                strSQL = "Update T_Daymemo set f_일메모 = '" + Replace(txtMemo.Text, "'", "''") + "'where f_년월일 = '" + imdate + "' and f_삭제여부 = '0'"
                db.ExecuteNonQuery(strSQL)

            Else
                oleReader.Close()
                ' The creation stamp is written only on insert; updates keep the original stamp.
                strSQL = "insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부)" + "values ('" + imdate + "','" + Replace(txtMemo.Text, "'", "''") + "','" + iSysJob + "','" + "0" + "')"
                db.ExecuteNonQuery(strSQL)
            End If
            ' Save_DateHourUpdate runs after each successful write in this form, both saves and
            ' deletes.
            Save_DateHourUpdate()
            MemoChange_Plag = False
        Catch ex As Exception
            ' The flag is cleared on failure too, so the same edit is not prompted for again.
            MemoChange_Plag = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Saves txtMemoFind over the record whose id is in grdMemoFind's first selected row, in the
    ''' table for the current mode, then rewrites that row's preview so the list shows the edit
    ''' without a new search.
    ''' </summary>
    Private Sub FindSave()
        Try
            If grdMemoFind.Rows.Count = 0 Then
                MsgBox("저장할 검색된 내용이 없습니다.", MsgBoxStyle.OkOnly)
                txtFind.Focus()
                Exit Sub
            End If

            SpaceDel(txtMemoFind)   '스페이스바 연속2번 이상 입력불가

            If Len(Trim(txtMemoFind.Text)) = 0 Then
                MsgBox("내용을 입력하지 않았습니다.", MsgBoxStyle.OkOnly)
                txtMemoFind.Focus()
                Exit Sub
            End If

            Dim imid As String
            imid = Trim(Me.grdMemoFind(0, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            If Db_Open_Plag = False Then DbOpen()
            Dim strSQL As String
            If strGubun = "일메모" Then
                ' The id is compared as text: the column passes through str() in SQL and the grid
                ' value through VB's Str, which puts a leading space before a non-negative number.
                strSQL = "Update T_Daymemo set f_일메모 = '" + Replace(Me.txtMemoFind.Text, "'", "''") + "'where str(f_id) = '" + Str(imid) + "'"
                db.ExecuteNonQuery(strSQL)
            Else
                strSQL = "Update T_Monthmemo set f_월메모 = '" + Replace(Me.txtMemoFind.Text, "'", "''") + "'where str(f_id) = '" + Str(imid) + "'"
                db.ExecuteNonQuery(strSQL)

            End If
            Save_DateHourUpdate()
            Dim i As Long

            For i = 0 To Me.grdMemoFind.RowCount - 1
                If imid = Trim(CStr(Me.grdMemoFind.Rows(i).Cells(0).Value)) Then
                    ' The preview uses the same rule as btnFind_Click: line breaks become spaces
                    ' and at most 20 characters are kept.
                    Dim imStr As String = Replace(Me.txtMemoFind.Text, vbCr, " ")
                    imStr = Mid(Replace(imStr, vbLf, " "), 1, 20)
                    Me.grdMemoFind.Rows.Item(i).Cells(2).Value = imStr
                End If
            Next i

        Catch ex As Exception
            MemoChange_Plag = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Month counterpart of DaySave: saves txtMemo under the six-digit key in Lbl이전일, updating the
    ''' active record or inserting one, with the same blank check, quoting and stamp.
    ''' </summary>
    Private Sub MonthSave()
        Try
            SpaceDel(txtMemo)   '스페이스바 연속2번 이상 입력불가
            If Len(Trim(txtMemo.Text)) = 0 Then
                MsgBox("내용을 입력하지 않았습니다.", MsgBoxStyle.OkOnly)
                txtMemo.Focus()
                Exit Sub
            End If
            Dim idate(5) As String, iSysJob As String
            Dim oleReader As OleDb.OleDbDataReader
            Dim strSQL As String, imdate As String
            idate(0) = Format(Now.Date.Year, "0000")
            idate(1) = Format(Now.Date.Month, "00")
            idate(2) = Format(Now.Date.Day, "00")

            idate(3) = Format(Now.TimeOfDay.Hours, "00")
            idate(4) = Format(Now.TimeOfDay.Minutes, "00")
            idate(5) = Format(Now.TimeOfDay.Seconds, "00")
            iSysJob = String.Concat(idate)

            ' Holds yyyyMM of the month being edited, set after the save prompt in
            ' dtpMonthMemo_ValueChanged, so a prompted save goes to the previous month.
            imdate = Me.Lbl이전일.Text

            If Db_Open_Plag = False Then DbOpen()
            oleReader = db.ExecuteReader("Select f_id from T_Monthmemo where f_년월 = '" + imdate + "' and f_삭제여부 = '0'")
            If oleReader.Read Then
                oleReader.Close()
                strSQL = "Update T_Monthmemo set f_월메모 = '" + Replace(txtMemo.Text, "'", "''") + "'where f_년월 = '" + imdate + "' and f_삭제여부 = '0'"
                db.ExecuteNonQuery(strSQL)

            Else
                oleReader.Close()
                strSQL = "insert into T_Monthmemo (f_년월,f_월메모,f_입력일시,f_삭제여부)" + "values ('" + imdate + "','" + Replace(txtMemo.Text, "'", "''") + "','" + iSysJob + "','" + "0" + "')"
                db.ExecuteNonQuery(strSQL)

            End If
            Save_DateHourUpdate()
            MemoChange_Plag = False
        Catch ex As Exception
            MemoChange_Plag = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub btn닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub dtpMonthMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpMonthMemo.KeyDown
        ' Tab from either picker moves focus straight to the memo box.
        If e.KeyCode = Windows.Forms.Keys.Tab Then
            txtMemo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The month picker changed: the year becomes the target row for GrdGroup1, unsaved text may be
    ''' saved under the previous month, the labels move to the new month, and the chain reruns
    ''' unless a grid handler made the change.
    ''' </summary>
    Private Sub dtpMonthMemo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMonthMemo.ValueChanged
        txt그룹1위치.Text = Format(Me.dtpMonthMemo.Value.Year, "0000")

        If MemoChange_Plag Then
            Dim imsg As String
            ' Only Yes or No is offered here because the picker has already moved; No leaves the
            ' flag set until the next memo load clears it.
            imsg = MsgBox(Mid(Lbl이전일.Text, 1, 4) + "년 " + Mid(Lbl이전일.Text, 5, 2) + "월 메모 내용이 변경되었습니다." + vbCrLf + "변경된 내용을 저장하시겠습니까?.", MsgBoxStyle.YesNo)
            If imsg = MsgBoxResult.Yes Then
                Btn저장()
            End If
        End If
        lbl선택일.Text = Me.dtpMonthMemo.Value.Year & "년 " & Me.dtpMonthMemo.Value.Month & "월  월메모"
        ' Updated after the save prompt so the prompt and save still use the month that was being
        ' edited.
        Lbl이전일.Text = Format(Me.dtpMonthMemo.Value.Year, "0000") + Format(Me.dtpMonthMemo.Value.Month, "00")
        If bln그룹변경중 = False Then
            GrdGroup1조회()
        End If
    End Sub
    Private Sub DtpDayMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDayMemo.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Tab Then
            txtMemo.Focus()
        End If
    End Sub
    Private Sub DtpDayMemo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpDayMemo.ValueChanged
        ' In day mode GrdGroup1's target row is the picker's yyyyMM.
        txt그룹1위치.Text = Format(Me.DtpDayMemo.Value.Year, "0000") + Format(Me.DtpDayMemo.Value.Month, "00")
        If MemoChange_Plag Then
            Dim imsg As String = ""
            imsg = MsgBox(Mid(Lbl이전일.Text, 1, 4) + "년 " + Mid(Lbl이전일.Text, 5, 2) + "월 " + Mid(Lbl이전일.Text, 7, 2) + "일 메모 내용이 변경되었습니다." + vbCrLf + "변경된 내용을 저장하시겠습니까?.", MsgBoxStyle.YesNo)
            If imsg = MsgBoxResult.Yes Then
                Btn저장()
            End If
        End If
        lbl선택일.Text = Me.DtpDayMemo.Value.Year & "년 " & Me.DtpDayMemo.Value.Month & "월" & " " & Me.DtpDayMemo.Value.Day & "일 " & " 일메모"
        ' Updated after the save prompt, as in the month handler, so the prompted save targets the
        ' previous day.
        Lbl이전일.Text = Format(Me.DtpDayMemo.Value.Year, "0000") + Format(Me.DtpDayMemo.Value.Month, "00") + Format(Me.DtpDayMemo.Value.Day, "00")
        If bln그룹변경중 = False Then
            GrdGroup1조회()
        End If
    End Sub
    Private Sub GrdGroup1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdGroup1.KeyDown
        ' Tab moves focus along GrdGroup1, GrdGroup2 and then the memo box.
        If e.KeyCode = Windows.Forms.Keys.Tab Then
            Me.GrdGroup2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' When the user selects a period after filling has finished, the picker moves to it: in day
    ''' mode to day 1 of that month, in month mode to that year with month kept and day clamped.
    ''' Example: day 29 of month 2 moved to a year whose month 2 has 28 days becomes day 28, since
    ''' DaysInMonth caps it.
    ''' </summary>
    Private Sub GrdGroup1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdGroup1.SelectionChanged
        If Grd그룹1조회끝남 Then
            ' Keeps the picker's ValueChanged from rebuilding GrdGroup1 under the click, while
            ' still letting it prompt to save and update the labels.
            bln그룹변경중 = True
            If strGubun = "일메모" Then
                Me.DtpDayMemo.Value = New DateTime(Val(Mid(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 1, 4)), Val(Mid(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 5, 2)), 1)
            Else
                Me.dtpMonthMemo.Value = New DateTime(Val(Mid(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 1, 4)), Me.dtpMonthMemo.Value.Month, Math.Min(Me.dtpMonthMemo.Value.Day, DateTime.DaysInMonth(Val(Mid(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 1, 4)), Me.dtpMonthMemo.Value.Month)))
            End If
            bln그룹변경중 = False
        End If
        ' Called even while filling is in progress; GrdGroup2조회 then exits on its own flag checks.
        GrdGroup2조회()

    End Sub
    Private Sub GrdGroup2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdGroup2.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Tab Then
            Me.txtMemo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' When the user selects an entry after filling has finished, the picker moves to that row's
    ''' day or month, and Memo조회 loads its text.
    ''' </summary>
    Private Sub GrdGroup2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdGroup2.SelectionChanged


        If Grd그룹2조회끝남 Then
            bln그룹변경중 = True


            If strGubun = "일메모" Then
                Me.DtpDayMemo.Value = New DateTime(Me.DtpDayMemo.Value.Year, Val(Mid(GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 5, 2)), Val(Mid(GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 7, 2)))
            Else
                ' Setting day 1 first keeps the next constructor valid: moving from day 31
                ' straight to a 30-day month would throw because the day would not exist.
                Me.dtpMonthMemo.Value = New DateTime(Me.dtpMonthMemo.Value.Year, Me.dtpMonthMemo.Value.Month, 1)
                Me.dtpMonthMemo.Value = New DateTime(Me.dtpMonthMemo.Value.Year, Val(Mid(GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 5, 2)), Me.dtpMonthMemo.Value.Day)
            End If

            bln그룹변경중 = False
        End If
        ' Memo조회 exits while GrdGroup2 is still being filled, so only finished selections load
        ' text.
        Memo조회()

    End Sub

    ''' <summary>
    ''' Position is stored only in the normal window state and only after Load has finished.
    ''' </summary>
    Private Sub frmDayMemo_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        Dim iFormState As FormWindowState = Me.WindowState

        If Memo_Sp_Load Then
            If iFormState <> FormWindowState.Minimized Then
                If iFormState <> FormWindowState.Maximized Then
                    If iFormState = FormWindowState.Normal Then
                        WriteIni(IniFileName, "fsched", "DaymemoPoX", Location.X)
                        WriteIni(IniFileName, "fsched", "DaymemoPoY", Location.Y)
                    End If
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Both panels track the form size minus fixed margins, and the label and toolbar are placed at
    ''' the active memo box's left edge: container width minus box width. Example: Spcon1 width 700
    ''' with txtMemo width 500 puts both at 200.
    ''' </summary>
    Private Sub frmDayMemo_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Me.Panel2.Width = Me.Width - 17
        Me.Panel2.Height = Me.Height - 102
        Me.Panel3.Width = Me.Width - 17
        Me.Panel3.Height = Me.Height - 102
        If Not btnFind.Visible Then
            Lbl메모내용.Left = Me.Spcon1.Width - Me.txtMemo.Width
            Me.ToolStrip1.Left = Me.Spcon1.Width - Me.txtMemo.Width
        Else
            Lbl메모내용.Left = Me.spcon3.Width - Me.txtMemoFind.Width
            Me.ToolStrip1.Left = Me.spcon3.Width - Me.txtMemoFind.Width
        End If
    End Sub

    ''' <summary>
    ''' Moving either splitter realigns the label and toolbar with txtMemo and stores both Spcon1
    ''' and Spcon2 distances.
    ''' </summary>
    Private Sub Spcon2_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Spcon2.SplitterMoved
        If Memo_Sp_Load Then
            Lbl메모내용.Left = Me.Spcon1.Width - Me.txtMemo.Width
            Me.ToolStrip1.Left = Me.Spcon1.Width - Me.txtMemo.Width
            WriteIni(IniFileName, "fsched", "DaymemoSp1W", Me.Spcon1.SplitterDistance)
            WriteIni(IniFileName, "fsched", "DaymemoSp2W", Me.Spcon2.SplitterDistance)
        End If
    End Sub

    Private Sub Spcon1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Spcon1.SplitterMoved
        If Memo_Sp_Load Then
            Lbl메모내용.Left = Me.Spcon1.Width - Me.txtMemo.Width
            Me.ToolStrip1.Left = Me.Spcon1.Width - Me.txtMemo.Width
            WriteIni(IniFileName, "fsched", "DaymemoSp1W", Me.Spcon1.SplitterDistance)
            WriteIni(IniFileName, "fsched", "DaymemoSp2W", Me.Spcon2.SplitterDistance)
        End If

    End Sub

    Private Sub frmDayMemo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Spcon1.BackColor = Color.FromArgb(-5856009)
        Me.Spcon2.BackColor = Color.FromArgb(-5856009)
        Me.spcon3.BackColor = Color.FromArgb(-5856009)
    End Sub

    ''' <summary>
    ''' Width and height are stored only in the normal state, so a maximized or minimized size never
    ''' replaces the normal size read by Load.
    ''' </summary>
    Private Sub frmDayMemo_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        Dim iFormState As FormWindowState = Me.WindowState
        If Memo_Sp_Load Then
            If iFormState <> FormWindowState.Minimized Then
                If iFormState <> FormWindowState.Maximized Then
                    WriteIni(IniFileName, "fsched", "DaymemoWidth", Me.Width)
                    WriteIni(IniFileName, "fsched", "DaymemoHeight", Me.Height)
                End If
            End If
        End If

    End Sub

    Private Sub tbtn시간_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn시간.Click
        Btn시간넣기()
    End Sub

    Private Sub tbtn저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn저장.Click
        Btn저장()
    End Sub

    Private Sub Mnu저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu저장.Click
        Btn저장()
    End Sub


    Private Sub Mnu시간넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu시간넣기.Click
        Btn시간넣기()
    End Sub
    ''' <summary>
    ''' Routes a save by mode: search mode saves the selected result through FindSave without
    ''' touching the group grids; otherwise the day or month save runs and GrdGroup1조회 rebuilds the
    ''' chain so counts and previews show the result.
    ''' </summary>
    Private Sub Btn저장()
        Try

            If Me.btnFind.Visible Then
                FindSave()
            Else
                If strGubun = "일메모" Then
                    DaySave()
                Else
                    MonthSave()
                End If

                ' Runs even when the save was refused for blank text, which reloads the stored
                ' text and clears the change flag.
                GrdGroup1조회()

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
    Private Sub Btn시간넣기()
        If Not btnFind.Visible Then
            ' Inserts the current date and time in general date format at the caret, replacing any
            ' selection, in whichever memo box is active.
            txtMemo.SelectedText = Format(Now, "general date")
            txtMemo.Focus()
        Else
            Me.txtMemoFind.SelectedText = Format(Now, "general date")
            Me.txtMemoFind.Focus()
        End If

    End Sub
    Private Sub Btn기호넣기()
        Try
            If btnFind.Visible = False Then
                ' frmGiho is opened modally with a mode string telling it which memo box is
                ' active.
                frmGiho.ShowDialog(Me, "일별메모")
            Else
                frmGiho.ShowDialog(Me, "일별메모검색모드")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub txtMemo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo.GotFocus
        ' KeyPreview is switched off while the memo box has focus and back on when it leaves, so
        ' the form's KeyDown shortcuts do not fire while typing.
        Me.KeyPreview = False
    End Sub

    Private Sub txtMemo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles txtMemo.LinkClicked
        ' A clicked link is opened by starting IExplore.exe with the link text; the process is
        ' kept in p.
        p = Process.Start("IExplore.exe", e.LinkText)

    End Sub

    Private Sub txtMemo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo.LostFocus
        Me.KeyPreview = True
    End Sub

    Private Sub txtMemo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo.TextChanged
        ' Any change sets the flag, including assigning Text in code, which is why Memo조회 clears
        ' it after loading.
        MemoChange_Plag = True
    End Sub

    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        Try


            ' Reading the clipboard text and writing it back leaves only plain text there, so
            ' Paste inserts unformatted text; errors such as an empty clipboard are ignored.
            System.Windows.Forms.Clipboard.SetText(My.Computer.Clipboard.GetText())

            If Me.btnFind.Visible Then
                txtMemoFind.Paste()
            Else
                txtMemo.Paste()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 복사ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사ToolStripMenuItem.Click
        Try

            If Me.btnFind.Visible Then
                ' Only the selected text is copied, as plain text; with nothing selected SetText
                ' throws, the error is ignored and the clipboard is left unchanged.
                My.Computer.Clipboard.SetText(txtMemoFind.SelectedText, TextDataFormat.Text)
            Else
                My.Computer.Clipboard.SetText(txtMemo.SelectedText, TextDataFormat.Text)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Mnu일메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu메모인쇄.Click
        MnuPrint_Click(Nothing, Nothing)
    End Sub

    Private Sub 잘라내기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 잘라내기ToolStripMenuItem.Click
        Try

            ' Cut works on whichever memo box matches the current mode.
            If Me.btnFind.Visible Then
                txtMemoFind.Cut()
            Else
                txtMemo.Cut()
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' In search mode the selected result is deleted through FindDelete; otherwise, after a Yes/No
    ''' confirmation, the active memo for Lbl이전일 is marked deleted and the chain is rebuilt, which
    ''' ends in Memo조회 loading an empty box.
    ''' </summary>
    Private Sub tbtn삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn삭제.Click
        Try
            Dim imyn As String
            If Me.btnFind.Visible Then
                FindDelete()
            Else

                If strGubun = "일메모" Then
                    Dim imdate = Me.Lbl이전일.Text
                    imyn = MsgBox(Mid(imdate, 1, 4) + "년 " + Mid(imdate, 5, 2) + "월 " + Mid(imdate, 7, 2) + "일자 일메모를 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                    If imyn = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    If Db_Open_Plag = False Then DbOpen()
                    Dim strSQL As String
                    ' The deletion mark is a 14-character yyyyMMddHHmmss stamp, so the row no
                    ' longer matches the '0' filter of the listing queries.
                    Dim ikeyid As String = Format(Now.Date(), "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                    strSQL = "Update T_Daymemo set f_삭제여부 = '" + ikeyid + "'where f_년월일 = '" + imdate + "'" + " and f_삭제여부 = '0'"
                    db.ExecuteNonQuery(strSQL)
                    ' Cleared so the deleted text, still shown until the reload, is not offered
                    ' for saving.
                    MemoChange_Plag = False

                Else
                    Dim imdate = Me.Lbl이전일.Text
                    imyn = MsgBox(Mid(imdate, 1, 4) + "년 " + Mid(imdate, 5, 2) + "월 월메모를 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                    If imyn = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    If Db_Open_Plag = False Then DbOpen()
                    Dim strSQL As String
                    Dim ikeyid As String = Format(Now.Date(), "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                    strSQL = "Update T_Monthmemo set f_삭제여부 = '" + ikeyid + "'where f_년월 = '" + imdate + "'" + " and f_삭제여부 = '0'"
                    db.ExecuteNonQuery(strSQL)
                    MemoChange_Plag = False
                End If
                Save_DateHourUpdate()
                GrdGroup1조회()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the record selected in grdMemoFind as deleted after confirmation, then reruns the
    ''' search with the current txtFind text so it drops out of the list.
    ''' </summary>
    Private Sub FindDelete()
        If grdMemoFind.Rows.Count = 0 Then
            MsgBox("삭제할 검색된 내용이 없습니다.", MsgBoxStyle.OkOnly)
            txtFind.Focus()
            Exit Sub
        End If

        Dim imid As String = Trim(Me.grdMemoFind(0, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
        Dim imyn As String
        ' Column 1 holds the dotted date "yyyy.MM.dd" or "yyyy.MM", so month and day start at
        ' positions 6 and 9, after the dots.
        Dim imdate = Trim(Me.grdMemoFind(1, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)

        If strGubun = "일메모" Then

            imyn = MsgBox("선택하신 " + Mid(imdate, 1, 4) + "년 " + Mid(imdate, 6, 2) + "월 " + Mid(imdate, 9, 2) + "일자 일메모를 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
            If imyn = MsgBoxResult.Yes Then
                If Db_Open_Plag = False Then DbOpen()
                Dim strSQL As String
                Dim ikeyid As String = Format(Now.Date(), "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                strSQL = "Update T_Daymemo set f_삭제여부 = '" + ikeyid + "'where str(f_id) = '" + Str(imid) + "'"
                db.ExecuteNonQuery(strSQL)
                Save_DateHourUpdate()
                btnFind_Click(Nothing, Nothing)
            End If

        Else

            imyn = MsgBox("선택하신 " + Mid(imdate, 1, 4) + "년 " + Mid(imdate, 6, 2) + "월의 월메모를 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
            If imyn = MsgBoxResult.Yes Then
                If Db_Open_Plag = False Then DbOpen()
                Dim strSQL As String
                Dim ikeyid As String = Format(Now.Date(), "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                strSQL = "Update T_Monthmemo set f_삭제여부 = '" + ikeyid + "'where str(f_id) = '" + Str(imid) + "'"
                db.ExecuteNonQuery(strSQL)
                Save_DateHourUpdate()
                btnFind_Click(Nothing, Nothing)
            End If
        End If

    End Sub

    Private Sub tbtn기호넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn기호넣기.Click
        Btn기호넣기()
    End Sub

    Private Sub Mnu기호넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu기호넣기.Click
        Btn기호넣기()
    End Sub

    ''' <summary>
    ''' Opens frmPrint modally: in search mode for the date parsed from the selected result's dotted
    ''' date, with day 1 in month mode, and otherwise for the picker's date.
    ''' </summary>
    Private Sub MnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPrint.Click

        If Me.btnFind.Visible = True Then
            If Me.grdMemoFind.Rows.Count = 0 Then
                MsgBox("인쇄할 검색된 내용이 없습니다.", MsgBoxStyle.OkOnly)
                txtFind.Focus()
                Exit Sub
            End If
            Dim imdate As String = Trim(Me.grdMemoFind(1, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            Dim irealdate As Date
            If strGubun = "일메모" Then
                irealdate = DateValue(Mid(imdate, 1, 4) + "-" + Mid(imdate, 6, 2) + "-" + Mid(imdate, 9, 2))
                frmPrint.ShowDialog(Me, "일메모", irealdate)
            Else

                irealdate = DateValue(Mid(imdate, 1, 4) + "-" + Mid(imdate, 6, 2) + "-" + "1")
                frmPrint.ShowDialog(Me, "월메모", irealdate)

            End If

        Else
            If strGubun = "일메모" Then
                frmPrint.ShowDialog(Me, "일메모", Me.DtpDayMemo.Value.Date)
            Else
                frmPrint.ShowDialog(Me, "월메모", Me.dtpMonthMemo.Value.Date)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enters search mode only when it is not already on: Panel3 is placed over Panel2, unsaved
    ''' text may be saved, the pickers and date label are hidden, the search controls are shown and
    ''' the panels are swapped; btnFind's visibility then marks search mode for the rest of the
    ''' form.
    ''' </summary>
    Private Sub tbtnFindMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnFindMode.Click
        If btnFind.Visible = False Then
            '- 검색모드 들어갈때
            Panel3.Left = Panel2.Left
            Panel3.Top = Panel2.Top
            Panel3.Width = Me.Width - 17
            Panel3.Height = Me.Height - 102
            Lbl메모내용.Left = Me.spcon3.Width - Me.txtMemoFind.Width
            Me.ToolStrip1.Left = Me.spcon3.Width - Me.txtMemoFind.Width


            ' Cancel returns after Panel3 has been resized but before anything is hidden, so the
            ' form stays in normal mode; No leaves the text unsaved.
            If MemoChange_Plag Then
                Dim imsg As String
                If strGubun = "일메모" Then
                    imsg = MsgBox(Mid(Lbl이전일.Text, 1, 4) + "년 " + Mid(Lbl이전일.Text, 5, 2) + "월 " + Mid(Lbl이전일.Text, 7, 2) + "일 메모 내용이 변경되었습니다." + vbCrLf + "변경된 내용을 저장하시겠습니까?.", MsgBoxStyle.YesNoCancel)
                Else
                    imsg = MsgBox(Mid(Lbl이전일.Text, 1, 4) + "년 " + Mid(Lbl이전일.Text, 5, 2) + "월 메모 내용이 변경되었습니다." + vbCrLf + "변경된 내용을 저장하시겠습니까?.", MsgBoxStyle.YesNoCancel)
                End If
                If imsg = MsgBoxResult.Yes Then
                    Btn저장()
                ElseIf imsg = MsgBoxResult.Cancel Then
                    Exit Sub

                End If

            End If
            GrdMemoFind셀초기화()

            Me.txtMemoFind.Text = ""
            DtpDayMemo.Visible = False
            dtpMonthMemo.Visible = False
            lbl선택일.Visible = False

            ' The cancel button and search box take the place of the hidden pickers at the left
            ' edge, with the Find button 5 pixels to the right of the search box.
            btnFindModeCancel.Left = 10
            btnFindModeCancel.Top = DtpDayMemo.Top
            btnFindModeCancel.Visible = True


            txtFind.Visible = True
            btnFind.Visible = True
            txtFind.Left = 10
            btnFind.Left = txtFind.Left + txtFind.Width + 5
            txtFind.Top = btnFind.Top

            Panel2.Visible = False
            Panel3.Visible = True
            txtFind.Focus()
        End If



    End Sub


    ''' <summary>
    ''' Resets grdMemoFind to three columns: a hidden record id, the dotted date and a short
    ''' preview, both visible columns filling the width; the adjusting flag is held up so
    ''' SelectionChanged raised by the reset loads nothing.
    ''' </summary>
    Private Sub GrdMemoFind셀초기화()
        iMGrdFind조정중 = True
        Me.grdMemoFind.Rows.Clear()
        Me.grdMemoFind.ColumnCount = 3

        With grdMemoFind.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(grdMemoFind.Font, FontStyle.Bold)
        End With
        With Me.grdMemoFind
            .Name = "GrdTitle"
            .Columns(0).Visible = False '1번째 열(인덱스 0)의 사용합니다.

            ' Initial widths split the grid 40 to 60 before Fill sizing takes over.
            .Columns(1).Width = .Width * 0.4
            .Columns(2).Width = .Width * 0.6


            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .Columns(0).Name = "id"
            .Columns(1).Name = "년월일이름"
            .Columns(2).Name = "메모제목"
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .BackgroundColor = Color.Honeydew
        End With
        iMGrdFind조정중 = False
    End Sub


    ''' <summary>
    ''' A new selection loads the full memo text unless the grid is being reset or is empty;
    ''' RowCount.ToString is converted back to a number for the comparison.
    ''' </summary>
    Private Sub grdMemoFind_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdMemoFind.SelectionChanged
        If iMGrdFind조정중 Then Exit Sub
        Me.txtMemoFind.Text = ""
        If grdMemoFind.RowCount.ToString > 0 Then
            MemoFind조회()
        End If
    End Sub
    ''' <summary>
    ''' Loads the full text of the record whose id is in grdMemoFind's first selected row into
    ''' txtMemoFind, or empties the box if no record has that id; this lookup does not filter on
    ''' f_삭제여부.
    ''' </summary>
    Private Sub MemoFind조회()
        Try

            Dim imid As String
            If strGubun = "일메모" Then
                If Db_Open_Plag = False Then DbOpen()
                imid = Trim(Me.grdMemoFind(0, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Dim dtreader_none As OleDb.OleDbDataReader = db.ExecuteReader2("Select * from T_DayMemo where str(f_id) = '" + Str(imid) + "'")
                If dtreader_none.Read Then
                    Me.txtMemoFind.Text = dtreader_none("f_일메모")
                Else
                    Me.txtMemoFind.Text = ""
                End If
                dtreader_none.Close()
            Else


                If Db_Open_Plag = False Then DbOpen()
                imid = Trim(Me.grdMemoFind(0, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Dim dtreader_none As OleDb.OleDbDataReader = db.ExecuteReader2("Select * from T_Monthmemo where str(f_id) = '" + Str(imid) + "'")
                If dtreader_none.Read Then
                    Me.txtMemoFind.Text = dtreader_none("f_월메모")
                Else
                    Me.txtMemoFind.Text = ""
                End If
                dtreader_none.Close()
            End If

            MemoFindChange_Plag = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Leaves search mode: Panel2 is resized and shown again, the label and toolbar realign with
    ''' txtMemo, the picker for the mode returns, and GrdGroup1조회 rebuilds the chain so edits made
    ''' while searching appear.
    ''' </summary>
    Private Sub btnFindModeCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnFindModeCancel.Click
        Me.Panel2.Width = Me.Width - 17
        Me.Panel2.Height = Me.Height - 102
        Lbl메모내용.Left = Me.Spcon1.Width - Me.txtMemo.Width
        Me.ToolStrip1.Left = Me.Spcon1.Width - Me.txtMemo.Width
        If strGubun = "일메모" Then
            DtpDayMemo.Visible = True
            dtpMonthMemo.Visible = False
        Else
            DtpDayMemo.Visible = False
            dtpMonthMemo.Visible = True
        End If
        lbl선택일.Visible = True


        btnFindModeCancel.Visible = False
        txtFind.Visible = False
        btnFind.Visible = False
        Panel2.Visible = True
        Panel3.Visible = False

        GrdGroup1조회()
        Me.txtMemo.Focus()

    End Sub

    ''' <summary>
    ''' Lists every active memo of the current mode whose text contains the trimmed search text,
    ''' ordered by key, then loads the selected one or reports that nothing matched; an empty search
    ''' text becomes '%%' and matches every active memo.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Try
            If Db_Open_Plag = False Then DbOpen()
            Dim irealdate As String
            Dim irealStr As String = ""
            GrdMemoFind셀초기화()

            If strGubun = "일메모" Then
                Dim oleReader As OleDb.OleDbDataReader
                ' The search text is wrapped in % wildcards and its single quotes are doubled so
                ' it stays inside the SQL literal.
                oleReader = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" + Replace(Trim(txtFind.Text), "'", "''") + "%' and f_삭제여부 = '0' order by f_년월일")
                While oleReader.Read
                    ' The key yyyyMMdd is shown as "yyyy.MM.dd"; FindDelete and MnuPrint_Click
                    ' parse it back using these dot positions.
                    irealdate = Mid(oleReader("f_년월일"), 1, 4) + "." + Mid(oleReader("f_년월일"), 5, 2) + "." + Mid(oleReader("f_년월일"), 7, 2)
                    irealStr = Replace(oleReader("f_일메모"), vbCr, " ")
                    irealStr = Mid(Replace(irealStr, vbLf, " "), 1, 20)
                    grdMemoFind.Rows.Add(oleReader("f_id"), irealdate, irealStr)

                End While
                oleReader.Close()
            Else
                Dim oleReader As OleDb.OleDbDataReader
                oleReader = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" + Replace(Trim(txtFind.Text), "'", "''") + "%' and f_삭제여부 = '0' order by f_년월")
                While oleReader.Read
                    ' Month keys are shown as "yyyy.MM".
                    irealdate = Mid(oleReader("f_년월"), 1, 4) + "." + Mid(oleReader("f_년월"), 5, 2)
                    irealStr = Replace(oleReader("f_월메모"), vbCr, " ")
                    irealStr = Mid(Replace(irealStr, vbLf, " "), 1, 20)
                    grdMemoFind.Rows.Add(oleReader("f_id"), irealdate, irealStr)

                End While
                oleReader.Close()
            End If
            Me.txtMemoFind.Text = ""
            If grdMemoFind.RowCount.ToString > 0 Then

                MemoFind조회()
            Else
                MsgBox("검색된 메모가 없습니다.", MsgBoxStyle.OkOnly)
            End If
            ' Selecting the search text lets the next query be typed over it.
            txtFind.SelectAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Moving the search splitter realigns the label and toolbar with txtMemoFind and stores its
    ''' distance.
    ''' </summary>
    Private Sub spcon3_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles spcon3.SplitterMoved
        If Memo_Sp_Load Then
            Lbl메모내용.Left = Me.spcon3.Width - Me.txtMemoFind.Width
            Me.ToolStrip1.Left = Me.spcon3.Width - Me.txtMemoFind.Width
            WriteIni(IniFileName, "fsched", "DaymemoSp3W", Me.spcon3.SplitterDistance)

        End If
    End Sub

    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.GotFocus
        ' The Tag records whether txtFind has focus; the form's Enter handling starts a search
        ' only while it reads "포커스인".
        txtFind.Tag = "포커스인"
        txtFind.SelectAll()
    End Sub

    Private Sub txtFind_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.LostFocus
        txtFind.Tag = "포커스아웃"
    End Sub
    ''' <summary>
    ''' frmMemoFind is hidden if already visible and then shown with this form as owner and a mode
    ''' string telling it which memo box is active.
    ''' </summary>
    Private Sub tbtnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnFind.Click
        If btnFind.Visible Then
            If frmMemoFind.Visible Then
                frmMemoFind.Visible = False
            End If

            frmMemoFind.Show(Me, "일메모검색모드")

        Else
            If frmMemoFind.Visible Then
                frmMemoFind.Visible = False
            End If

            frmMemoFind.Show(Me, "일메모")
        End If

    End Sub

    Private Sub Mnu검색모드_Click(sender As System.Object, e As System.EventArgs) Handles Mnu검색모드.Click
        tbtnFindMode_Click(Nothing, Nothing)
    End Sub

    Private Sub Mnu찾기_Click(sender As System.Object, e As System.EventArgs) Handles Mnu찾기.Click
        tbtnFind_Click(Nothing, Nothing)
    End Sub

    Private Sub 검색모드취소ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 검색모드취소ToolStripMenuItem.Click
        btnFindModeCancel_Click(Nothing, Nothing)

    End Sub

    Private Sub GrdGroup1_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdGroup1.CellContentClick

    End Sub

    Private Sub GrdGroup1_CausesValidationChanged(sender As Object, e As EventArgs) Handles GrdGroup1.CausesValidationChanged

    End Sub
End Class
