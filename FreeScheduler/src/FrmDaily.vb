' Builds a daily view inside the main MDI window. Spc1's first panel holds the month calendar
' above day and month memo boxes, and its second panel holds three grids, all inside nested
' SplitContainers created in code. Splitter positions and fonts come from INI keys under the
' fsched section, and colours and memo labels come from the T_Option and T_Option2 tables. Load
' reads the options, fills the memos and grids for the calendar's selected date, and starts
' BackgroundWorker2. Later activations repeat the option read only while Opt수정일별 is set, and
' reload data only while iM폼완전실행이후 is True, through Sub일별자료조회.
Partial Friend Class FrmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gates the word-wrap reload, worker start and data refresh in FrmDaily_Activated; while
    ''' False, activation only touches the option colours and fonts.
    ''' </summary>
    Private iM폼완전실행이후 As Boolean = False
    Private iM할일칼럼순서조정 As Boolean = False
    Private iM추진칼럼순서조정 As Boolean = False
    Private bln삭제중 As Boolean = False

    ''' <summary>
    ''' These splitters are created here rather than by the designer, so the constructor must name
    ''' them, nest them and dock them before SplitterDistanceLoad can position them.
    ''' </summary>
    Public WithEvents Spc2 As New SplitContainer
    Public WithEvents Spc3 As New SplitContainer
    Private WithEvents Spc4 As New SplitContainer
    Private WithEvents Spc5 As New SplitContainer

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.MdiParent = FrmMain
        ' Nesting: Spc1.Panel1 holds Spc4 (calendar panel over Spc5, which splits the day memo
        ' from the month memo), and Spc1.Panel2 holds Spc2 (Grd특기사항 over Spc3, which splits Grd할일
        ' from Grd추진사항).
        Me.SuspendLayout()
        ' A single-month calendar is measured here, and its width and height are used below as the
        ' minimum size of the fixed panels.
        MCalen.CalendarDimensions = New Size(1, 1)
        MCalen_W = MCalen.Width
        MCalen_H = MCalen.Height
        Spc1.Dock = DockStyle.Fill
        Spc4.Name = "Spc4"
        Spc4.Orientation = Orientation.Horizontal
        Spc1.Panel1.Controls.Add(Spc4)
        Spc4.Dock = DockStyle.Fill
        Spc4.Panel1.Controls.Add(PnlCalen)
        Spc2.Name = "Spc2"
        Spc2.Orientation = Orientation.Horizontal
        Spc1.Panel2.Controls.Add(Spc2)
        Spc2.Dock = DockStyle.Fill
        Spc2.Panel1.Controls.Add(Grd특기사항)
        Grd특기사항.Dock = DockStyle.Fill
        Spc3.Name = "Spc3"
        Spc3.Orientation = Orientation.Horizontal
        Spc2.Panel2.Controls.Add(Spc3)
        Spc3.Dock = DockStyle.Fill
        Spc3.Panel1.Controls.Add(Grd할일)
        Grd할일.Dock = DockStyle.Fill
        Spc3.Panel2.Controls.Add(Grd추진사항)
        Grd추진사항.Dock = DockStyle.Fill
        Spc5.Name = "Spc5"
        Spc5.Orientation = Orientation.Horizontal
        Spc4.Panel2.Controls.Add(Spc5)
        Spc5.Dock = DockStyle.Fill
        Spc5.Panel1.Controls.Add(pnlDayMemo)
        Spc5.Panel1.Controls.Add(txt일별메모)

        ' WinForms docks controls in reverse z-order, so bringing the Fill text box to the front
        ' lets the Top header panel claim its strip first and the memo fills the space beneath it.
        pnlDayMemo.Dock = DockStyle.Top
        txt일별메모.BringToFront()
        txt일별메모.Dock = DockStyle.Fill
        pnlDayMemo.Visible = True
        Spc5.Panel2.Controls.Add(pnlMonthMemo)
        Spc5.Panel2.Controls.Add(txt월별메모)

        pnlMonthMemo.Dock = DockStyle.Top
        txt월별메모.BringToFront()
        txt월별메모.Dock = DockStyle.Fill
        pnlMonthMemo.Visible = True

        pnlDayMemo.BackColor = Color.FromArgb(187, 222, 251)
        pnlMonthMemo.BackColor = Color.FromArgb(187, 222, 251)

        ' With Panel1 fixed, resizing the form changes only the grid and memo areas and leaves the
        ' calendar column and calendar row unchanged.
        Spc1.FixedPanel = FixedPanel.Panel1
        Spc4.FixedPanel = FixedPanel.Panel1

        Spc1.SplitterWidth = 4
        Spc2.SplitterWidth = 4
        Spc3.SplitterWidth = 4
        Spc4.SplitterWidth = 4
        Spc5.SplitterWidth = 4

        Spc1.SplitterIncrement = 5
        Spc2.SplitterIncrement = 5
        Spc3.SplitterIncrement = 5
        Spc4.SplitterIncrement = 5
        Spc5.SplitterIncrement = 5

        Spc1.BorderStyle = BorderStyle.None
        Spc2.BorderStyle = BorderStyle.None
        Spc3.BorderStyle = BorderStyle.None
        Spc4.BorderStyle = BorderStyle.None
        Spc5.BorderStyle = BorderStyle.None

        ' Keeps the fixed panels at least as large as the calendar plus a margin; a saved splitter
        ' distance that breaks these limits throws, and SplitterDistanceLoad then falls back to
        ' its defaults.
        Spc1.Panel1MinSize = MCalen_W + 30
        Spc4.Panel1MinSize = MCalen_H + 20

        Spc2.Panel1MinSize = 1
        Spc2.Panel2MinSize = 1

        Spc3.Panel1MinSize = 1
        Spc3.Panel2MinSize = 1

        Spc5.Panel1MinSize = 10

        ' Must run after the minimum sizes are set, because SplitterDistance is checked against
        ' them.
        SplitterDistanceLoad()

        im_Sp_Load = True
        ' The child's height is the main window's height minus the menu strip and, when visible,
        ' the tool strip and Lbl경구, so the form fits under the main window's top bars.
        Dim intTlbTop As Int16 = FrmMain.MenuStrip.Height
        If FrmMain.ToolStrip.Visible = True Then
            intTlbTop = intTlbTop + FrmMain.ToolStrip.Height
        End If
        If FrmMain.Lbl경구.Visible = True Then
            intTlbTop = intTlbTop + FrmMain.Lbl경구.Height
        End If

        Me.Height = FrmMain.Height - intTlbTop
        Me.Width = FrmMain.Width
        Panel1.Height = Me.Height
        Panel1.Width = Me.Width

    End Sub
    ''' <summary>
    ''' Spc1 and Spc4 are restored as pixel distances, while Spc2, Spc3 and Spc5 are stored as
    ''' percentages of the container's current size. Each group falls back to fixed values if
    ''' reading or assigning throws.
    ''' </summary>
    Public Sub SplitterDistanceLoad()
        '============================================================================
        '창을 열때 splitter 의 크기를 읽어 온다.
        '============================================================================
        Try
            Spc1.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc1Height", "200"))
            Spc4.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc4Height", "320"))

        Catch ex As Exception
            Spc1.SplitterDistance = 200
            Spc4.SplitterDistance = 320
        End Try

        ' strSpcVertical "1" selects horizontal splitters (grids one above another) and uses the
        ' …Height keys; any other value selects vertical splitters and the …Width keys, so each
        ' layout keeps its own saved ratio.
        If Trim(ReadIni(IniFileName, "fsched", "strSpcVertical", "1")) = "1" Then
            Try
                Spc2.Orientation = Orientation.Horizontal
                Spc3.Orientation = Orientation.Horizontal
                ' Example: a stored "50" with Spc2.Height of 400 gives 50 * 400 / 100 = 200
                ' pixels.
                Spc2.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc2Height", "50")) * Spc2.Height / 100
                Spc3.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc3Height", "50")) * Spc3.Height / 100
            Catch ex As Exception
                Spc2.SplitterDistance = 50 * Spc2.Height / 100
                Spc3.SplitterDistance = 50 * Spc3.Height / 100
                Spc2.Orientation = Orientation.Horizontal
                Spc3.Orientation = Orientation.Horizontal
                ' Writing 50 back means the next open reads a usable value instead of hitting the
                ' same exception.
                WriteIni(IniFileName, "fsched", "strSpc2Height", "50")
                WriteIni(IniFileName, "fsched", "strSpc3Height", "50")
            End Try
        Else
            Try
                Spc2.Orientation = Orientation.Vertical
                Spc3.Orientation = Orientation.Vertical

                Spc2.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc2Width", "50")) * Spc2.Width / 100
                Spc3.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc3Width", "50")) * Spc3.Width / 100
            Catch ex As Exception
                Spc2.SplitterDistance = 50 * Spc2.Width / 100
                Spc3.SplitterDistance = 50 * Spc3.Width / 100

                Spc2.Orientation = Orientation.Vertical
                Spc3.Orientation = Orientation.Vertical
                WriteIni(IniFileName, "fsched", "strSpc2Width", "50")
                WriteIni(IniFileName, "fsched", "strSpc3Width", "50")
            End Try
        End If
        Try
            ' With the default "46.12" and a Spc5 height of 500, the result is 230.6, which VB
            ' rounds to 231 when assigning the Integer property.
            Spc5.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc5Height", "46.12")) * Spc5.Height / 100

        Catch ex As Exception
            Spc4.SplitterDistance = Spc1.Height / 2
            Spc5.SplitterDistance = Spc5.Height / 2
        End Try

    End Sub
    ''' <summary>
    ''' Marks this child as the active one through intActiveChild_Flag. Load sets bnlDayFirstRun, so
    ''' the activation that follows Load skips DoEvents, and later activations first let pending
    ''' messages run.
    ''' </summary>
    Private Sub FrmDaily_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        intActiveChild_Flag = 1
        If bnlDayFirstRun Then
            bnlDayFirstRun = False
        Else
            Application.DoEvents()

        End If

        FrmMain.TsTxtFilter.Enabled = True
        ' Opt수정일별 acts as a one-shot request: the option colours, week numbers, font and tooltip
        ' delays are re-read once and the flag is cleared, so plain re-activations skip the
        ' queries.
        If Opt수정일별 Then
            If Db_Open_Plag = False Then DbOpen()
            Dim db_adocmd As OleDb.OleDbDataReader

            db_adocmd = db.ExecuteReader("Select f_일간달력주번표시,f_마지막일정배경색 from T_Option")
            If db_adocmd.Read() Then
                str마지막일정배경색 = db_adocmd("f_마지막일정배경색")
                If Trim(db_adocmd("f_일간달력주번표시")) = "1" Then
                    MCalen.ShowWeekNumbers = True
                Else
                    MCalen.ShowWeekNumbers = False
                End If
            End If
            db_adocmd.Close()
            db_adocmd = db.ExecuteReader("Select f_특기배경색,f_일정배경색,f_추진배경색,f_일메모배경색,f_월메모배경색 from T_Option2")

            If db_adocmd.Read() Then
                Grd특기사항.BackgroundColor = Color.FromArgb(db_adocmd("f_특기배경색"))
                Grd특기사항.DefaultCellStyle.BackColor = Color.FromArgb(db_adocmd("f_특기배경색"))

                Grd할일.BackgroundColor = Color.FromArgb(db_adocmd("f_일정배경색"))
                Grd할일.DefaultCellStyle.BackColor = Color.FromArgb(db_adocmd("f_일정배경색"))

                Grd추진사항.BackgroundColor = Color.FromArgb(db_adocmd("f_추진배경색"))
                Grd추진사항.DefaultCellStyle.BackColor = Color.FromArgb(db_adocmd("f_추진배경색"))

                txt일별메모.BackColor = Color.FromArgb(db_adocmd("f_일메모배경색"))
                txt월별메모.BackColor = Color.FromArgb(db_adocmd("f_월메모배경색"))
            End If

            db_adocmd.Close()

            DayFontSize()
            ' The INI value is in seconds; for example "20" becomes a 20000 ms AutoPopDelay.
            ToolTip1.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
            ToolTipCell.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
            Opt수정일별 = False
        End If

        If iM폼완전실행이후 Then
            ' Any stored value other than the exact text "False" turns word wrap on.
            If ReadIni(IniFileName, "fsched", "blnDayWordWrap", "False") = "False" Then
                mnuDayWordWrap.Checked = False
            Else
                mnuDayWordWrap.Checked = True
            End If
            txt일별메모.WordWrap = mnuDayWordWrap.Checked
            If ReadIni(IniFileName, "fsched", "blnMonthWordWrap", "False") = "False" Then
                mnuMonthWordWrap.Checked = False
            Else
                mnuMonthWordWrap.Checked = True
            End If
            txt월별메모.WordWrap = mnuMonthWordWrap.Checked
            ' RunWorkerAsync throws if the worker is still busy from an earlier start; the empty
            ' Catch lets the data refresh below continue anyway.
            Try
                BackgroundWorker2.RunWorkerAsync()
            Catch ex As Exception

            End Try

            Sub일별자료조회()

        End If

    End Sub

    ''' <summary>
    ''' The first Font built outside the Try is replaced inside it. If reading the style throws (for
    ''' example a non-numeric value), the message is shown and the memos and grids keep their
    ''' previous font.
    ''' </summary>
    Public Sub DayFontSize()
        Dim intDayWeekMonthFontSize As Int16
        Dim fntStyle As System.Drawing.FontStyle

        intDayWeekMonthFontSize = Val(ReadIni(IniFileName, "fsched", "DayWeekMonthFontSize", "9"))
        Dim f As Font = New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Control.DefaultFont.Name), intDayWeekMonthFontSize)

        Try
            ' The INI string is compared numerically: 0 Regular, 1 Bold, 2 Italic, 3 Bold and
            ' Italic, and any other number Regular.
            If ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 0 Then
                fntStyle = Drawing.FontStyle.Regular
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 1 Then
                fntStyle = Drawing.FontStyle.Bold
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 2 Then
                fntStyle = Drawing.FontStyle.Italic
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 3 Then
                fntStyle = Drawing.FontStyle.Bold Or Drawing.FontStyle.Italic
            Else
                fntStyle = Drawing.FontStyle.Regular
            End If

            f = New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Control.DefaultFont.Name), intDayWeekMonthFontSize, fntStyle)
            txt월별메모.Font = f
            txt일별메모.Font = f
            Grd특기사항.DefaultCellStyle.Font = f
            Grd할일.DefaultCellStyle.Font = f
            Grd추진사항.DefaultCellStyle.Font = f

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try

    End Sub

    ''' <summary>
    ''' Refresh entry point for a new selected date: the special-items grid, both memos, the two
    ''' other grids, then FrmMain's today-alarm grid.
    ''' </summary>
    Public Sub Sub일별자료조회()
        Grd특기사항조회()
        DayMemo조회()
        MonthMemo조회()
        Grd할일조회()
        Grd추진사항조회()
        FrmMain.Grd오늘알람조회()

    End Sub
    ''' <summary>
    ''' Unlike Sub일별자료조회, Load runs the two 초기화 methods before their grids are queried, skips
    ''' FrmMain's alarm query, and sizes the calendar before starting BackgroundWorker2.
    ''' </summary>
    Private Sub FrmDaily_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim db_adocmd As OleDb.OleDbDataReader

        ' Set before the first Activated event so that activation skips its DoEvents call.
        bnlDayFirstRun = True
        DayFontSize()

        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer Or ControlStyles.UserPaint, True)
        MCalen.SetDate(Now)
        ' Str이전날짜 starts as today's date, which is selected on the line above.
        Str이전날짜 = MCalen.SelectionStart.Date

        If Db_Open_Plag = False Then DbOpen()

        db_adocmd = db.ExecuteReader("Select f_일간달력주번표시,f_마지막일정배경색 from T_Option")
        If db_adocmd.Read() Then
            str마지막일정배경색 = db_adocmd("f_마지막일정배경색")
            If Trim(db_adocmd("f_일간달력주번표시")) = "1" Then
                MCalen.ShowWeekNumbers = True
            Else
                MCalen.ShowWeekNumbers = False
            End If
        End If
        db_adocmd.Close()

        db_adocmd = db.ExecuteReader("Select f_특기배경색,f_일정배경색,f_추진배경색,f_일메모배경색,f_월메모배경색 from T_Option2")

        If db_adocmd.Read() Then
            Grd특기사항.BackgroundColor = Color.FromArgb(db_adocmd("f_특기배경색"))
            Grd특기사항.DefaultCellStyle.BackColor = Color.FromArgb(db_adocmd("f_특기배경색"))

            Grd할일.BackgroundColor = Color.FromArgb(db_adocmd("f_일정배경색"))
            Grd할일.DefaultCellStyle.BackColor = Color.FromArgb(db_adocmd("f_일정배경색"))

            Grd추진사항.BackgroundColor = Color.FromArgb(db_adocmd("f_추진배경색"))
            Grd추진사항.DefaultCellStyle.BackColor = Color.FromArgb(db_adocmd("f_추진배경색"))

            txt일별메모.BackColor = Color.FromArgb(db_adocmd("f_일메모배경색"))
            txt월별메모.BackColor = Color.FromArgb(db_adocmd("f_월메모배경색"))
        End If

        db_adocmd.Close()

        Grd특기사항조회()
        DayMemo조회()
        MonthMemo조회()
        Grd할일초기화()
        Grd할일조회()
        Grd추진사항초기화()
        Grd추진사항조회()
        CalenSize()
        BackgroundWorker2.RunWorkerAsync()


    End Sub
    Public Sub DayMemo조회()
        Dim db_adocmd As OleDb.OleDbDataReader
        Dim varTmpTempMemo As Object
        Dim strYmd As String

        Try
            ' Builds a yyyyMMdd key, so Mid(strYmd, 5, 2) is the month and Mid(strYmd, 7, 2) the
            ' day; month 3 and day 7 give "03" and "07".
            strYmd = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")

            If Db_Open_Plag = False Then DbOpen()
            db_adocmd = db.ExecuteReader("Select f_일메모이름 from T_Option2")
            ' The label uses the memo name stored in T_Option2 when a row exists, and a fixed
            ' label otherwise; in both cases the selected month and day are appended.
            If db_adocmd.Read() Then
                lblDayMe.Text = Trim(db_adocmd("f_일메모이름")) & "(" & Mid(strYmd, 5, 2) & "월 " & Mid(strYmd, 7, 2) & "일)"
            Else
                lblDayMe.Text = "일메모 (" & Mid(strYmd, 5, 2) & "월 " & Mid(strYmd, 7, 2) & "일)"
            End If
            db_adocmd.Close()

            ' Only a row whose f_삭제여부 is '0' counts; with no such row the memo box is cleared, so
            ' text from a previously selected date never remains.
            db_adocmd = db.ExecuteReader2("Select f_일메모 from T_Daymemo where f_년월일 = '" & strYmd & "' and f_삭제여부 = '0'")
            If db_adocmd.Read() Then
                ' Stored line feeds become CR LF so the multiline TextBox shows each line break.
                varTmpTempMemo = Replace(db_adocmd("f_일메모"), Chr(10), vbCrLf)
                Me.txt일별메모.Text = varTmpTempMemo
            Else
                Me.txt일별메모.Text = ""
            End If
            db_adocmd.Close()

            ToolTip1.SetToolTip(Me.txt일별메모, SetWidth(Me.txt일별메모.Text, Me.txt일별메모.Font, 630, "일별화면"))
            ' Puts the caret at the start so the top of a long memo is shown after loading.
            Me.txt일별메모.SelectionStart = 0
            Me.txt일별메모.SelectionLength = 0
        Catch ex As Exception
            ' Closes a reader left open by the failing step before the message, so the next query
            ' on db is not blocked by an open reader.
            If db_adocmd IsNot Nothing AndAlso Not db_adocmd.IsClosed Then db_adocmd.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
    Public Sub MonthMemo조회()
        Dim db_adocmd As OleDb.OleDbDataReader
        Dim varTmpTempMemo As Object
        Dim strY As String

        Try
            ' The month memo key is yyyyMM, so every day of the same month shares one T_Monthmemo
            ' row.
            strY = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00")
            If Db_Open_Plag = False Then DbOpen()
            db_adocmd = db.ExecuteReader("Select f_월메모이름 from T_Option2")
            If db_adocmd.Read() Then
                lblMonthMe.Text = Trim(db_adocmd("f_월메모이름")) & "(" & Mid(strY, 1, 4) & "년" & Mid(strY, 5, 2) & "월)"
            Else
                lblMonthMe.Text = "월메모 (" & Mid(strY, 1, 4) & "년" & Mid(strY, 5, 2) & "월)"
            End If

            db_adocmd.Close()

            ' As with the day memo, only undeleted rows count, and no row clears the box.
            db_adocmd = db.ExecuteReader2("Select f_월메모 from T_Monthmemo where f_년월 = '" & strY & "' and f_삭제여부 = '0'")
            If db_adocmd.Read() Then
                varTmpTempMemo = Replace(db_adocmd("f_월메모"), Chr(10), vbCrLf)
                Me.txt월별메모.Text = varTmpTempMemo
            Else
                Me.txt월별메모.Text = ""
            End If
            db_adocmd.Close()

            ToolTip1.SetToolTip(Me.txt월별메모, SetWidth(Me.txt월별메모.Text, Me.txt일별메모.Font, 630, "일별화면"))
            Me.txt월별메모.SelectionStart = 0
            Me.txt월별메모.SelectionLength = 0

        Catch ex As Exception
            If db_adocmd IsNot Nothing AndAlso Not db_adocmd.IsClosed Then db_adocmd.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
End Class
