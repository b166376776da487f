Imports System.Data.OleDb

Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form

    Dim iM일요일배경색 As String = ""
    Dim iM평일배경색 As String = ""

    Private bln삭제중 As Boolean = False
    Private str다른달날짜선택 As Boolean = False
    ''' <summary>
    ''' Created with the form, so it already exists when the constructor body runs; OnAddTlp fills
    ''' it and puts it inside Pnlcalen.
    ''' </summary>
    Dim MytableLayoutPanel As New TableLayoutPanel

    Public blnLeftView As Boolean = True

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.Visible = False

        ' FrmMain is used through its default instance here and again when the window size is
        ' computed at the end of the constructor.
        Me.MdiParent = FrmMain

        ' The stored text must convert to a Boolean or a number, because CBool raises an error on
        ' anything else.
        If CBool(ReadIni(IniFileName, "fsched", "bnlMonthLeftView", "True")) = True Then
            blnLeftView = True
            SubLeftView()
        Else
            blnLeftView = False
            SubTopView()
        End If

        ' With Panel1 fixed, a resize changes only Panel2, so the side pane keeps its saved width.
        spcMonth1.FixedPanel = FixedPanel.Panel1
        spcMonth2.FixedPanel = FixedPanel.Panel1


        spcMonth1.SplitterWidth = 4
        spcMonth2.SplitterWidth = 4
        spcMonth3.SplitterWidth = 4
        spcMonth4.SplitterWidth = 4
        spcMonth5.SplitterWidth = 4
        spcMonth6.SplitterWidth = 4

        ' Order matters: the labels and grids are placed into cells of the table made by OnAddTlp,
        ' and MonthFontSize indexes MyLabelArray 0–6 and MyGrdArray 0–41, which only exist after
        ' these calls.
        Call OnAddTlp()
        Call OnAddLabel()
        Call OnAddGrid()

        PnlCal.BackColor = Color.FromArgb(&HF1, &HF8, &HFE)
        pnlDtpMonth.BackColor = Color.FromArgb(&HE0, &HEE, &HFA)
        spcMonth1.Panel1.BackColor = Color.FromArgb(&HE0, &HEE, &HFA)


        pnlDayMemo.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)
        pnlMonthMemo.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)
        pnlTodo.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)
        pnlCategoryiLjung.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)
        pnlCategoryHoliday.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)

        spcMonth1.Dock = DockStyle.Fill

        Call MonthFontSize()

        ' Counts how many of the five side panes are switched on in the INI file. The count
        ' decides how many nested splitters get a saved position below.
        Dim b월별메모추가체크 As Int16 = 0

        If Trim(ReadIni(IniFileName, "fsched", "blnMonthDayMemo", "False")) = "True" Then
            b월별메모추가체크 += 1
            chkDayMemo.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnMonthMonthMemo", "False")) = "True" Then
            b월별메모추가체크 += 1
            chkMonthMemo.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnMonthTodo", "False")) = "True" Then
            b월별메모추가체크 += 1
            chkTodo.Checked = True
        End If

        If Trim(ReadIni(IniFileName, "fsched", "blnMonthCategoryiLjung", "False")) = "True" Then
            b월별메모추가체크 += 1
            chkCategoryiLjung.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnMonthCategoryHoliday", "False")) = "True" Then
            b월별메모추가체크 += 1
            chkCategoriHoliday.Checked = True
        End If

        ' If no pane is enabled, four are turned on as defaults; the holiday category is not one
        ' of them, and the count stays 0.
        If b월별메모추가체크 = 0 Then
            chkDayMemo.Checked = True
            chkMonthMemo.Checked = True
            chkTodo.Checked = True
            chkCategoryiLjung.Checked = True
        End If

        GrdTodoSet()
        MonthLeftSort()

        Try
            If blnLeftView = True Then
                ' In left view the width is read from the INI file, default 210; the top view uses
                ' a fixed 40.
                spcMonth1.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcMonth1_Width", "210"))
            Else
                spcMonth1.SplitterDistance = 40
            End If

            spcMonth2.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcMonth2_Height", "140"))

            ' A count of n panes positions n−1 splitters, starting with spcMonth3. A count of 1
            ' positions none. Each stored value is a percentage of that splitter's current height.
            ' For example, with spcMonth3.Height = 500 and the default "20", the distance is 500 ×
            ' 20 / 100 = 100.
            If b월별메모추가체크 = 1 Then
            ElseIf b월별메모추가체크 = 2 Then
                spcMonth3.SplitterDistance = spcMonth3.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth3_Height", "20")) / 100
            ElseIf b월별메모추가체크 = 3 Then
                spcMonth3.SplitterDistance = spcMonth3.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth3_Height", "20")) / 100

                spcMonth4.SplitterDistance = spcMonth4.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth4_Height", "25")) / 100

            ElseIf b월별메모추가체크 = 4 Then
                spcMonth3.SplitterDistance = spcMonth3.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth3_Height", "20")) / 100

                spcMonth4.SplitterDistance = spcMonth4.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth4_Height", "25")) / 100

                spcMonth5.SplitterDistance = spcMonth5.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth5_Height", "33")) / 100

            ElseIf b월별메모추가체크 = 5 Then
                spcMonth3.SplitterDistance = spcMonth3.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth3_Height", "20")) / 100

                spcMonth4.SplitterDistance = spcMonth4.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth4_Height", "25")) / 100

                spcMonth5.SplitterDistance = spcMonth5.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth5_Height", "33")) / 100

                spcMonth6.SplitterDistance = spcMonth6.Height * Val(ReadIni(IniFileName, "fsched", "spcMonth6_Height", "50")) / 100
            End If

        Catch ex As Exception
            ' If any splitter assignment throws, the panes are re-sorted and suspended layouts are
            ' resumed, so the form still appears without the saved sizes.
            Call MonthLeftSort()
            Me.spcMonth1.ResumeLayout()
            Me.MytableLayoutPanel.ResumeLayout()
            Me.ResumeLayout()
        End Try

        ' Subtracts the parent's menu bar and, when they are visible, its toolbar and Lbl경구 from
        ' the parent's height. For example, 800 − 24 − 25 gives 751 with only the toolbar shown.
        Dim b메이높이 As Int16 = FrmMain.MenuStrip.Height
        If FrmMain.ToolStrip.Visible = True Then
            b메이높이 += FrmMain.ToolStrip.Height
        End If

        If FrmMain.Lbl경구.Visible = True Then
            b메이높이 += FrmMain.Lbl경구.Height
        End If

        Me.Height = FrmMain.Height - b메이높이
        Me.Width = FrmMain.Width

        spcMonth2.Height = Me.Height
        spcMonth2.Width = Me.Width

    End Sub

    ''' <summary>
    ''' Defines a 7×7 grid. Row 0 is a fixed 27-pixel header, and rows 1–6 share the remaining
    ''' height at about 16.67% each. All seven columns get about 14.28%.
    ''' </summary>
    Public Sub OnAddTlp()
        Me.Pnlcalen.SuspendLayout()
        Me.MytableLayoutPanel.SuspendLayout()

        Me.MytableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MytableLayoutPanel.Name = "TlpCalen"
        Me.MytableLayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink

        ' Added to Pnlcalen while both are suspended, so the rows and columns below are laid out
        ' once, on ResumeLayout.
        Me.Pnlcalen.Controls.Add(MytableLayoutPanel)


        Dim intRow As Integer = 7
        Dim intCol As Integer = 7
        Dim iCount As Integer

        For iCount = 0 To intRow - 1
            If iCount = 0 Then
                Me.MytableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 27))
            Else
                Me.MytableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 16.66722!))
            End If
        Next

        For iCount = 0 To intCol - 1
            Me.MytableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 14.28449!))
        Next

        Me.MytableLayoutPanel.ResumeLayout()
        Me.Pnlcalen.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Creates seven header labels in row 0. The index IM is both the MyLabelArray position and the
    ''' column, so the label texts run from the Korean Sunday abbreviation at column 0, in red, to
    ''' Saturday at column 6, in blue.
    ''' </summary>
    Public Sub OnAddLabel()
        Dim IM As Integer

        MyLabelArray = New clsLabelArray(Me)
        Me.MytableLayoutPanel.SuspendLayout()

        ''Create an Instance of the Array Class
        ''Call the AddNew method to create new frames

        For IM = 0 To 6

            ' AddNewLabel must run before MyLabelArray(IM) is read, since the item at that index
            ' is created by this call.
            MyLabelArray.AddNewLabel()

            If IM = 0 Then
                MyLabelArray(IM).Text = "일"
                MyLabelArray(IM).ForeColor = Color.Red
            ElseIf IM = 1 Then
                MyLabelArray(IM).Text = "월"
                MyLabelArray(IM).ForeColor = Color.Black
            ElseIf IM = 2 Then
                MyLabelArray(IM).Text = "화"
                MyLabelArray(IM).ForeColor = Color.Black
            ElseIf IM = 3 Then
                MyLabelArray(IM).Text = "수"
                MyLabelArray(IM).ForeColor = Color.Black
            ElseIf IM = 4 Then
                MyLabelArray(IM).Text = "목"
                MyLabelArray(IM).ForeColor = Color.Black
            ElseIf IM = 5 Then
                MyLabelArray(IM).Text = "금"
                MyLabelArray(IM).ForeColor = Color.Black
            ElseIf IM = 6 Then
                MyLabelArray(IM).Text = "토"
                MyLabelArray(IM).ForeColor = Color.Blue
            End If

            MyLabelArray(IM).BorderStyle = BorderStyle.None
            MyLabelArray(IM).TextAlign = ContentAlignment.MiddleCenter
            MyLabelArray(IM).GradientMode = Drawing2D.LinearGradientMode.Vertical
            MyLabelArray(IM).Margin = New Padding(1, 0, 1, 0)
            MyLabelArray(IM).Font = New Font("Arial Black", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
            MyLabelArray(IM).GradientColorOne = Color.White
            MyLabelArray(IM).GradientColorTwo = Color.LightGray

            MyLabelArray(IM).Dock = DockStyle.Fill

            MytableLayoutPanel.Controls.Add(MyLabelArray(IM), IM, 0)

        Next IM

        Me.MytableLayoutPanel.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Fills rows 1–6 with 42 read-only grids. IM counts across each row, so IM = (iRow − 1) × 7 +
    ''' iCol; for example, row 2, column 3 gives 10.
    ''' </summary>
    Public Sub OnAddGrid()
        Dim iCol As Integer
        Dim iRow As Integer
        Dim IM As Integer

        ' The same two style objects are set again on every pass and assigned to each grid's
        ' header styles.
        Dim dataGridViewCellStyle1 As New DataGridViewCellStyle
        Dim dataGridViewCellStyle2 As New DataGridViewCellStyle

        Me.MytableLayoutPanel.SuspendLayout()

        ''Create an Instance of the Array Class
        ''Call the AddNew method to create new frames
        MyGrdArray = New clsGrdArray(Me)

        IM = 0

        For iRow = 1 To 6

            For iCol = 0 To 6
                MyGrdArray.AddNewGrd()

                MyGrdArray(IM).AllowUserToAddRows = False
                MyGrdArray(IM).AllowUserToDeleteRows = False
                MyGrdArray(IM).AllowUserToResizeColumns = False
                MyGrdArray(IM).AllowUserToResizeRows = False
                MyGrdArray(IM).BackgroundColor = Color.White

                dataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
                dataGridViewCellStyle1.BackColor = SystemColors.Control
                dataGridViewCellStyle1.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
                dataGridViewCellStyle1.ForeColor = SystemColors.WindowText
                dataGridViewCellStyle1.SelectionBackColor = SystemColors.Highlight
                dataGridViewCellStyle1.SelectionForeColor = SystemColors.HighlightText
                dataGridViewCellStyle1.WrapMode = DataGridViewTriState.[False]
                MyGrdArray(IM).ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
                MyGrdArray(IM).ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                MyGrdArray(IM).GridColor = Color.FromArgb(&HFFF0F0F0)
                MyGrdArray(IM).ReadOnly = True
                dataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
                dataGridViewCellStyle2.BackColor = SystemColors.Control
                dataGridViewCellStyle2.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
                dataGridViewCellStyle2.ForeColor = SystemColors.WindowText
                dataGridViewCellStyle2.SelectionBackColor = SystemColors.Highlight
                dataGridViewCellStyle2.SelectionForeColor = SystemColors.HighlightText
                dataGridViewCellStyle2.WrapMode = DataGridViewTriState.[False]
                MyGrdArray(IM).RowHeadersDefaultCellStyle = dataGridViewCellStyle2
                MyGrdArray(IM).RowHeadersVisible = False
                MyGrdArray(IM).RowTemplate.Height = 23
                MyGrdArray(IM).ScrollBars = ScrollBars.Vertical
                MyGrdArray(IM).ShowCellToolTips = False
                ' Every day grid shares the one CMU월간보기 context menu.
                MyGrdArray(IM).ContextMenuStrip = CMU월간보기
                MyGrdArray(IM).Margin = New Padding(1, 1, 1, 1)
                MyGrdArray(IM).BorderStyle = BorderStyle.None
                MyGrdArray(IM).Name = "GrdDay" & IM

                ' The Tag holds the grid's index as two digits, for example "07" or "41", next to
                ' the Name "GrdDay" & IM.
                MyGrdArray(IM).Tag = Format(IM, "00")
                MyGrdArray(IM).Dock = DockStyle.Fill

                ' All 42 grids share these handlers, so the handlers must tell grids apart through
                ' sender, for example by its Tag or Name.
                AddHandler MyGrdArray(IM).CellMouseDown, AddressOf GrdDay_CellMouseDown
                AddHandler MyGrdArray(IM).CellMouseUp, AddressOf GrdDay_CellMouseUp
                AddHandler MyGrdArray(IM).CellMouseClick, AddressOf GrdDay_CellMouseClick
                AddHandler MyGrdArray(IM).MouseDown, AddressOf GrdDay_MouseDown
                AddHandler MyGrdArray(IM).DragEnter, AddressOf GrdDay_DragEnter
                AddHandler MyGrdArray(IM).DragDrop, AddressOf GrdDay_DragDrop
                AddHandler MyGrdArray(IM).Click, AddressOf GrdDay_Click
                AddHandler MyGrdArray(IM).LostFocus, AddressOf GrdDay_LostFocus
                AddHandler MyGrdArray(IM).MouseUp, AddressOf GrdDay_MouseUp
                AddHandler MyGrdArray(IM).DoubleClick, AddressOf GrdDay_DoubleClick
                AddHandler MyGrdArray(IM).CellMouseEnter, AddressOf GrdDay_CellMouseEnter
                AddHandler MyGrdArray(IM).CellMouseLeave, AddressOf GrdDay_CellMouseLeave

                MytableLayoutPanel.Controls.Add(MyGrdArray(IM), iCol, iRow)

                IM = IM + 1
            Next iCol
        Next iRow

        Me.MytableLayoutPanel.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Reads the calendar font name, size and style from the INI file and applies them to both memo
    ''' boxes, the seven labels, GrdTodo and all 42 day grids.
    ''' </summary>
    Public Sub MonthFontSize()

        Dim str월별출력함수 As Int16
        ' Val gives 0 for text that is not numeric. The result is stored as Int16, so a fractional
        ' size is rounded; for example, "10.5" becomes 10.
        str월별출력함수 = Val(ReadIni(IniFileName, "fsched", "DayWeekMonthFontSize", "9"))
        Dim IM As Integer

        ' Create font 
        Dim fonttoDraw As New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Me.DefaultFont.Name), CType(str월별출력함수, Single))

        Try

            Dim fontStyleRegular As FontStyle

            ' Style codes are 0 Regular, 1 Bold, 2 Italic and 3 Bold plus Italic; any other value
            ' falls back to Regular.
            If ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 0 Then
                fontStyleRegular = FontStyle.Regular
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 1 Then
                fontStyleRegular = FontStyle.Bold
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 2 Then
                fontStyleRegular = FontStyle.Italic
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 3 Then
                fontStyleRegular = CType((FontStyle.Bold Or FontStyle.Italic), FontStyle)
            Else
                fontStyleRegular = FontStyle.Regular
            End If


            fonttoDraw = New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Me.DefaultFont.Name), CType(str월별출력함수, Single), fontStyleRegular)

            txtMonthMemo.Font = fonttoDraw
            txtDayMemo.Font = fonttoDraw

            For IM = 0 To 6
                MyLabelArray(IM).Font = fonttoDraw
            Next IM

            GrdTodo.DefaultCellStyle.Font = fonttoDraw

            ' A second Font object is built for the 42 day grids, so they get a different instance
            ' from the labels and memo boxes.
            fonttoDraw = New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Me.DefaultFont.Name), CType(str월별출력함수, Single), fontStyleRegular)

            For IM = 0 To 41
                MyGrdArray(IM).DefaultCellStyle.Font = fonttoDraw
            Next IM

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Runs each time the form becomes active. It sets the shared child flag to 3, enables the main
    ''' filter box and then rebuilds through MonthAck.
    ''' </summary>
    Private Sub FrmMonth_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        intActiveChild_Flag = 3
        FrmMain.TsTxtFilter.Enabled = True

        ' Options are read again only when Opt수정월별 is set. The flag is cleared afterwards, so
        ' later activations skip this query until something sets it again.
        If Opt수정월별 = True Then
            If Db_Open_Plag = False Then DbOpen()
            Dim dbrs As OleDbDataReader
            dbrs = db.ExecuteReader("Select f_월간시간표시,f_마지막일정배경색,f_높은우선순위배경색 from T_Option")
            If dbrs.Read = True Then
                str높은우선순위배경색 = dbrs("f_높은우선순위배경색")
                str마지막일정배경색 = dbrs("f_마지막일정배경색")
                MnuTimeView.Checked = IIf(Trim(CStr(dbrs("f_월간시간표시"))) = "1", True, False)
            End If
            dbrs.Close()

            ' The INI value is in seconds and is converted to milliseconds for all three tooltips;
            ' for example, the default "20" becomes 20000.
            ToolTip1.AutoPopDelay = CInt(Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000)
            ToolTipCell.AutoPopDelay = CInt(Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000)
            ToolTipGita.AutoPopDelay = CInt(Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000)

            ' Create font 
            Call MonthFontSize()
            Opt수정월별 = False
        End If

        Call MonthAck()

        btn오늘로.Focus()

    End Sub
    ''' <summary>
    ''' Refreshes the word-wrap menus and memo boxes, the side lists in left view, and finally the
    ''' calendar for the date in DtpMdate.
    ''' </summary>
    Public Sub MonthAck()

        DayClick_plag = True

        ' Load sets frmload_plag and bnlMonthFirstRun to True. The first MonthAck after Load only
        ' clears bnlMonthFirstRun, and every later call pumps pending messages with DoEvents
        ' before rebuilding.
        If frmload_plag = False Then
            frmload_plag = True
        Else
            If bnlMonthFirstRun = False Then
                System.Windows.Forms.Application.DoEvents()
            Else
                bnlMonthFirstRun = False
            End If
        End If

        If ReadIni(IniFileName, "fsched", "blnDayWordWrap", "False") = "False" Then
            mnuDayWordWrap.Checked = False
        Else
            mnuDayWordWrap.Checked = True
        End If
        txtDayMemo.WordWrap = mnuDayWordWrap.Checked

        If ReadIni(IniFileName, "fsched", "blnMonthWordWrap", "False") = "False" Then
            mnuMonthWordWrap.Checked = False
        Else
            mnuMonthWordWrap.Checked = True
        End If
        txtMonthMemo.WordWrap = mnuMonthWordWrap.Checked

        If blnLeftView = True Then

            If chkTodo.Checked = True Then
                Call GrdTodoQuery()
            End If


            ' Both category lists are refreshed when either box is checked, not only the checked
            ' one.
            If chkCategoryiLjung.Checked Or chkCategoriHoliday.Checked Then
                Call GrdCategoryiLjungView()
                Call GrdCategoryHolidayView()
            End If
        End If

        ' Runs last, after the side lists have been refreshed, using the year, month and day
        ' currently in DtpMdate.
        Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)

    End Sub

    ''' <summary>
    ''' Load runs before the first Activated. It marks the first run and reads the same three
    ''' T_Option columns that Activated reloads when Opt수정월별 is set.
    ''' </summary>
    Private Sub FrmCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        bnlMonthFirstRun = True

        blnMonthToolbaView = False

        If Db_Open_Plag = False Then DbOpen()

        Dim dbrs As OleDbDataReader
        dbrs = db.ExecuteReader("Select f_월간시간표시,f_마지막일정배경색,f_높은우선순위배경색 from T_Option")
        If dbrs.Read = True Then
            str높은우선순위배경색 = dbrs("f_높은우선순위배경색")
            str마지막일정배경색 = dbrs("f_마지막일정배경색")
            ' Time display is on only when the column's trimmed text equals "1".
            MnuTimeView.Checked = IIf(Trim(CStr(dbrs("f_월간시간표시"))) = "1", True, False)
        End If
        dbrs.Close()

        If ReadIni(IniFileName, "fsched", "blnMonthLunarView", "False") = "True" Then
            MnuLunarView.Checked = True
        Else
            MnuLunarView.Checked = False
        End If

        If ReadIni(IniFileName, "fsched", "blnDayWordWrap", "False") = "True" Then
            mnuDayWordWrap.Checked = True
        Else
            mnuDayWordWrap.Checked = False
        End If
        txtDayMemo.WordWrap = mnuDayWordWrap.Checked

        If ReadIni(IniFileName, "fsched", "blnMonthWordWrap", "False") = "True" Then
            mnuMonthWordWrap.Checked = True
        Else
            mnuMonthWordWrap.Checked = False
        End If
        txtMonthMemo.WordWrap = mnuMonthWordWrap.Checked

        ''도움말 라벨
        lblGrdCellTooltip.Text = ""

        ' Starts on the current date; the Activated handler's MonthAck then builds the calendar
        ' from this value.
        DtpMdate.Value = Now
        picLeftHide.BackColor = PnlCal.BackColor
        picTopHide.BackColor = spcMonth1.Panel1.BackColor

        ' The calendar table is hidden when Load finishes, and Pnlcalen's background is set to
        ' white.
        MytableLayoutPanel.Visible = False
        Pnlcalen.BackColor = Color.White

        frmload_plag = True

    End Sub

    ''' <summary>
    ''' Resize is handled with no action; the sizing is done in the constructor.
    ''' </summary>
    Private Sub FrmMonth_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

End Class
