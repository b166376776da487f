' Saves the option form's settings and applies them to the running program. ChangeSave first
' writes font, tooltip and weekend-column keys to the INI file. It then builds two UPDATE
' statements for T_Option and T_Option2 from the controls and writes more INI keys. Next it sets
' or removes the Windows Run value and refreshes whichever MDI child of FrmMain is active.
' Save_DateHourUpdate is called last. Each of the two Try blocks reports its own failure, so an
' error in the INI block does not stop the database block.
Imports FreeScheduler.mdl1

Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments. Everything it saves is read from this form's controls, and the results
    ''' go to the INI file, the database, the registry, globals and FrmMain's child forms.
    ''' </summary>
    Private Sub ChangeSave()

        ' All three flags start True. Later, only the branch for the active child resets its own
        ' flag to False after refreshing that form directly, so the other two stay True.
        Opt수정일별 = True
        Opt수정주별 = True
        Opt수정월별 = True

        '*************************************************************
        Try
            ' The style is saved from the label's Tag, not its Text, so whatever object the Tag
            ' holds is what WriteIni receives.
            WriteIni(IniFileName, "fsched", "DayWeekMonthFontName", LblFontName.Text)
            WriteIni(IniFileName, "fsched", "DayWeekMonthFontSize", LblFontSize.Text)
            WriteIni(IniFileName, "fsched", "DayWeekMonthFontStyle", LblFontStyle.Tag)

            WriteIni(IniFileName, "fsched", "blnTaskAddStartSecondView", chk일정초표시.Checked)
            WriteIni(IniFileName, "fsched", "blnTaskAddCursorTextbox", chk일정추가커서위치내용.Checked)
            WriteIni(IniFileName, "fsched", "strTooltipPopDelay", cmbTooltipPopDelay.Text)

            ' Encodes the weekly weekend column choice as "1", "2" or "3" for the three named
            ' buttons. Any other state writes "9", which matches the default used when the key is
            ' read back below.
            If Rbtn주별토일칸_숨김.Checked = True Then
                WriteIni(IniFileName, "fsched", "Weekly_SatSum_Width", "1")
            ElseIf Rbtn주별토일칸1_2.Checked = True Then
                WriteIni(IniFileName, "fsched", "Weekly_SatSum_Width", "2")
            ElseIf Rbtn주별토일칸1_3.Checked = True Then
                WriteIni(IniFileName, "fsched", "Weekly_SatSum_Width", "3")
            Else
                WriteIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9")
            End If

            If Rbtn월별토일칸_숨김.Checked = True Then
                WriteIni(IniFileName, "fsched", "Month_SatSum_Width", "1")
            ElseIf Rbtn월별토일칸1_2.Checked = True Then
                WriteIni(IniFileName, "fsched", "Month_SatSum_Width", "2")
            ElseIf Rbtn월별토일칸1_3.Checked = True Then
                WriteIni(IniFileName, "fsched", "Month_SatSum_Width", "3")
            Else
                WriteIni(IniFileName, "fsched", "Month_SatSum_Width", "9")
            End If

            ' Reads back the key just written and re-checks the matching button. A missing key
            ' falls back to "9", which checks Rbtn주별토일칸_동일. Only the weekly setting is read back
            ' here.
            If ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "1" Then
                Rbtn주별토일칸_숨김.Checked = True
            ElseIf ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "2" Then
                Rbtn주별토일칸1_2.Checked = True
            ElseIf ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "3" Then
                Rbtn주별토일칸1_3.Checked = True
            Else
                Rbtn주별토일칸_동일.Checked = True
            End If
        Catch ex As Exception
            ' A failure here is only reported; execution still continues into the database block
            ' below.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

        ' Option 저장
        '*************************************************************
        Try
            Dim sTmp As String
            ' Keeps "일별" only when none of the three start buttons is checked; otherwise it
            ' becomes "day", "week" or "month".
            Dim strFirstscreen As String = "일별"
            Dim strMaximBasicAlarmFileName1 As String = ""
            Dim strMaximBasicAlarmFileName2 As String = ""
            Dim sCname As String
            Dim sDefaultAlarm As String
            Dim strPhrase_AralmTime As String = ""
            Dim strPhrase_Sort As String = ""
            '*****************************************************************************************************
            If Val(txt경구높이.Value) < 1 Or Val(txt경구높이.Value) > 4 Then
                ' Any value outside 1 to 4 is reset to 1. For example, 0 or 5 becomes 1, while 3
                ' is kept.
                txt경구높이.Value = 1
            End If

            If rbtn일별시작.Checked = True Then
                strFirstscreen = "day"
            ElseIf rbtn주별시작.Checked = True Then
                strFirstscreen = "week"
            ElseIf rbtn월별시작.Checked = True Then
                strFirstscreen = "month"
            End If


            ' When the basic-file button is selected, the literal prefix "기본파일" is put before the
            ' trimmed text; otherwise only the trimmed text is stored. The same rule applies to
            ' the second sound below.
            If rbtn기본파일.Checked = True Then
                strMaximBasicAlarmFileName1 = "기본파일" & Trim(txtAlarm.Text)
            Else
                strMaximBasicAlarmFileName1 = Trim(txtAlarm.Text)
            End If
            If rbtn특기기본파일.Checked = True Then
                strMaximBasicAlarmFileName2 = "기본파일" & Trim(txt특기알람.Text)
            Else
                strMaximBasicAlarmFileName2 = Trim(txt특기알람.Text)
            End If
            ' Maps the five sort buttons to "1" through "5". If no button is checked, the code
            ' falls back to "1".
            If rbtn추진정렬우선순위.Checked = True Then
                strPhrase_AralmTime = "1"
            ElseIf rbtn추진정렬입력일시.Checked = True Then
                strPhrase_AralmTime = "2"
            ElseIf rbtn추진정렬시작일시.Checked = True Then
                strPhrase_AralmTime = "3"
            ElseIf rbtn추진정렬예정일시.Checked = True Then
                strPhrase_AralmTime = "4"
            ElseIf rbtn추진정렬내용.Checked = True Then
                strPhrase_AralmTime = "5"
            Else
                strPhrase_AralmTime = "1"
            End If
            ' Same scheme with four codes, "1" through "4", and "1" as the fallback.
            If rbtn일정정렬시간.Checked = True Then
                strPhrase_Sort = "1"
            ElseIf rbtn일정정렬우선순위.Checked = True Then
                strPhrase_Sort = "2"
            ElseIf Rbtn일정정렬시간내용.Checked = True Then
                strPhrase_Sort = "3"
            ElseIf Rbtn일정정렬내용.Checked = True Then
                strPhrase_Sort = "4"
            Else
                strPhrase_Sort = "1"
            End If
            '*****************************************************************************************************

            If Db_Open_Plag = False Then
                ' The reader below needs an open connection, so DbOpen runs only when Db_Open_Plag
                ' says it is not open yet.
                DbOpen()
            End If
            Dim sCodeReader As OleDb.OleDbDataReader
            ' The trimmed category name has single quotes doubled, so O'Neil becomes O''Neil
            ' inside the SQL literal. If several rows match, only the first one read is used.
            sCodeReader = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Trim(cmb카테고리.Text).Replace("'", "''") & "' order by f_이름")
            If sCodeReader.Read = True Then
                sCname = sCodeReader("f_코드")
            Else
                ' No matching category gives the code "i0".
                sCname = "i0"
            End If
            ' The reader is closed before any further command is run through db.
            sCodeReader.Close()

            ' Index 0 and any index outside 0 to 9 keep "000n", and indexes 1 to 8 pick fixed
            ' codes. Index 9 joins the two text boxes, each formatted to two digits: "7" and "5"
            ' give "0705", and non-numeric text gives "00".
            sDefaultAlarm = "000n"
            If cmb알람.SelectedIndex = 0 Then
                sDefaultAlarm = "000n"
            ElseIf cmb알람.SelectedIndex = 1 Then
                sDefaultAlarm = "0000"
            ElseIf cmb알람.SelectedIndex = 2 Then
                sDefaultAlarm = "0003"
            ElseIf cmb알람.SelectedIndex = 3 Then
                sDefaultAlarm = "0005"
            ElseIf cmb알람.SelectedIndex = 4 Then
                sDefaultAlarm = "0010"
            ElseIf cmb알람.SelectedIndex = 5 Then
                sDefaultAlarm = "0015"
            ElseIf cmb알람.SelectedIndex = 6 Then
                sDefaultAlarm = "0030"
            ElseIf cmb알람.SelectedIndex = 7 Then
                sDefaultAlarm = "0100"
            ElseIf cmb알람.SelectedIndex = 8 Then
                sDefaultAlarm = "2400"
            ElseIf cmb알람.SelectedIndex = 9 Then
                sDefaultAlarm = Format(Val(txt알람시.Text), "00") & Format(Val(txt알람분.Text), "00")
            End If

            ' This UPDATE has no WHERE clause, so it writes every row of T_Option. Colours are
            ' stored as ARGB integers: Str adds a leading space before non-negative numbers and
            ' Trim removes it, while opaque white gives "-1". Free text has single quotes doubled.
            ' f_완료시글자색 is stored empty when Rbtn완료줄 is checked.
            sTmp = "Update T_Option set f_완료시글자색 = '" & IIf(Rbtn완료줄.Checked = True, "", Trim(Str(Lbl완료색.BackColor.ToArgb))) & "'," & "f_알람울림모드 = '" & IIf(rbtnAlarm1.Checked = True, "1", "9") & "'," & "f_일정내용한줄 = '" & IIf(Chk일정내용한줄.Checked = True, "1", "0") & "'," &
                  "f_일간달력주번표시 = '" & IIf(chk일간주번호.Checked = True, "1", "0") & "'," &
                 "f_주간보기일토 = '" & IIf(rbtn주간일토.Checked = True, "1", "0") & "'," &
                 "f_주간일정내용한줄 = '" & IIf(chk주간일정한줄.Checked = True, "1", "0") & "'," &
                 "f_주간시간표시 = '" & IIf(chk주간시간표시.Checked = True, "1", "0") & "'," &
                 "f_주간달력주번표시 = '" & IIf(chk주간주번호.Checked = True, "1", "0") & "'," &
                 "f_월간일정내용한줄 = '" & IIf(chk월간일정한줄.Checked = True, "1", "0") & "'," &
                 "f_월간시간표시 = '" & IIf(chk월간시간표시.Checked = True, "1", "0") & "'," &
                 "f_알람기본소리 = '" & strMaximBasicAlarmFileName1.Replace("'", "''") & "'," &
                 "f_특기알람기본소리 = '" & strMaximBasicAlarmFileName2.Replace("'", "''") & "'," &
                 "f_일추하루종일 = '" & IIf(chk하루종일.Checked = True, "1", "0") & "'," &
                 "f_일추글자굵게 = '" & IIf(chk글자굵게.Checked = True, "1", "0") & "'," &
                 "f_일추글자색 = '" & Trim(Str(Lbl글자색.BackColor.ToArgb)) & "'," &
                 "f_일추이전예고일 = '" & Trim(Str(Val(Txt예고일1.Text))) & "'," &
                 "f_일추이후예고일 = '" & Trim(Str(Val(Txt예고일2.Text))) & "'," &
                 "f_네트워크자료갱신여부 = '" & IIf(Chk네트워크자료갱신.Checked = True, "1", "0") & "'," &
                 "f_HolidaySelect = '" & IIf(rbtnHolidayKorea.Checked = True, "1", "0") & "'," &
                 "f_일정기본내용 = '" & Trim(Txt일정기본내용.Text).Replace("'", "''") & "'," &
                 "f_추진기본내용 = '" & Trim(Txt추진기본내용.Text).Replace("'", "''") & "'," &
                 "f_일추알람 = '" & sDefaultAlarm & "'," &
                 "f_일추카테고리 = '" & sCname & "'," &
                 "f_일정정렬 = '" & strPhrase_Sort & "'," &
                 "f_추진정렬 = '" & strPhrase_AralmTime & "'," &
                 "f_트레이비번 = '" & IIf(chk트레이비번.Checked = True, "1", "0") & "'," &
                 "f_트레이종료 = '" & IIf(chk트레이종료.Checked = True, "1", "0") & "'," &
                 "f_완료추진숨김 = '" & IIf(rbtn숨김.Checked = True, "1", "0") & "'," &
                 "f_완료추진숨김일 = '" & Trim(txt완료일.Text).Replace("'", "''") & "'," &
                 "f_스케줄러이름 = '" & txtPgmName.Text.Replace("'", "''") & "'," &
                 "f_마지막일정배경색 = '" & Trim(Str(lbl배경색마지막일정.BackColor.ToArgb)) & "'," &
                 "f_홀수줄배경색 = '" & Trim(Str(lbl배경색홀수줄.BackColor.ToArgb)) & "'," &
                 "f_홀수줄배경색여부 = '" & IIf(chk배경색홀수줄.Checked = True, "1", "0") & "'," &
                 "f_특기기본글자색 = '" & Trim(Str(Lbl특기글자색.BackColor.ToArgb)) & "'," &
                 "f_추진기본글자색 = '" & Trim(Str(Lbl추진글자색.BackColor.ToArgb)) & "'," &
                 "f_추진내용한줄 = '" & IIf(Chk추진내용한줄.Checked = True, "1", "0") & "'"
            ' Runs the T_Option update; an exception here skips everything else in this block.
            db.ExecuteNonQuery(sTmp)

            ' Same pattern for T_Option2, again with no WHERE clause. f_ftp포트 and f_ftp연결모드
            ' receive the "1"/"0" flags of the two FTP checkboxes.
            sTmp = "Update T_Option2 set f_주월평일배경색 = '" & Trim(Str(lbl배경색주월평일.BackColor.ToArgb)) & "'," &
                       "f_주월오늘배경색 = '" & Trim(Str(lbl배경색주월오늘.BackColor.ToArgb)) & "'," &
                       "f_주월일요일배경색 = '" & Trim(Str(lbl배경색주월휴일.BackColor.ToArgb)) & "'," &
                       "f_월간다른달배경색 = '" & Trim(Str(lbl배경색다른달날짜.BackColor.ToArgb)) & "'," &
                       "f_특기배경색 = '" & Trim(Str(lbl배경색일특기.BackColor.ToArgb)) & "'," &
                       "f_일정배경색 = '" & Trim(Str(lbl배경색일일정.BackColor.ToArgb)) & "'," &
                       "f_추진배경색 = '" & Trim(Str(lbl배경색일추진.BackColor.ToArgb)) & "'," &
                       "f_일메모배경색 = '" & Trim(Str(lbl배경색일일메모.BackColor.ToArgb)) & "'," &
                       "f_일메모이름 = '" & Trim(txt일메모.Text).Replace("'", "''") & "'," &
                       "f_월메모이름 = '" & Trim(txt월메모.Text).Replace("'", "''") & "'," &
                 "f_메모열람확인 = '" & IIf(Chk메모비번.Checked = True, "1", "0") & "'," &
                 "f_명함열람확인 = '" & IIf(Chk주소록비번.Checked = True, "1", "0") & "'," &
                 "f_ftp포트 = '" & IIf(chkFtp화면띄움.Checked = True, "1", "0") & "'," &
                 "f_ftp연결모드 = '" & IIf(chkFtp종료시자동전송.Checked = True, "1", "0") & "'," &
                 "f_월메모배경색 = '" & Trim(Str(lbl배경색일월메모.BackColor.ToArgb)) & "'"
            ' Runs the T_Option2 update after T_Option, so a failure here leaves the first update
            ' already applied.
            db.ExecuteNonQuery(sTmp)

            ' Copies the new values into globals so running code sees them without rereading the
            ' database.
            bnl네트워크자료갱신여부 = Chk네트워크자료갱신.Checked
            StrHolidaySelect = IIf(rbtnHolidayKorea.Checked = True, "1", "0")
            FrmMain.MnuPhraseView.Checked = Chk화면상단경구.Checked

            ' The INI writes from here on happen only after both database updates succeeded.
            WriteIni(IniFileName, "fsched", "strFirstscreen", strFirstscreen)
            WriteIni(IniFileName, "fsched", "blnMaximVisible", Chk화면상단경구.Checked)
            WriteIni(IniFileName, "fsched", "MaximBackColor1", Trim(Str(Lbl경구배경색.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "MaximForeColor1", Trim(Str(Lbl경구글자색.BackColor.ToArgb)))
            ' Saves the numeric value of the box's text, trimmed of Str's leading space.
            WriteIni(IniFileName, "fsched", "MaximHeight", Trim(Str(Val(txt경구높이.Text))))
            WriteIni(IniFileName, "fsched", "blnMaximLetterBold", Chk경구글자굵게.Checked)
            WriteIni(IniFileName, "fsched", "MaximBackColor2", Trim(Str(Lbl경구배경색2.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "MaximForeColor2", Trim(Str(Lbl경구글자색2.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "MaximBackColor3", Trim(Str(Lbl경구배경색3.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "MaximForeColor3", Trim(Str(Lbl경구글자색3.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "blnMaximBackColorChange", chk경구배경색바뀜.Checked)
            WriteIni(IniFileName, "fsched", "blnMaximHeightLetter", chk글자에맞춤.Checked)
            ' Stores the index, which is -1 when nothing is selected.
            WriteIni(IniFileName, "fsched", "MaximChangeCycle", cmb경구변경주기.SelectedIndex)
            WriteIni(IniFileName, "fsched", "AutoBackupFolder", txt자동백업폴더.Text)

            WriteIni(IniFileName, "fsched", "UpdateCheckInterval", cmb웹실행.Text)
            ' Reads back the saved folder, strips null characters and checks it with Dir and
            ' vbDirectory. An empty result means the folder was not found, so the warning label is
            ' shown.
            If Dir(ReadIni(IniFileName, "fsched", "AutoBackupFolder", "").Replace(vbNullChar, ""), vbDirectory) = "" Then
                lbl백업폴더.Text = "설정된 폴더가 잘못되었습니다. 정상적인 폴더를 선택해 주세요."
            Else
                lbl백업폴더.Text = ""
            End If

            Dim ff As Form
            Try
                ' Opens HKCU\SOFTWARE\Microsoft\Windows\CurrentVersion\Run for writing one level
                ' at a time, and each key is disposed by its Using. When checked, the value points
                ' at FreeScheduler.exe in the application folder. Otherwise it is deleted, with
                ' False so an absent value raises no error. Any exception is swallowed, so the
                ' save carries on.
                Using regSoftware As Object = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
                    Using regMicrosoft As Object = regSoftware.OpenSubKey("Microsoft", True)
                        Using regWindows As Object = regMicrosoft.OpenSubKey("Windows", True)
                            Using regCurrentVersion As Object = regWindows.OpenSubKey("CurrentVersion", True)
                                Using regRun As Object = regCurrentVersion.OpenSubKey("Run", True)
                                    If rbtn프로그램실행.Checked = True Then
                                        regRun.SetValue("FreeSchedulerStart", My.Application.Info.DirectoryPath + "\FreeScheduler.exe")
                                    Else
                                        regRun.DeleteValue("FreeSchedulerStart", False)
                                    End If
                                End Using
                            End Using
                        End Using
                    End Using
                End Using
            Catch ex As Exception
            End Try

            ' Refreshes the cached colour global with the same ARGB text written to f_마지막일정배경색.
            str마지막일정배경색 = Trim(Str(lbl배경색마지막일정.BackColor.ToArgb))

            ' Runs only after all the INI keys above have been written.
            Sub_Phrase_change()

            ' A NotifyIcon text longer than 63 characters throws an exception, so the tray text is
            ' cut to 63 characters to keep the view refresh and Save_DateHourUpdate running.
            FrmMain.Text = txtPgmName.Text & "프리스케줄러"
            FrmMain.Tag = txtPgmName.Text & "프리스케줄러"
            FrmMain.Nficon.Text = Strings.Left(txtPgmName.Text & "프리스케줄러", 63)

            ' Reloads FrmMain's today-alarm grid with the new settings.
            FrmMain.Grd오늘알람조회()

            '*************************************************************
            ff = FrmMain.ActiveMdiChild
            ' With no active child, no form is refreshed here.
            If ff Is Nothing Then
            ElseIf ff.Name = "FrmDaily" Then
                ' Colours are set on both the grid background and the default cell style, so the
                ' empty area and the cells match. The grids and memos are then reloaded after the
                ' font size is applied.
                Opt수정일별 = False
                FrmDaily.Grd특기사항.BackgroundColor = lbl배경색일특기.BackColor

                FrmDaily.Grd특기사항.DefaultCellStyle.BackColor = lbl배경색일특기.BackColor

                FrmDaily.Grd할일.BackgroundColor = lbl배경색일일정.BackColor
                FrmDaily.Grd할일.DefaultCellStyle.BackColor = lbl배경색일일정.BackColor

                FrmDaily.Grd추진사항.BackgroundColor = lbl배경색일추진.BackColor
                FrmDaily.Grd추진사항.DefaultCellStyle.BackColor = lbl배경색일추진.BackColor

                FrmDaily.txt일별메모.BackColor = lbl배경색일일메모.BackColor
                FrmDaily.txt월별메모.BackColor = lbl배경색일월메모.BackColor
                ' The combo holds seconds and AutoPopDelay takes milliseconds, so "10" becomes
                ' 10000.
                FrmDaily.ToolTip1.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                FrmDaily.ToolTipCell.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                FrmDaily.DayFontSize()
                FrmDaily.Grd할일조회()
                FrmDaily.Grd특기사항조회()
                FrmDaily.Grd추진사항조회()
                FrmDaily.DayMemo조회()
                FrmDaily.MonthMemo조회()
                ' Week numbers follow the daily checkbox.
                If chk일간주번호.Checked = True Then
                    FrmDaily.MCalen.ShowWeekNumbers = True
                Else
                    FrmDaily.MCalen.ShowWeekNumbers = False
                End If

            ElseIf ff.Name = "FrmMonthly" Then
                ' For the monthly view, the tooltip delays and time-display menu are updated. The
                ' calendar is then rebuilt for the date currently in DtpMdate, so the visible
                ' month stays the same.
                FrmMonthly.ToolTip1.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                FrmMonthly.ToolTipCell.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                FrmMonthly.ToolTipGita.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                Opt수정월별 = False
                FrmMonthly.MnuTimeView.Checked = chk월간시간표시.Checked
                FrmMonthly.MonthFontSize()
                FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
            ElseIf ff.Name = "FrmWeekly" Then
                FrmWeekly.ToolTip1.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                FrmWeekly.ToolTipCell.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                ' Only the weekly flag is cleared; the menu checks follow the weekly checkboxes
                ' before the fonts are applied and the calendar is rebuilt.
                Opt수정주별 = False
                FrmWeekly.WeekCalen.ShowWeekNumbers = chk주간주번호.Checked
                FrmWeekly.mnuWeekNum.Checked = chk주간주번호.Checked
                FrmWeekly.MnuTimeView.Checked = chk주간시간표시.Checked
                ' The week-starts-on-Sunday menu mirrors rbtn주간일토, the same button saved as
                ' f_주간보기일토.
                If rbtn주간일토.Checked = True Then
                    FrmWeekly.mnuStartSunday.Checked = True
                Else
                    FrmWeekly.mnuStartSunday.Checked = False
                End If

                FrmWeekly.WeekFontSize_apply()
                FrmWeekly.Calender_build()
            ElseIf ff.Name = "frmFind" Then
                ' The search form only gets new tooltip delays and clears no flag.
                frmFind.TT1.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                frmFind.ToolTipCell.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
            End If

            ' Runs last and inside the Try, so it is skipped if any earlier step in this block
            ' throws.
            Call Save_DateHourUpdate()

            '*************************************************************
        Catch ex As Exception
            ' Reports the first failure in this block; steps after it are skipped, but database
            ' updates already executed remain.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

End Class
