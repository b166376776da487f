' Drives the main form's clock and its view switching. Tmr알람.Tick builds the current time as a
' six-digit HHmmss string. That string triggers the midnight refresh, rotates the phrase at the
' cycle read from the ini file, and fires every row of Grd오늘알람 whose stored time equals the
' current yyyyMMddHHmmss. The two str타이머초단위체크 fields remember the last second already handled, so
' a second that more than one tick reads as the same acts only once. Menu and toolbar clicks route
' to the Go methods, which hide the other open view forms and show the chosen one maximized,
' guarded by bln화면전환실행중.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TsTxtFilter As ToolStripTextBox

    ''' <summary>
    ''' Holds the HHmmss of the last phrase change. A later tick reading the same second finds it
    ''' equal and skips Sub_Phrase; for example, two ticks at 120000 change the phrase once.
    ''' </summary>
    Dim str타이머초단위체크 As String
    ''' <summary>
    ''' Set to "000000" when the midnight block runs. It is changed to "999999" at the tick that
    ''' reads 000100, so that the next midnight compares unequal again and the block can run once
    ''' more.
    ''' </summary>
    Dim str타이머초단위체크_자정 As String


    Private Sub Tmr알람_Tick(sender As Object, e As EventArgs) Handles Tmr알람.Tick
        Dim rtn시분초 As String
        ' Each part is zero-padded to two digits, so 9:05:07 gives "090507". The later Mid calls
        ' use positions 1, 3 and 5 to read the hour, minute and second.
        rtn시분초 = Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

        Dim 일자시간 As String
        Dim int루프 As Int16


        If rtn시분초 = "000000" Then   '날짜가 변경 되었을때
            If str타이머초단위체크_자정 <> rtn시분초 Then
                str타이머초단위체크_자정 = rtn시분초
                ' This runs before the scan of Grd오늘알람 at the end of this same tick, so that scan
                ' sees whatever this call loads.
                Grd오늘알람조회()

                ' The day of the month, 1 to 31, picks the icon file without zero padding. Day 7
                ' loads "\image\Dal7.ico" for both the tray icon and the form.
                Dim int일자 As Int16 = Now.Day
                Me.Nficon.Icon = New Icon(My.Application.Info.DirectoryPath & "\image\Dal" & int일자 & ".ico")
                Me.Icon = New Icon(My.Application.Info.DirectoryPath & "\image\Dal" & int일자 & ".ico")

                ' Any exception while resetting the date or syncing the child views is swallowed
                ' here, so the network steps below still run.
                Try
                    dtpMainDate.Value = Now
                    For int루프 = 0 To Me.MdiChildren.Length - 1
                        ' Children are matched only by Name. The date is then set on the default
                        ' instances FrmDaily, FrmWeekly and FrmMonthly, not on the MdiChildren
                        ' entry itself.
                        If Me.MdiChildren(int루프).Name = "FrmDaily" Then
                            FrmDaily.MCalen.SetDate(Me.dtpMainDate.Value)
                        ElseIf Me.MdiChildren(int루프).Name = "FrmWeekly" Then
                            FrmWeekly.WeekCalen.SetDate(Me.dtpMainDate.Value)
                        ElseIf Me.MdiChildren(int루프).Name = "FrmMonthly" Then
                            FrmMonthly.DtpMdate.Value = Me.dtpMainDate.Value
                        End If
                    Next


                Catch ex As Exception

                End Try

                '공휴일 및 경조사 행사일에 휴무일 설정 정보 txt 파일로 가져와 길이가 매우 길경우 온라인 업뎃 사이트 재접속 경고문 각날자별 가져오기
                bln특기사항알림 = False
                ' With no network, the page loads, the text download and the MainRunYmd write are
                ' all skipped for this midnight.
                If My.Computer.Network.IsAvailable Then
                    ' Navigate returns before the page has loaded, so these calls do not hold up
                    ' the tick.
                    Me.WebBrowserDayAll.Navigate(New System.Uri("http://www.scheduler-notice.example/dayall.php"))
                    Me.WebBrowserDayOnce.Navigate(New System.Uri("http://www.scheduler-notice.example/dayonce.php"))

                    '2020년 02월 01일 업뎃 완료
                    Me.WebBrowserMainOnce20200201.Navigate(New System.Uri("http://www.scheduler-notice.example/hcounter_main_once_20200201_460.php"))
                    '2020년 06월 04일 업뎃 완료
                    Me.WebBrowserMainOnce20200101.Navigate(New System.Uri("http://www.scheduler-notice.example/hcounter_main_once_20200605_471.php"))
                    '2020년 11월 20일 업뎃 완료
                    Me.WebBrowserMainOnce20201120.Navigate(New System.Uri("http://www.scheduler-notice.example/hcounter_main_once_20201120_476.php"))


                    ' The date as yyyyMMdd, the form later written to the ini file.
                    Dim f As String = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
                    ' A failed read, as at start-up, skips the rest of this block; the tick goes on.
                    Try
                        Dim web As New System.Net.WebClient
                        web.Encoding = System.Text.Encoding.UTF8 ''앞에 문자열도 10/294/343 나옴
                        ' DownloadString waits on the UI thread until the reply arrives or an
                        ' exception ends the Try.
                        Dim str버전문자열 As String = web.DownloadString("http://www.scheduler-notice.example/fsver.txt")

                        ' A reply longer than 20 characters jumps to TickEnd. That skips not only
                        ' the ini write but also the phrase rotation and the alarm scan for this
                        ' tick, so alarms due at 000000 are not raised in it.
                        If Len(str버전문자열) > 20 Then GoTo TickEnd   '20자 이하가 아니면 메일로 경고를 보낸것 임
                        ' A reply whose first character is "0" opens the info page. Execution then
                        ' continues to the ini write.
                        If Mid(str버전문자열, 1, 1) = "0" Then Call Process_Start_Link("http://www.scheduler-notice.example/ver/inforpage.php") '### 한번만 경고 -> 이파일에서 건너뜀

                        ' Reached only when the download succeeded and the reply was 20 characters
                        ' or fewer.
                        WriteIni(IniFileName, "fsched", "MainRunYmd", f)   '최근시작날짜를 적어두면 3번째 부터는 구글통합 검색을 한번도 하지 않았을때 실행횟수를 정확히 3으로 유지가능
                    Catch ex As Exception

                    End Try
                End If
            End If

        End If

        If rtn시분초 = "000100" Then
            str타이머초단위체크_자정 = "999999"
        End If

        ' Phrase rotation needs three things: the ini flag, the menu caption still reading exactly
        ' "경구변경 일시정지" (the caption itself serves as the pause state), and a form that is not
        ' minimized.
        If ReadIni(IniFileName, "fsched", "blnMaximVisible", "True") = "True" Then
            If Mnu메인경구변경정지.Text = "경구변경 일시정지" Then
                If Me.WindowState <> FormWindowState.Minimized Then
                    Dim str경구변경 As String
                    ' A missing key defaults to "1", the 10-second cycle.
                    str경구변경 = ReadIni(IniFileName, "fsched", "MaximChangeCycle", "1")

                    If str경구변경 = "0" Then   '5초마다 변경
                        ' The seconds pair is read with Val. "090515" gives 15, and 15 Mod 5 = 0,
                        ' so the phrase changes.
                        If Val(Mid(rtn시분초, 5, 2)) Mod 5 = 0 Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "1" Then   '10초마다 변경
                        ' Seconds 00, 10, 20, 30, 40 and 50 qualify.
                        If Val(Mid(rtn시분초, 5, 2)) Mod 10 = 0 Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "2" Then   '30초마다 변경
                        ' Only seconds 00 and 30 qualify.
                        If Val(Mid(rtn시분초, 5, 2)) Mod 30 = 0 Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "3" Then   '매분 변경
                        ' Any minute Mod 1 is 0, so the test comes down to the seconds being "00",
                        ' which happens once a minute.
                        If Val(Mid(rtn시분초, 3, 2)) Mod 1 = 0 And (Mid(rtn시분초, 5, 2) = "00") Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "4" Then    '10분마다 변경
                        ' Both the minute test and the seconds test must hold. For example,
                        ' "142000" passes but "142005" does not.
                        If Val(Mid(rtn시분초, 3, 2)) Mod 10 = 0 And (Mid(rtn시분초, 5, 2) = "00") Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "5" Then   '30분마다 변경
                        ' Fires at minutes 00 and 30 with seconds 00.
                        If Val(Mid(rtn시분초, 3, 2)) Mod 30 = 0 And (Mid(rtn시분초, 5, 2) = "00") Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "6" Then   '매시간 변경
                        ' Any hour Mod 1 is 0, so this fires at every mm ss = 0000, the top of
                        ' each hour.
                        If Val(Mid(rtn시분초, 1, 2)) Mod 1 = 0 And (Mid(rtn시분초, 3, 2) = "00") And (Mid(rtn시분초, 5, 2) = "00") Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "7" Then   '매일 정오, 자정때 알람
                        ' Option 7 checks two separate instants, noon here and midnight below.
                        ' Each is guarded by the same last-second field.
                        If rtn시분초 = "120000" Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                        If rtn시분초 = "000000" Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "8" Then   '매일 자정때 알람
                        ' Option 9, or any value not listed, leaves the phrase unchanged.
                        If rtn시분초 = "000000" Then
                            If str타이머초단위체크 <> rtn시분초 Then
                                str타이머초단위체크 = rtn시분초
                                Sub_Phrase()
                            End If
                        End If
                    ElseIf str경구변경 = "9" Then   '알림 안함
                    End If
                End If
            End If
        End If

        일자시간 = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & rtn시분초
        ' The scan runs only when the grid has rows.
        If Grd오늘알람.Rows.Count.ToString <> 0 Then

            '###############일자시간으로 변경

            For int루프 = 0 To Grd오늘알람.RowCount - 1
                ' Column 1 must equal the fourteen-digit yyyyMMddHHmmss exactly after trimming. An
                ' alarm stored for 14:30:00 today matches only at the tick that reads 143000.
                If 일자시간 = Trim(Grd오늘알람.Item(1, int루프).Value) Then
                    ' The row is marked "1" before the alarm window is shown. A second tick in the
                    ' same second, or a later refresh that keeps the mark, therefore does not
                    ' raise it again.
                    If Trim(Grd오늘알람.Item(5, int루프).Value) <> "1" Then  'value "1"은 설정시간이 지난것을 뜻하지만. 알람상태를 표시하는 것으로도 사용
                        Grd오늘알람.Item(5, int루프).Value = "1"
                        frmAlarm.Show()
                        frmAlarm.TopMost = True
                        If frmAlarm.WindowState = FormWindowState.Minimized Then
                            frmAlarm.WindowState = FormWindowState.Normal
                        End If
                        ' The new row goes in at index 0, so the newest alarm sits on top. It
                        ' takes source columns 0, 2, a blank, 3, 4, 6 and 7 in that order.
                        frmAlarm.grdAlarm.Rows.Insert(0, Grd오늘알람.Item(0, int루프).Value, Grd오늘알람.Item(2, int루프).Value, "", Grd오늘알람.Item(3, int루프).Value, Grd오늘알람.Item(4, int루프).Value, Grd오늘알람.Item(6, int루프).Value, Grd오늘알람.Item(7, int루프).Value)
                        ' Reads the row just inserted, so column 1 here is source column 2.
                        frmAlarm.Lbl내용.Text = frmAlarm.grdAlarm.Item(1, 0).Value '제목

                        Dim objTime As Object
                        ' Column 3 of the new row is source column 3. An empty value leaves the
                        ' label blank.
                        objTime = frmAlarm.grdAlarm.Item(3, 0).Value
                        If objTime = "" Then
                            frmAlarm.Lbl설정시간.Text = ""
                        Else
                            ' The value is cut as yyyyMMddHHmmss, with each part followed by its
                            ' unit character. A shorter value yields empty pieces from Mid instead
                            ' of an error.
                            frmAlarm.Lbl설정시간.Text = Mid(objTime, 1, 4) & "년 " & Mid(objTime, 5, 2) & "월 " & Mid(objTime, 7, 2) & "일 " & Mid(objTime, 9, 2) & "시 " & Mid(objTime, 11, 2) & "분 " & Mid(objTime, 13, 2) & "초"
                        End If

                        ' The selection is reset to row 0 before the play handler is called, so
                        ' the new alarm is the selected row when it runs.
                        frmAlarm.grdAlarm.ClearSelection()
                        frmAlarm.grdAlarm.Rows(0).Selected = True
                        ' The click handler is called directly with Nothing for both arguments, so
                        ' it runs without a real click.
                        frmAlarm.btnPlay_Click(Nothing, Nothing)

                        frmAlarm.Display_Position()
                        Call frmAlarm.Alarm몇분전()
                    End If
                End If
            Next
        End If

' Target of the GoTo on a long version reply. Everything after the midnight block is skipped for
' that tick.
TickEnd:
    End Sub

    '통합검색 창의 정리된 검색결과에서 필요시 클리어 
    Private Sub FilterMenu_Click(sender As Object, e As EventArgs) Handles FilterMenu.Click
        ' The filter text is cleared before the modal filter dialog opens. ShowDialog blocks until
        ' that dialog closes.
        TsTxtFilter.Text = ""
        frmFilter.ShowDialog()
    End Sub


    Private Sub 주간보기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Mnu주간보기.Click
        ' Menu items and toolbar buttons call the same Go methods, so both paths switch views the
        ' same way.
        Call Go주별보기()
    End Sub

    Private Sub Mnu일간보기_Click(sender As Object, e As EventArgs) Handles Mnu일간보기.Click
        Call Go일별보기()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        ' Shown modally with this form as owner. The second argument goes to frmOption's own
        ' two-argument ShowDialog.
        frmOption.ShowDialog(Me, 0)
    End Sub

    Private Sub TbtnDaily_Click(sender As Object, e As EventArgs) Handles TbtnDaily.Click
        Call Go일별보기()
    End Sub

    Private Sub TbtnWeekly_Click(sender As Object, e As EventArgs) Handles TbtnWeekly.Click
        Call Go주별보기()
    End Sub

    Private Sub TbtnMonthly_Click(sender As Object, e As EventArgs) Handles TbtnMonthly.Click
        Call Go월별보기()
    End Sub

    Private Sub TbtnFind_Click(sender As Object, e As EventArgs) Handles TbtnFind.Click
        Call Go통합검색()
    End Sub

    Public Sub Go일별보기()
        Try
            ' While one switch is under way, any other Go call that checks this flag returns at
            ' once.
            If bln화면전환실행중 = True Then Return     '중복실행방지
            bln화면전환실행중 = True

            Dim i As Int16
            ' The names are copied into an array first, so the hide loop works on a snapshot of
            ' the open forms rather than on the live collection.
            Dim str폼이름() As String = New String(My.Application.OpenForms.Count - 1) {}   '선언문에서는 0부터 시작함 
            Dim f As Form
            i = 0
            For Each f In My.Application.OpenForms
                str폼이름(i) = f.Name
                i = i + 1
            Next

            For i = 0 To str폼이름.Length - 1
                Dim strForm As String = str폼이름(i)
                ' Only forms found open are touched. Referencing a default instance that is not
                ' open would create it just to hide it. The target view is not in this list.
                Select Case strForm
                    Case Is = "FrmWeekly"
                        FrmWeekly.Visible = False
                    Case Is = "FrmMonthly"
                        FrmMonthly.Visible = False
                    Case Is = "frmFind"
                        frmFind.Visible = False
                End Select
            Next

            ' The flag is cleared before the target is shown. Events raised while it becomes
            ' visible and maximized can therefore start another switch.
            bln화면전환실행중 = False

            FrmDaily.Visible = True
            If FrmDaily.WindowState <> FormWindowState.Maximized Then
                FrmDaily.WindowState = FormWindowState.Maximized
            End If

            '  기본적으로 각 그리드 넓이가 변경되지 않았으면 재조정할 필요가 없음
            Call FrmDaily.Grd할일칼럼넓이와보이기()
            Call FrmDaily.Grd추진칼럼넓이와보이기()
            Call FrmDaily.Grd특기칼럼넓이와보이기()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub


    Public Sub Go주별보기()
        Try
            If bln화면전환실행중 = True Then Return     '중복실행방지
            bln화면전환실행중 = True

            Dim i As Int16
            Dim str폼이름() As String = New String(My.Application.OpenForms.Count - 1) {}   '선언문에서는 0부터 시작함 
            Dim f As Form
            i = 0
            For Each f In My.Application.OpenForms
                str폼이름(i) = f.Name
                i = i + 1
            Next

            For i = 0 To str폼이름.Length - 1
                Dim strForm As String = str폼이름(i)
                Select Case strForm
                    Case Is = "FrmDaily"
                        FrmDaily.Visible = False
                    Case Is = "FrmMonthly"
                        FrmMonthly.Visible = False
                    Case Is = "frmFind"
                        frmFind.Visible = False
                End Select
            Next

            bln화면전환실행중 = False

            ' The flag is True only while FrmWeekly is being shown and maximized, and False again
            ' right after.
            blnWeeklyToolbaView = True
            FrmWeekly.Visible = True
            If FrmWeekly.WindowState <> FormWindowState.Maximized Then
                FrmWeekly.WindowState = FormWindowState.Maximized
            End If
            blnWeeklyToolbaView = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the other views, with FrmMonthly as the target.
    ''' </summary>
    Public Sub Go월별보기()
        Try
            If bln화면전환실행중 = True Then Return     '중복실행방지
            bln화면전환실행중 = True

            Dim i As Int16
            Dim str폼이름() As String = New String(My.Application.OpenForms.Count - 1) {}   '선언문에서는 0부터 시작함 
            Dim f As Form
            i = 0
            For Each f In My.Application.OpenForms
                str폼이름(i) = f.Name
                i = i + 1
            Next

            For i = 0 To str폼이름.Length - 1
                Dim strForm As String = str폼이름(i)
                Select Case strForm
                    Case Is = "FrmDaily"
                        FrmDaily.Visible = False
                    Case Is = "FrmWeekly"
                        FrmWeekly.Visible = False
                    Case Is = "frmFind"
                        frmFind.Visible = False
                End Select
            Next

            bln화면전환실행중 = False

            ' As with the weekly flag, this is True only during the show and maximize steps.
            blnMonthToolbaView = True
            FrmMonthly.Visible = True
            If FrmMonthly.WindowState <> FormWindowState.Maximized Then
                FrmMonthly.WindowState = FormWindowState.Maximized
            End If
            blnMonthToolbaView = False


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub


    Public Sub Go통합검색()
        Try
            If bln화면전환실행중 = True Then Return     '중복실행방지
            bln화면전환실행중 = True

            ' The filter is cleared whenever the search view is entered.
            TsTxtFilter.Text = ""
            Dim i As Int16
            Dim str폼이름() As String = New String(My.Application.OpenForms.Count - 1) {}   '선언문에서는 0부터 시작함 
            Dim f As Form
            i = 0
            For Each f In My.Application.OpenForms
                str폼이름(i) = f.Name
                i = i + 1
            Next

            ' frmFind is the target here, so it is left out of the hide list.
            For i = 0 To str폼이름.Length - 1
                Dim strForm As String = str폼이름(i)
                Select Case strForm
                    Case Is = "FrmDaily"
                        FrmDaily.Visible = False
                    Case Is = "FrmWeekly"
                        FrmWeekly.Visible = False
                    Case Is = "FrmMonthly"
                        FrmMonthly.Visible = False
                End Select
            Next

            bln화면전환실행중 = False

            frmFind.Visible = True
            If frmFind.WindowState <> FormWindowState.Maximized Then
                frmFind.WindowState = FormWindowState.Maximized
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Modal, with no switch guard. The trash dialog blocks this form until closed, and any
    ''' exception is reported in a message box.
    ''' </summary>
    Public Sub Go휴지통()
        Try
            TsTxtFilter.Text = ""
            FrmRecycle.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
    Private Sub TbtnHoliday_Click(sender As Object, e As EventArgs) Handles TbtnHoliday.Click
        Call HolidayShow()
    End Sub

    ''' <summary>
    ''' Clears the filter and then opens the holiday dialog modally. Unlike the Go methods, this
    ''' routine has no Try.
    ''' </summary>
    Public Sub HolidayShow()
        TsTxtFilter.Text = ""
        frmHoliday.ShowDialog()
    End Sub
End Class
