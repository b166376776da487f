Partial Class FrmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Construction order matters: the layout view is chosen first, then the splitters are
    ''' configured, the calendar is sized, the grid cells are built, and only after that are fonts,
    ''' side panels and splitter distances applied. Every step after OnAddGrid indexes MyLabelArray
    ''' or MyGrdArray.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.Visible = False
        ' Making FrmMain the MDI parent turns this form into a child window, and the sizing at the
        ' end of the constructor is derived from FrmMain's own height and strips.
        Me.MdiParent = FrmMain
        
        ' The INI default is True, so a missing key gives the left layout. blnLeftView set here is
        ' what the splitter setup below and MonthAck branch on.
        If ReadIni(IniFileName, "fsched", "bnlWeeklyLeftView", True) Then
            blnLeftView = True
            SubLeftView()
        Else
            blnLeftView = False
            SubTopView()
        End If
        ' With Panel1 fixed, resizing the form leaves the first panes at their size and gives all
        ' extra space to Panel2.
        spcWeekly1.FixedPanel = FixedPanel.Panel1
        spcWeekly2.FixedPanel = FixedPanel.Panel1
        spcWeekly1.SplitterWidth = 4
        spcWeekly2.SplitterWidth = 4
        spcWeekly3.SplitterWidth = 4
        spcWeekly4.SplitterWidth = 4
        spcWeekly5.SplitterWidth = 4
        spcWeekly6.SplitterWidth = 4

        ' The calendar is forced to show a single month before its width and height are captured,
        ' so WCalen_W and WCalen_H hold one month's size. The top view later sizes spcWeekly1 from
        ' this height.
        WeekCalen.CalendarDimensions = New Size(1, 1)
        WCalen_W = WeekCalen.Width
        WCalen_H = WeekCalen.Height

        ' These three calls must run in this order. OnAddTlp creates the 5×7 rows and columns,
        ' OnAddLabel fills row 0, and OnAddGrid fills rows 1–4, so both later calls rely on the
        ' table styles already existing.
        OnAddTlp()
        OnAddLabel()
        OnAddGrid()

        PnlCal.BackColor = Color.FromArgb(&HF1, &HF8, &HFE)
        spcWeekly1.Panel1.BackColor = Color.FromArgb(&HE0, &HEE, &HFA)
        pnlDayMemo.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)
        pnlMonthMemo.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)
        pnlTodo.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)
        pnlCategoryiLjung.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)
        pnlCategoryHoliday.BackColor = Color.FromArgb(&HBB, &HDE, &HFB)

        spcWeekly1.Dock = DockStyle.Fill

        Call WeekFontSize_apply()

        ' Counts how many of the five side panels are switched on in the INI. Each value that is
        ' exactly "True" after trimming adds one and ticks its checkbox, and the total decides how
        ' many splitter distances are restored further down.
        Dim intDayMonthTodoCateoryPlacehold As Int16 = 0
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyDayMemo", False)) = "True" Then
            intDayMonthTodoCateoryPlacehold += 1
            chkDayMemo.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyMonthMemo", False)) = "True" Then
            intDayMonthTodoCateoryPlacehold += 1
            chkMonthMemo.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyTodo", False)) = "True" Then
            intDayMonthTodoCateoryPlacehold += 1
            chkTodo.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyCategoryiLjung", False)) = "True" Then
            intDayMonthTodoCateoryPlacehold += 1
            chkCategoryiLjung.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyCategoryHoliday", False)) = "True" Then
            intDayMonthTodoCateoryPlacehold += 1
            chkCategoriHoliday.Checked = True
        End If
        ' When no panel is enabled, as with an INI that has none of these keys, four panels are
        ' switched on and the holiday panel stays off. The counter stays 0, so none of the
        ' spcWeekly3–6 distances below are restored in that case.
        If intDayMonthTodoCateoryPlacehold = 0 Then
            chkDayMemo.Checked = True
            chkMonthMemo.Checked = True
            chkTodo.Checked = True
            chkCategoryiLjung.Checked = True
        End If

        GrdTodoSet()

        Call MonthLeftSort()

        ' The left view restores a stored pixel width (default 222). The top view instead places
        ' the splitter 5 px below the one-month calendar's height.
        Try
            If blnLeftView Then
                spcWeekly1.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcWeekly1_Width", 222))
            Else
                spcWeekly1.SplitterDistance = WeekCalen.Height + 5
                Call SubTopView()
            End If

            spcWeekly2.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcWeekly2_Height", 240))

            ' A single panel needs no inner divider, so nothing is set. For n panels, n − 1
            ' splitters are restored. Each stored value is a percentage of its container's height;
            ' for example, spcWeekly3 at 400 px with the default 20 gets 400 × 20 / 100 = 80 px.
            If intDayMonthTodoCateoryPlacehold = 1 Then
            ElseIf intDayMonthTodoCateoryPlacehold = 2 Then
                spcWeekly3.SplitterDistance = spcWeekly3.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly3_Height", 20)) / 100
            ElseIf intDayMonthTodoCateoryPlacehold = 3 Then
                spcWeekly3.SplitterDistance = spcWeekly3.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly3_Height", 20)) / 100
                spcWeekly4.SplitterDistance = spcWeekly4.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly4_Height", 25)) / 100
            ElseIf intDayMonthTodoCateoryPlacehold = 4 Then
                spcWeekly3.SplitterDistance = spcWeekly3.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly3_Height", 20)) / 100
                spcWeekly4.SplitterDistance = spcWeekly4.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly4_Height", 25)) / 100
                spcWeekly5.SplitterDistance = spcWeekly5.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly5_Height", 33)) / 100
            ElseIf intDayMonthTodoCateoryPlacehold = 5 Then
                spcWeekly3.SplitterDistance = spcWeekly3.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly3_Height", 20)) / 100
                spcWeekly4.SplitterDistance = spcWeekly4.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly4_Height", 25)) / 100
                spcWeekly5.SplitterDistance = spcWeekly5.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly5_Height", 33)) / 100
                spcWeekly6.SplitterDistance = spcWeekly6.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly6_Height", 50)) / 100
            End If

        Catch ex As Exception
            ' Reached when any assignment above throws, such as a SplitterDistance that falls
            ' outside the panel's allowed range. The splitters after the failing one keep their
            ' defaults, and the panels are re-sorted and layout resumed so the form still
            ' displays.
            MonthLeftSort()

            MytableLayoutPanel.ResumeLayout()

            Me.ResumeLayout()

        End Try
        ' The child fills the parent's width, and its height is the parent's height minus the menu
        ' strip plus the tool strip and label when they are visible. For example, a parent 800
        ' high with a 24 px menu, a visible 25 px tool strip and a hidden label gives 751.
        Dim Menu_ToolStript_Height As Int16 = CInt(FrmMain.MenuStrip.Height)
        If FrmMain.ToolStrip.Visible Then Menu_ToolStript_Height += CInt(FrmMain.ToolStrip.Height)
        If FrmMain.Lbl경구.Visible Then Menu_ToolStript_Height += CInt(FrmMain.Lbl경구.Height)
        Me.Height = FrmMain.Height - Menu_ToolStript_Height
        Me.Width = FrmMain.Width
        spcWeekly1.Height = Me.Height '일단
        spcWeekly1.Width = Me.Width '일단

    End Sub

    ''' <summary>
    ''' Builds the calendar table as 5 rows by 7 columns. Row 0 is a fixed 27 px header and rows 1–4
    ''' are 25% each, one per week. Each column is 14.28449%, roughly 100/7. FrmCalendar_Load later
    ''' zeroes some week rows to show fewer weeks.
    ''' </summary>
    Public Sub OnAddTlp()
        Dim intRowCnt As Int16
        Dim intColCnt As Int16
        Dim RowCnt As Int16 = 5
        Dim ColCnt As Int16 = 7

        MytableLayoutPanel.Dock = DockStyle.Fill
        MytableLayoutPanel.Name = "TlpCalen"
        MytableLayoutPanel.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink

        Pnlcalen.Controls.Add(MytableLayoutPanel)

        For intRowCnt = 0 To RowCnt - 1
            If intRowCnt = 0 Then
                MytableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 27)) '요일 Label
            Else
                MytableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 25))
            End If
        Next

        For intColCnt = 0 To ColCnt - 1
            MytableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 14.28449))
        Next

    End Sub

    ''' <summary>
    ''' Creates the seven header labels through clsLabelArray and places label i in column i of row
    ''' 0. The column order of days is fixed here, with index 0 coloured red and index 6 blue.
    ''' </summary>
    Public Sub OnAddLabel()
        Dim i As Int16
        MyLabelArray = New clsLabelArray(Me)
        For i = 0 To 6
            MyLabelArray.AddNewLabel()
            If i = 0 Then
                MyLabelArray(i).Text = "일"
                MyLabelArray(i).ForeColor = Color.Red
            ElseIf i = 1 Then
                MyLabelArray(i).Text = "월"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 2 Then
                MyLabelArray(i).Text = "화"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 3 Then
                MyLabelArray(i).Text = "수"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 4 Then
                MyLabelArray(i).Text = "목"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 5 Then
                MyLabelArray(i).Text = "금"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 6 Then
                MyLabelArray(i).Text = "토"
                MyLabelArray(i).ForeColor = Color.Blue
            End If

            MyLabelArray(i).BorderStyle = BorderStyle.None
            MyLabelArray(i).TextAlign = ContentAlignment.MiddleCenter


            ' The gradient properties are set on the clsLabelArray items, whose painting is done
            ' by that class, running vertically from white to light gray.
            MyLabelArray(i).GradientMode = Drawing2D.LinearGradientMode.Vertical

            MyLabelArray(i).Margin = New Padding(1, 0, 1, 0)

            MyLabelArray(i).Font = New Font("Arial Black", 9.75, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))

            MyLabelArray(i).GradientColorOne = Color.White
            MyLabelArray(i).GradientColorTwo = Color.LightGray

            MyLabelArray(i).Dock = DockStyle.Fill

            MytableLayoutPanel.Controls.Add(MyLabelArray.Item(i), i, 0)
        Next

    End Sub

    ''' <summary>
    ''' Creates 4 × 7 = 28 read-only day grids. Grd_CNT counts row by row, so grid n sits in column
    ''' n Mod 7 and table row n \ 7 + 1; grid 9, for example, lands in column 2, row 2.
    ''' WeekFontSize_apply's 0 To 27 loop depends on exactly this count.
    ''' </summary>
    Public Sub OnAddGrid()

        Dim i, j As Integer

        Dim DataGridViewCellStyle1 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As New System.Windows.Forms.DataGridViewCellStyle()

        MyGrdArray = New clsGrdArray(Me)
        Dim Grd_CNT As Integer = 0
        For i = 1 To 5 - 1
            For j = 0 To 6
                MyGrdArray.AddNewGrd()

                MyGrdArray(Grd_CNT).AllowUserToAddRows = False
                MyGrdArray(Grd_CNT).AllowUserToDeleteRows = False
                MyGrdArray(Grd_CNT).AllowUserToResizeColumns = False
                MyGrdArray(Grd_CNT).AllowUserToResizeRows = False
                MyGrdArray(Grd_CNT).BackgroundColor = System.Drawing.Color.White
                DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
                DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
                DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
                DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
                DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
                DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
                DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
                MyGrdArray(Grd_CNT).ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
                MyGrdArray(Grd_CNT).ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                ' The ARGB literal has full alpha in its top byte, so the grid lines are opaque.
                MyGrdArray(Grd_CNT).GridColor = Color.FromArgb(&HFFF0F0F0)
                MyGrdArray(Grd_CNT).ReadOnly = True
                DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
                DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
                DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
                DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
                DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
                DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
                DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
                MyGrdArray(Grd_CNT).RowHeadersDefaultCellStyle = DataGridViewCellStyle2
                MyGrdArray(Grd_CNT).RowHeadersVisible = False
                ' Row height and the vertical-only scrollbar keep each day cell a fixed-width list
                ' that scrolls downward when a day has many entries.
                MyGrdArray(Grd_CNT).RowTemplate.Height = 23
                MyGrdArray(Grd_CNT).ScrollBars = System.Windows.Forms.ScrollBars.Vertical
                MyGrdArray(Grd_CNT).ShowCellToolTips = False

                MyGrdArray(Grd_CNT).ContextMenuStrip = CMU주간보기
                MyGrdArray(Grd_CNT).Margin = New Padding(1, 1, 1, 1)
                MyGrdArray(Grd_CNT).BorderStyle = BorderStyle.None

                ' Name and Tag are the only per-grid differences. Tag is the index padded to two
                ' digits, so grid 5 has Tag "05" and grid 27 has "27".
                MyGrdArray(Grd_CNT).Name = "GrdDay" & Grd_CNT
                MyGrdArray(Grd_CNT).Tag = Format(Grd_CNT, "00")
                MyGrdArray(Grd_CNT).Dock = DockStyle.Fill

                ' All 28 grids share the same handler methods. Inside a handler, the sender (with
                ' its Name or Tag) is what identifies which day cell raised the event.
                AddHandler MyGrdArray(Grd_CNT).CellMouseDown, AddressOf GrdDay_CellMouseDown
                AddHandler MyGrdArray(Grd_CNT).CellMouseUp, AddressOf GrdDay_CellMouseUp
                AddHandler MyGrdArray(Grd_CNT).CellMouseClick, AddressOf GrdDay_CellMouseClick
                AddHandler MyGrdArray(Grd_CNT).MouseDown, AddressOf GrdDay_MouseDown
                AddHandler MyGrdArray(Grd_CNT).DragEnter, AddressOf GrdDay_DragEnter
                AddHandler MyGrdArray(Grd_CNT).DragDrop, AddressOf GrdDay_DragDrop
                AddHandler MyGrdArray(Grd_CNT).Click, AddressOf GrdDay_Click
                AddHandler MyGrdArray(Grd_CNT).LostFocus, AddressOf GrdDay_LostFocus
                AddHandler MyGrdArray(Grd_CNT).MouseUp, AddressOf GrdDay_MouseUp
                AddHandler MyGrdArray(Grd_CNT).DoubleClick, AddressOf GrdDay_DoubleClick
                AddHandler MyGrdArray(Grd_CNT).CellMouseEnter, AddressOf GrdDay_CellMouseEnter
                AddHandler MyGrdArray(Grd_CNT).CellMouseLeave, AddressOf GrdDay_CellMouseLeave

                ' Grids start at table row i = 1 because row 0 is occupied by the day-name labels.
                MytableLayoutPanel.Controls.Add(MyGrdArray.Item(Grd_CNT), j, i)
                Grd_CNT = Grd_CNT + 1
            Next
        Next


    End Sub

    ''' <summary>
    ''' Reads the font name (default: the control default font), size (default 9) and a style code
    ''' from the INI. It then applies the resulting font to both memo boxes, the seven header
    ''' labels, GrdTodo and all 28 day grids. It is called from the constructor and again from
    ''' Activated after options change.
    ''' </summary>
    Public Sub WeekFontSize_apply()

        Dim i As Int16
        Dim DayWeekMonthFontSize As Int16 = CInt(Val(ReadIni(IniFileName, "fsched", "DayWeekMonthFontSize", 9)))

        Dim Font_style As System.Drawing.FontStyle

        Dim Font_Data As Font = New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Control.DefaultFont.Name), DayWeekMonthFontSize)
        Try
            ' Style codes: 0 regular, 1 bold, 2 italic, 3 bold plus italic. Any other value falls
            ' back to regular.
            If ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", 0) = 0 Then
                Font_style = FontStyle.Regular
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", 0) = 1 Then
                Font_style = FontStyle.Bold
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", 0) = 2 Then
                Font_style = FontStyle.Italic
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", 0) = 3 Then
                Font_style = FontStyle.Bold Or FontStyle.Italic
            Else
                Font_style = FontStyle.Regular
            End If

            ' The font is rebuilt with the chosen style; the one created before the Try carries
            ' only name and size.
            Font_Data = New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Control.DefaultFont.Name), DayWeekMonthFontSize, Font_style)
            txtMonthMemo.Font = Font_Data
            txtDayMemo.Font = Font_Data

            For i = 0 To 6
                If WeekFontSize > 11 Then
                    MyLabelArray(i).Font = Font_Data
                Else
                    MyLabelArray(i).Font = Font_Data
                End If

            Next

            GrdTodo.DefaultCellStyle.Font = Font_Data

            Font_Data = New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Control.DefaultFont.Name), DayWeekMonthFontSize, Font_style)

            ' The upper bound 27 matches the 28 grids created by OnAddGrid (4 weeks × 7 days).
            For i = 0 To 27
                MyGrdArray(i).DefaultCellStyle.Font = Font_Data

            Next


        Catch ex As Exception
            ' Any failure while building or assigning fonts is reported in a message box titled
            ' with the form's caption. Controls that were already assigned keep their new font.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every activation. It records this form as the active child (flag value 2) and
    ''' enables the main filter box. Only when Opt수정주별 is set does it reload the option fields,
    ''' tooltip delays and fonts, and it clears the flag afterwards so the reload happens once per
    ''' change. MonthAck runs every time.
    ''' </summary>
    Private Sub FrmWeek_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        intActiveChild_Flag = 2
        FrmMain.TsTxtFilter.Enabled = True

        If Opt수정주별 Then
            If Not Db_Open_Plag Then DbOpen()

            Dim Rs1 As OleDb.OleDbDataReader
            ' The same five T_Option columns are read in FrmCalendar_Load. Each flag is stored as
            ' text and counts as on only when it trims to "1".
            Rs1 = db.ExecuteReader("Select f_주간보기일토,f_주간달력주번표시,f_주간시간표시,f_마지막일정배경색,f_높은우선순위배경색 from T_Option")
            If Rs1.Read Then
                str높은우선순위배경색 = Rs1("f_높은우선순위배경색")
                str마지막일정배경색 = Rs1("f_마지막일정배경색")
                MnuTimeView.Checked = IIf(Trim(Rs1("f_주간시간표시")) = "1", True, False)
                If Trim(Rs1("f_주간보기일토")) = "1" Then
                    mnuStartSunday.Checked = True
                Else
                    mnuStartSunday.Checked = False
                End If
                If Trim(Rs1("f_주간달력주번표시")) = "1" Then
                    mnuWeekNum.Checked = True
                    ' Only the on case touches WeekCalen here. When the flag is "0", just the menu
                    ' check is cleared and ShowWeekNumbers keeps its current value.
                    WeekCalen.ShowWeekNumbers = True
                Else
                    mnuWeekNum.Checked = False
                End If
            End If
            Rs1.Close()

            ' The INI stores the delay in seconds and AutoPopDelay takes milliseconds, so the
            ' default 20 becomes 20000 ms for all three tooltips.
            ToolTip1.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", 20)) * 1000
            ToolTipCell.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", 20)) * 1000
            ToolTipGita.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", 20)) * 1000

            WeekFontSize_apply()

            Opt수정주별 = False
        End If

        MonthAck()

        btn오늘.Focus()

    End Sub

    ''' <summary>
    ''' Called on each activation. When frmload_plag is already set (FrmCalendar_Load sets it), the
    ''' first call after load only clears bnlWeekFirstRun, and every later call first pumps pending
    ''' messages with DoEvents. It then re-reads word-wrap settings, refreshes the side grids and
    ''' rebuilds the calendar.
    ''' </summary>
    Sub MonthAck()
        If Not frmload_plag Then
            frmload_plag = True
        Else
            If Not bnlWeekFirstRun Then
                Application.DoEvents()
            Else
                bnlWeekFirstRun = False
            End If
        End If

        ' Any stored text other than exactly "False" turns wrapping on, and the default "False"
        ' leaves it off. The menu check is set first and then copied to the text box, so the two
        ' always agree.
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

        If blnLeftView Then
            If chkTodo.Checked Then
                Call GrdTodoQuery()
            End If

            If chkCategoryiLjung.Checked Or chkCategoriHoliday.Checked Then
                Call GrdCategoryiLjungView()
                Call GrdCategoryHolidayView()
            End If
        End If
        Call Calender_build()
    End Sub

    ''' <summary>
    ''' Prepares the form before it is first shown. It marks the first run for MonthAck, opens the
    ''' database if needed, loads option flags and colours from T_Option, and reads lunar view and
    ''' word-wrap settings from the INI. It also chooses how many week rows to show and sets the
    ''' calendar to the main form's date.
    ''' </summary>
    Private Sub FrmCalendar_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        bnlWeekFirstRun = True
        blnWeeklyToolbaView = False

        If Not Db_Open_Plag Then DbOpen()

        Dim Rs As OleDb.OleDbDataReader
        Rs = db.ExecuteReader("Select f_주간보기일토,f_주간달력주번표시,f_주간시간표시,f_마지막일정배경색,f_높은우선순위배경색 from T_Option")
        If Rs.Read Then
            str높은우선순위배경색 = Rs("f_높은우선순위배경색")
            str마지막일정배경색 = Rs("f_마지막일정배경색")
            MnuTimeView.Checked = IIf(Trim(Rs("f_주간시간표시")) = "1", True, False)
            If Trim(Rs("f_주간보기일토")) = "1" Then
                mnuStartSunday.Checked = True
            Else
                mnuStartSunday.Checked = False
            End If
            If Trim(Rs("f_주간달력주번표시")) = "1" Then
                mnuWeekNum.Checked = True
                WeekCalen.ShowWeekNumbers = True
            Else
                mnuWeekNum.Checked = False
            End If
        End If
        Rs.Close()

        ' Unlike MonthAck's word-wrap checks, these selections turn an option on only when the
        ' stored text is exactly "True".
        If ReadIni(IniFileName, "fsched", "blnWeekLunarView", "False") = "True" Then
            MnuLunarView.Checked = True
        Else
            MnuLunarView.Checked = False
        End If
        Select Case ReadIni(IniFileName, "fsched", "blnDayWordWrap", "False")
            Case "True"
                mnuDayWordWrap.Checked = True
            Case Else
                mnuDayWordWrap.Checked = False
        End Select
        txtDayMemo.WordWrap = mnuDayWordWrap.Checked
        Select Case ReadIni(IniFileName, "fsched", "blnMonthWordWrap", "False")
            Case "True"
                mnuMonthWordWrap.Checked = True
            Case Else
                mnuMonthWordWrap.Checked = False
        End Select
        txtMonthMemo.WordWrap = mnuMonthWordWrap.Checked

        ' Week-count setting: "1", "3" and "4" select those options, and the default "2" or any
        ' unrecognised value selects two weeks.
        Select Case ReadIni(IniFileName, "fsched", "blnWeekView1234", "2")
            Case "1"
                rbtnW1.Checked = True
            Case "3"
                rbtnW3.Checked = True
            Case "4"
                rbtnW4.Checked = True
            Case Else
                rbtnW2.Checked = True
        End Select

        MytableLayoutPanel.Visible = False

        Pnlcalen.BackColor = System.Drawing.Color.White

        ' Rows 1–4 are percent rows, so a zero height hides a week, and visible rows copy row 1's
        ' 25. Percent rows share the remaining space in proportion, so with two weeks each visible
        ' row takes half the area below the header.
        If rbtnW1.Checked Then
            MytableLayoutPanel.RowStyles.Item(2).Height = 0
            MytableLayoutPanel.RowStyles.Item(3).Height = 0
            MytableLayoutPanel.RowStyles.Item(4).Height = 0
        ElseIf rbtnW2.Checked Then
            MytableLayoutPanel.RowStyles.Item(3).Height = 0
            MytableLayoutPanel.RowStyles.Item(4).Height = 0
            MytableLayoutPanel.RowStyles.Item(2).Height = MytableLayoutPanel.RowStyles.Item(1).Height
        ElseIf rbtnW3.Checked Then
            MytableLayoutPanel.RowStyles.Item(4).Height = 0
            MytableLayoutPanel.RowStyles.Item(2).Height = MytableLayoutPanel.RowStyles.Item(1).Height
            MytableLayoutPanel.RowStyles.Item(3).Height = MytableLayoutPanel.RowStyles.Item(1).Height
        ElseIf rbtnW4.Checked Then
            MytableLayoutPanel.RowStyles.Item(2).Height = MytableLayoutPanel.RowStyles.Item(1).Height
            MytableLayoutPanel.RowStyles.Item(3).Height = MytableLayoutPanel.RowStyles.Item(1).Height
            MytableLayoutPanel.RowStyles.Item(4).Height = MytableLayoutPanel.RowStyles.Item(1).Height
        End If

        ' The calendar starts on the main form's selected date. Its Tag keeps the selection start
        ' as an eight-digit year-month-day string.
        WeekCalen.SetDate(FrmMain.dtpMainDate.Value)
        WeekCalen.Tag = Format(CDate(WeekCalen.SelectionRange.Start), "yyyyMMdd")

        ' The two hide pictures take the colours of the panels they sit on, so they blend with
        ' their background.
        picLeftHide.BackColor = PnlCal.BackColor
        picTopHide.BackColor = spcWeekly1.Panel1.BackColor

        lblGrdCellTooltip.Text = ""

        ' Set last so MonthAck, on the first activation after load, takes its already-loaded
        ' branch.
        frmload_plag = True

    End Sub

    Private Sub FrmMonth_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub


End Class
