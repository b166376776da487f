' Shows the alarms that are due in a grid, plays an alarm sound for the selected row, keeps a
' remaining or elapsed time column current, and lets the user snooze or dismiss rows. Load
' restores the saved window position and creates the clsMp3 player. It then reads the ring mode
' and default sound through Alarm울림모드, sets up grdAlarm's seven columns and the snooze choices,
' and finally starts both timers. Timer1 rewrites the relative time text on each tick, and Timer2
' updates the clock, moves the progress bar and replays the sound when repeat is on. Snoozing
' stores a new time string from fun알람시간계산 in T_HalAlarm or T_Mailalarmdelay and removes the row,
' and the form closes itself once the grid is empty.
Imports System.Drawing.Drawing2D

Public Class frmAlarm
    ''' <summary>
    ''' Ring mode read from T_Option. "1" turns bRepeat off on the player, and any other value turns
    ''' it on.
    ''' </summary>
    Dim str울림모드 As String
    ''' <summary>
    ''' Sound path used when a row's column 4 reads "기본소리". It becomes bell.wav in the application
    ''' directory when the option value starts with "기본파일".
    ''' </summary>
    Dim str알람기본소리 As String
    ''' <summary>
    ''' Becomes True only at the end of Load and goes back to False on closing, so frmAlarm_Move
    ''' saves the position only while the form is fully loaded.
    ''' </summary>
    Dim FrmLd_plag As Boolean = False

    ''' <summary>
    ''' Created in Load before Alarm울림모드 runs, because that method sets bRepeat on it.
    ''' </summary>
    Dim norrarixMP3 As clsMp3 = Nothing
    ''' <summary>
    ''' The progress bar's Left runs from TRACKBAR_XPOS to TRACKBAR_XPOS + TRACKBAR_WIDTH, that is
    ''' 203 to 293, as playback goes from start to end.
    ''' </summary>
    Const TRACKBAR_XPOS As Integer = 203
    Const TRACKBAR_YPOS As Integer = 87
    Const TRACKBAR_WIDTH As Integer = 90

    Const MP3NAMERECT_LEFT As Integer = 170
    Const MP3NAMERECT_RIGHT As Integer = 290
    Const MP3NAMERECT_TOP As Integer = 64
    Private strCurPos As String = ""
    ''' <summary>
    ''' Path of the sound last played. When more than one row is selected it is not refreshed, so
    ''' the previous path is played again.
    ''' </summary>
    Private strMP3FilePath As String = ""
    Const MP3NAMERECT_SPEED As Integer = 10
    Private intCurListPos As Integer = 0


    ''' <summary>
    ''' Runs after Load enables it. The clock updates on every tick, while the bar and position
    ''' label move only while the player is Running.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Display_CurTime()
        Try
            If norrarixMP3.playerStatus = Player_Status.Running Then
                ' Left reaches 293 only at the end of the track, so being past 292 with repeat on
                ' restarts playback. Any exception closes the player.
                If picTrackBar.Left > TRACKBAR_XPOS + TRACKBAR_WIDTH - 1 _
                    AndAlso norrarixMP3.bRepeat Then
                    ' Passing Nothing is fine because btnPlay_Click ignores its arguments. It
                    ' re-reads the options and replays the selected row's sound.
                    btnPlay_Click(Nothing, Nothing)
                End If
                Display_Position()

            End If
        Catch ex As Exception
            norrarixMP3.Close_MP3()
        End Try
    End Sub

    ''' <summary>
    ''' Maps the play position linearly onto the bar. For example, position 30 of a total of 120
    ''' gives 203 + 30 * 90 / 120 = 225.5, which CInt rounds to even, giving 226. Any exception is
    ''' swallowed; if the bar step fails, the label has already been updated.
    ''' </summary>
    Public Sub Display_Position()
        Try
            strCurPos = String.Format("{0}/{1}", norrarixMP3.Convert_Position_To_Time(CInt(norrarixMP3.Get_CurPosition)), norrarixMP3.Convert_Position_To_Time(CInt(norrarixMP3.Get_TotalDuration)))
            lblCurPos.Text = strCurPos
            picTrackBar.Left = CInt(TRACKBAR_XPOS + norrarixMP3.Get_CurPosition * TRACKBAR_WIDTH / norrarixMP3.Get_TotalDuration)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Display_CurTime()
        ' D02 pads hour, minute and second to two digits, for example 9 becomes 09.
        lblCurTime.Text = $"{Now.Year}년 {Now.Month}월 {Now.Day}일 {Now.Hour:D02}:{Now.Minute:D02}:{Now.Second:D02}"
    End Sub

    ''' <summary>
    ''' Plays only when the grid has rows and at least one is selected. Alarm울림모드 runs first so the
    ''' repeat setting follows the current option.
    ''' </summary>
    Public Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        If grdAlarm.RowCount >= 1 Then

            Dim intSelRow As Integer

            Alarm울림모드()

            intSelRow = grdAlarm.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If intSelRow >= 1 Then
                If intSelRow = 1 Then
                    ' Column 4 is the hidden sound column, and the literal "기본소리" selects the
                    ' default sound instead of a file path.
                    If Trim(grdAlarm.Item(4, grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "기본소리" Then
                        strMP3FilePath = str알람기본소리
                    Else
                        strMP3FilePath = grdAlarm.Item(4, grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value

                    End If

                End If
                norrarixMP3.Play_MP3(strMP3FilePath)
            End If


        End If
    End Sub

    Private Sub btnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Pause_MP3()
        End If

    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Stop_MP3()
        End If
    End Sub

    Private Sub frmAlarm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        TopMost = False
    End Sub

    ''' <summary>
    ''' Stops the player whether it is running or paused. It clears FrmLd_plag before Dispose so
    ''' later Move events do not write the position.
    ''' </summary>
    Private Sub frmAlarm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If norrarixMP3.playerStatus = Player_Status.Running _
                Or norrarixMP3.playerStatus = Player_Status.Paused Then
                norrarixMP3.Stop_MP3()
            End If
            FrmLd_plag = False
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' The position is set while FrmLd_plag is still False, so the Move event raised by setting
    ''' Location is not saved back to the ini file.
    ''' </summary>
    Private Sub frmAlarm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Dim ix, iy As Integer

            ' A negative X resets both coordinates to 0. Otherwise each coordinate is clamped at 0
            ' on its own, so an ini Y of "-5" gives 0. A non-numeric value makes CDbl throw, and
            ' the catch places the form at 0,0.
            If Val(ReadIni(IniFileName, "fsched", "AlarmPoX", "0")) < 0 Then
                ix = 0 : iy = 0
            Else
                ' IIf evaluates both branches, and the ini string is converted to Integer by the
                ' assignment.
                ix = IIf(CDbl(ReadIni(IniFileName, "fsched", "AlarmPoX", "0")) < 0, 0, ReadIni(IniFileName, "fsched", "AlarmPoX", "0"))
                iy = IIf(CDbl(ReadIni(IniFileName, "fsched", "AlarmPoY", "0")) < 0, 0, ReadIni(IniFileName, "fsched", "AlarmPoY", "0"))
            End If

            Me.Location = New System.Drawing.Point(ix, iy)

        Catch ex As Exception

            Me.Location = New System.Drawing.Point(0, 0)

        End Try

        norrarixMP3 = New clsMp3
        Alarm울림모드()

        GrdAlarm초기화()

        ' The order of these items matters because btn연기확인_Click maps SelectedIndex to minutes: 0
        ' to 5, 4 to 60, and 10 to 2880.
        With Me.cmbAlarmDelay.Items
            .Add("5분뒤")
            .Add("10분뒤")
            .Add("15분뒤")
            .Add("30분뒤")
            .Add("1시간뒤")
            .Add("2시간뒤")
            .Add("4시간뒤")
            .Add("8시간뒤")
            .Add("12시간뒤")
            .Add("24시간뒤")
            .Add("48시간뒤")
        End With

        cmbAlarmDelay.SelectedIndex = 0


        ' The timers start last, once the player, the options and the grid all exist.
        Timer1.Enabled = True
        Timer2.Enabled = True
        FrmLd_plag = True

    End Sub


    ''' <summary>
    ''' Reads only the first T_Option row. If no row is returned, the previous values stay. It must
    ''' run after norrarixMP3 is created; otherwise setting bRepeat throws and a message box shows
    ''' the error.
    ''' </summary>
    Public Sub Alarm울림모드()
        Try
            If Db_Open_Plag = False Then
                DbOpen()
            End If

            Dim adordc1 As OleDb.OleDbDataReader
            adordc1 = db.ExecuteReader("Select f_알람울림모드, f_알람기본소리 from T_Option")

            If adordc1.Read Then
                str울림모드 = adordc1("f_알람울림모드")

                ' Only the first four characters are compared, so any value that starts with
                ' "기본파일" selects the bundled bell.wav.
                If Strings.Left(adordc1("f_알람기본소리"), 4) = "기본파일" Then
                    str알람기본소리 = My.Application.Info.DirectoryPath & "\bell.wav"
                Else
                    str알람기본소리 = adordc1("f_알람기본소리")
                End If
            End If
            adordc1.Close()

            If str울림모드 = "1" Then
                norrarixMP3.bRepeat = False
            Else
                norrarixMP3.bRepeat = True
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Column 3 holds the set time as 14 digits, year, month, day, hour, minute and second, which
    ''' Alarm몇분전 and grdAlarm_MouseUp parse. Column 5 holds the kind ("일정" or "매일의알람"), and column 6
    ''' holds "9" for a row that already has a delay record.
    ''' </summary>
    Private Sub GrdAlarm초기화()
        grdAlarm.Rows.Clear()
        grdAlarm.ColumnCount = 7

        With grdAlarm
            .Name = "grdAlarm"

            .Columns(0).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False

            .Columns(1).Width = .Width * 0.7
            .Columns(2).Width = .Width * 0.15
            .Columns(2).Width = .Width * 0.15

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = True
            .Columns(0).Name = "id"
            .Columns(1).Name = "내용"
            .Columns(2).Name = "남은시간"
            .Columns(3).Name = "설정시간"
            .Columns(4).Name = "알람소리"
            .Columns(5).Name = "구분"       '호출자료
            .Columns(6).Name = "구분2"      '매일의일정과 구분 매일의알람인 경우 9로세팅

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' MultiSelect lets the snooze and dismiss buttons handle several rows at once.
            .MultiSelect = True
            .BackgroundColor = Color.Honeydew
        End With

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Alarm몇분전()
    End Sub

    ''' <summary>
    ''' Writes into column 2 the minutes between each row's set time and now. It also clears TopMost
    ''' on every tick.
    ''' </summary>
    Public Sub Alarm몇분전()

        Dim i As Int16, mm As Int32, mmm As Int32, mm2 As Int32
        Dim str1 As String, str2 As String
        Dim dt1 As Date, dt2 As Date, dt3 As String

        Try
            TopMost = False

            If grdAlarm.RowCount.ToString = 0 Then Exit Sub

            For i = 0 To (grdAlarm.RowCount.ToString - 1)
                If (Trim(grdAlarm(3, i).Value) <> "") Then      '빈셀은 매일의 일정

                    ' Each Mid slice goes through Val, so "07" becomes 7, and the joined text is
                    ' converted implicitly to Date. Malformed text throws and shows a message box.
                    dt1 = Val(Mid(grdAlarm(3, i).Value, 1, 4)) & "-" & Val(Mid(grdAlarm(3, i).Value, 5, 2)) & "-" & Val(Mid(grdAlarm(3, i).Value, 7, 2)) & " " _
                                 & Val(Mid(grdAlarm(3, i).Value, 9, 2)) & ":" & Val(Mid(grdAlarm(3, i).Value, 11, 2)) & ":" & Val(Mid(grdAlarm(3, i).Value, 13, 2))
                    ' Rebuilding now from its parts drops fractions of a second, so the difference
                    ' depends on whole seconds only.
                    dt2 = CDate(Now.Date.Year & "-" & Now.Date.Month & "-" & Now.Date.Day & " " & Now.TimeOfDay.Hours & ":" & Now.TimeOfDay.Minutes & ":" & Now.TimeOfDay.Seconds)

                    ' The difference is now minus set time. For example, a set time of 10:00:00
                    ' with now at 08:30:00 gives mmm = -90, and \ truncates toward zero, so mm =
                    ' -1 and mm2 = -30.
                    mmm = CInt(DateDiff(DateInterval.Minute, dt1, dt2))     '계산1
                    mm = mmm \ 60                                           '계산2 : 몇시간
                    mm2 = mmm Mod 60                                        '계산3 : 몇분이 남았는지?

                    ' Negative parts are shown as positive, so -90 becomes "1시간 30분 전" and 125
                    ' becomes "2시간 5분 지남". A zero part is omitted, so 60 gives "1시간 지남".
                    If mm = 0 Then str1 = "" Else str1 = IIf(mm < 0, 0 - mm, mm) & "시간 "
                    If mm2 = 0 Then str2 = "" Else str2 = IIf(mm2 < 0, 0 - mm2, mm2) & "분 "
                    If mmm < 0 Then
                        dt3 = str1 & str2 & "전"
                    ElseIf mmm = 0 Then
                        dt3 = "지금"
                    Else
                        dt3 = str1 & str2 & "지남"
                    End If

                    grdAlarm(2, i).Value = dt3
                End If

            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub grdAlarm_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdAlarm.CellContentClick

    End Sub

    ''' <summary>
    ''' Shows the one selected row's content and its set time split into year, month, day, hour,
    ''' minute and second labels. An empty set time shows nothing, and several selected rows show
    ''' only their count.
    ''' </summary>
    Private Sub grdAlarm_MouseUp(sender As Object, e As MouseEventArgs) Handles grdAlarm.MouseUp


        Dim i As Int32, strDt As String

        Try
            i = grdAlarm.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If i < 1 Then
                Lbl내용.Text = ""
                Lbl설정시간.Text = ""
            ElseIf i = 1 Then
                Lbl내용.Text = grdAlarm.Item(1, grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
                strDt = grdAlarm.Item(3, grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
                If strDt = "" Then
                    Lbl설정시간.Text = ""
                Else
                    Lbl설정시간.Text = Mid(strDt, 1, 4) & "년 " & Mid(strDt, 5, 2) & "월 " & Mid(strDt, 7, 2) & "일 " & Mid(strDt, 9, 2) & "시 " & Mid(strDt, 11, 2) & "분 " & Mid(strDt, 13, 2) & "초"
                End If

            ElseIf i > 1 Then
                Lbl내용.Text = ""
                Lbl설정시간.Text = i & "개의 항목이 선택되었습니다."
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


    ''' <summary>
    ''' Snoozes the selected rows by the chosen delay. Each handled row is written to the database
    ''' and removed from the grid. Save_DateHourUpdate and FrmMain.Grd오늘알람조회 then run, and the form
    ''' closes if no rows remain.
    ''' </summary>
    Private Sub btn연기확인_Click(sender As Object, e As EventArgs) Handles btn연기확인.Click


        Dim i As Integer, str연기, ju As String, str알람시간 As String
        Dim iTime As Int16, iRow As Int16, k As Int16


        Try
            i = grdAlarm.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If i < 1 Then
                MsgBox("선택된 항목이 없습니다.")
                Exit Sub

            ElseIf i = 1 Then

                Select Case cmbAlarmDelay.SelectedIndex
                    Case 0 : iTime = 5
                    Case 1 : iTime = 10
                    Case 2 : iTime = 15
                    Case 3 : iTime = 30
                    Case 4 : iTime = 60
                    Case 5 : iTime = 120
                    Case 6 : iTime = 240
                    Case 7 : iTime = 480
                    Case 8 : iTime = 720
                    Case 9 : iTime = 1440
                    Case 10 : iTime = 2880
                    Case Else
                        ' With no list item selected, the index is -1 and Val reads the typed
                        ' text, so "7" gives 7 minutes. iTime is Int16, so values above 32767
                        ' throw.
                        iTime = Val(cmbAlarmDelay.Text)
                End Select

                str알람시간 = fun알람시간계산(iTime)

                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                iRow = grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                str연기 = grdAlarm(0, iRow).Value

                ' A "일정" row updates its T_HalAlarm record by id. A "매일의알람" row updates an
                ' existing T_Mailalarmdelay record when column 6 is "9"; otherwise it inserts a
                ' new delay record keyed by the row's code and set time.
                If grdAlarm(5, iRow).Value = "일정" Then
                    ju = "Update T_HalAlarm set f_알람시간 = '" & str알람시간 & "'" & "where str(f_id) = '" & Str(str연기) & "'"
                    db.ExecuteNonQuery(ju)

                ElseIf grdAlarm(5, iRow).Value = "매일의알람" Then

                    If grdAlarm(6, iRow).Value = "9" Then
                        ju = "Update T_Mailalarmdelay set f_알람시간 = '" & str알람시간 & "'" & "where str(f_id) = '" & Str(str연기) & "'"
                        db.ExecuteNonQuery(ju)

                    Else
                        ju = "insert into T_Mailalarmdelay (f_매일알람코드, f_알람시간, f_설정시간)" _
                         & "values ('" + Replace(str연기, "'", "''") + "','" + str알람시간 + "','" + Replace(Convert.ToString(grdAlarm(3, iRow).Value), "'", "''") + "')"
                        db.ExecuteNonQuery(ju)
                    End If
                End If

                ' The row is removed whatever its kind, even when no database statement ran.
                grdAlarm.Rows.RemoveAt(iRow)

            ElseIf i > 1 Then

                iRow = grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                ' The upper bound is read once at loop entry. Each removal shifts the next row up
                ' into iRow, so iRow advances only when a row is kept because it is not selected
                ' or its kind is neither "일정" nor "매일의알람".
                For k = iRow To grdAlarm.Rows.GetLastRow(DataGridViewElementStates.Selected)

                    Select Case cmbAlarmDelay.SelectedIndex
                        Case 0 : iTime = 5
                        Case 1 : iTime = 10
                        Case 2 : iTime = 15
                        Case 3 : iTime = 30
                        Case 4 : iTime = 60
                        Case 5 : iTime = 120
                        Case 6 : iTime = 240
                        Case 7 : iTime = 480
                        Case 8 : iTime = 720
                        Case 9 : iTime = 1440
                        Case 10 : iTime = 2880
                        Case Else
                            iTime = Val(cmbAlarmDelay.Text)
                    End Select

                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    str알람시간 = fun알람시간계산(iTime)
                    str연기 = grdAlarm(0, iRow).Value

                    ' An unselected row between the first and last selected rows is kept and
                    ' skipped over.
                    If Not grdAlarm.Rows(iRow).Selected Then
                        iRow += 1
                    ElseIf grdAlarm(5, iRow).Value = "일정" Then
                        ju = "Update T_HalAlarm set f_알람시간 = '" & str알람시간 & "'" & "where str(f_id) = '" & Str(str연기) & "'"
                        db.ExecuteNonQuery(ju)
                        grdAlarm.Rows.RemoveAt(iRow)

                    ElseIf grdAlarm(5, iRow).Value = "매일의알람" Then

                        If grdAlarm(6, iRow).Value = "9" Then
                            ju = "Update T_Mailalarmdelay set f_알람시간 = '" & str알람시간 & "'" & "where str(f_id) = '" & Str(str연기) & "'"
                            db.ExecuteNonQuery(ju)

                        Else
                            ju = "insert into T_Mailalarmdelay (f_매일알람코드, f_알람시간, f_설정시간)" _
                             & "values ('" + Replace(str연기, "'", "''") + "','" + str알람시간 + "','" + Replace(Convert.ToString(grdAlarm(3, iRow).Value), "'", "''") + "')"
                            db.ExecuteNonQuery(ju)
                        End If

                        grdAlarm.Rows.RemoveAt(iRow)
                    Else
                        iRow += 1
                    End If

                Next
            End If


            ' Runs after both the single-row and multi-row branches, but not after the early exit
            ' for an empty selection.
            Save_DateHourUpdate()


            FrmMain.Grd오늘알람조회()


            If grdAlarm.RowCount.ToString = 0 Then
                Me.Close()
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the Dtp알람계산 control as scratch space and overwrites its value. Seeding it with now cut
    ''' to whole seconds, then adding mm2 minutes, yields 14 digits in the layout column 3 uses. For
    ''' example, 23:50:07 plus 15 rolls over to the next day at 000507.
    ''' </summary>
    Public Function fun알람시간계산(mm2 As Integer) As String
        '***개체에 기본값을 확인할수 없어서 다음 문장이 추가됨.
        Dtp알람계산.Value = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

        Dtp알람계산.Value = DateAdd("n", mm2, Dtp알람계산.Value)

        fun알람시간계산 = Format(Dtp알람계산.Value.Year, "0000") & Format(Dtp알람계산.Value.Month, "00") & Format(Dtp알람계산.Value.Day, "00") & Format(Dtp알람계산.Value.Hour, "00") & Format(Dtp알람계산.Value.Minute, "00") & Format(Dtp알람계산.Value.Second, "00")

    End Function

    ''' <summary>
    ''' Dismisses the selected rows from the grid only, with no database write, and closes the form
    ''' when the grid becomes empty.
    ''' </summary>
    Private Sub btnOneOk_Click(sender As Object, e As EventArgs) Handles btnOneOk.Click
        Dim i As Integer, j As Int16, k As Int16

        Try
            i = grdAlarm.Rows.GetRowCount(DataGridViewElementStates.Selected)


            If i < 1 Then
                MsgBox("선택된 항목이 없습니다.")
                Exit Sub
            ElseIf i = 1 Then
                j = grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' A single selected row is removed directly by its index.
                grdAlarm.Rows.RemoveAt(j)

            ElseIf i > 1 Then
                j = grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' Removing a selected row at j works because the following rows shift up into j;
                ' an unselected row is kept and j moves past it. The
                ' pass count is fixed as last minus first plus one.
                For k = j To grdAlarm.Rows.GetLastRow(DataGridViewElementStates.Selected)
                    If grdAlarm.Rows(j).Selected Then
                        grdAlarm.Rows.RemoveAt(j)
                    Else
                        j += 1
                    End If
                Next
            End If

            If grdAlarm.RowCount.ToString = 0 Then
                Me.Close()
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Dismisses every row. Removing index 0 once per row empties the grid, because the loop bound
    ''' is read a single time at entry.
    ''' </summary>
    Private Sub btnAllOk_Click(sender As Object, e As EventArgs) Handles btnAllOk.Click
        Dim i As Int16

        Try

            If grdAlarm.RowCount.ToString = 0 Then
                Me.Close()
            End If

            For i = 0 To grdAlarm.RowCount.ToString - 1
                grdAlarm.Rows.RemoveAt(0)
            Next

            If grdAlarm.RowCount.ToString = 0 Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the position only after Load has finished and only in the Normal window state, so
    ''' minimized or maximized coordinates are never stored. Load reads these keys back on the next
    ''' opening.
    ''' </summary>
    Private Sub frmAlarm_Move(sender As Object, e As EventArgs) Handles MyBase.Move

        If FrmLd_plag = True Then
            If Not Me.WindowState = FormWindowState.Minimized Then
                If Not Me.WindowState = FormWindowState.Maximized Then
                    If Me.WindowState = FormWindowState.Normal Then
                        WriteIni(IniFileName, "fsched", "AlarmPoX", Me.Location.X)
                        WriteIni(IniFileName, "fsched", "AlarmPoY", Me.Location.Y)
                    End If
                End If
            End If
        End If

    End Sub

End Class
