' Fills the options dialog when it loads, drawing on three sources: the INI file read through
' ReadIni, the first row of tables T_Option and T_Option2 read through db, and the current user's
' Run registry key. Each stored code is matched against the values the form knows and mapped to a
' radio button, check box, combo index or label color; unknown codes fall back to a fixed default.
' The INI and font block has its own Try, so a failure there shows a message and the database part
' still runs. In the second block, any exception skips every remaining step, closes an open reader
' and shows the message.
Imports Microsoft.Win32
Imports System.Data.OleDb

Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    ''---------------------------------------------------------------------------------------------

    Private Sub frmOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '해설 : 환경설정 화면상단의 TAB에 해당하는 항목을 리스트 박스에 설정

        Dim wCat0101 As Object = "    "

        ' Only the INI-based settings are in this Try. An error here is reported at the matching
        ' Catch, and loading then moves on to the database block.
        Try

            ' The list items are in the same order as the option tabs, so an item's index is the
            ' tab index held in shtTabinx.
            With LstOption
                .Items.Clear()
                .Items.Add(wCat0101 + "일반 설정")
                .Items.Add(wCat0101 + "일정관련 설정")
                .Items.Add(wCat0101 + "추진사항 설정")
                .Items.Add(wCat0101 + "일별,주별,월별보기 설정")
                .Items.Add(wCat0101 + "화면상단 경구 설정")
                .Items.Add(wCat0101 + "알람 설정")
                .Items.Add(wCat0101 + "색상 및 글꼴 설정")
                .Items.Add(wCat0101 + "네트워크 관련 설정")
                .Items.Add(wCat0101 + "백업 및 FTP 설정")
                .Items.Add(wCat0101 + "비밀번호 변경")
                ' An out-of-range shtTabinx makes the SelectedIndex setter throw. For example, 12
                ' with ten items throws, and the inner Catch selects the first item instead.
                Try
                    .SelectedIndex = shtTabinx
                Catch ex As Exception
                    .SelectedIndex = 0
                End Try
            End With

            '설정파일 읽기
            LblFontName.Text = ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Me.DefaultFont.Name)
            ' The label shows the raw INI text, but wFSize goes through Val. Text that is not
            ' numeric becomes 0, and a zero size makes the Font constructor below throw into this
            ' block's Catch.
            LblFontSize.Text = ReadIni(IniFileName, "fsched", "DayWeekMonthFontSize", "9")
            Dim wFSize As Short = Val(ReadIni(IniFileName, "fsched", "DayWeekMonthFontSize", "9"))

            Dim wFStyle As FontStyle
            ' The string is compared with a number, so the test is numeric rather than textual.
            ' Codes 0 to 3 map to Regular, Bold, Italic and Bold+Italic, and any other number
            ' falls to Regular. Tag keeps the numeric code next to the display text.
            If ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 0 Then
                LblFontStyle.Text = "보통"
                LblFontStyle.Tag = "0"
                wFStyle = FontStyle.Regular
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 1 Then
                LblFontStyle.Text = "굵게"
                LblFontStyle.Tag = "1"
                wFStyle = FontStyle.Bold
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 2 Then
                LblFontStyle.Text = "기울임"
                LblFontStyle.Tag = "2"
                wFStyle = FontStyle.Italic
            ElseIf ReadIni(IniFileName, "fsched", "DayWeekMonthFontStyle", "0") = 3 Then
                LblFontStyle.Text = "굵게기울임"
                LblFontStyle.Tag = "3"
                wFStyle = FontStyle.Bold Or FontStyle.Italic
            Else
                LblFontStyle.Text = "보통"
                LblFontStyle.Tag = "0"
                wFStyle = FontStyle.Regular
            End If

            ' The font is rebuilt from the same INI name, size and style that were just shown as
            ' text.
            Dim wFont As New Font(ReadIni(IniFileName, "fsched", "DayWeekMonthFontName", Me.DefaultFont.Name), wFSize, wFStyle)

            ' The three labels share one Font instance, so each of them previews the configured
            ' font.
            LblFontName.Font = wFont
            LblFontStyle.Font = wFont
            LblFontSize.Font = wFont

            ' Only the exact text "True" checks the box; any other value, including the "False"
            ' default, unchecks it.
            If ReadIni(IniFileName, "fsched", "blnTaskAddStartSecondView", "False") = "True" Then
                chk일정초표시.Checked = True
            Else
                chk일정초표시.Checked = False
            End If

            If ReadIni(IniFileName, "fsched", "blnTaskAddCursorTextbox", "False") = "True" Then
                chk일정추가커서위치내용.Checked = True
            Else
                chk일정추가커서위치내용.Checked = False
            End If

            ' Width codes 1, 2 and 3 choose hidden, half and third; the default "9" or any other
            ' text selects equal width.
            If ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "1" Then
                Rbtn주별토일칸_숨김.Checked = True
            ElseIf ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "2" Then
                Rbtn주별토일칸1_2.Checked = True
            ElseIf ReadIni(IniFileName, "fsched", "Weekly_SatSum_Width", "9") = "3" Then
                Rbtn주별토일칸1_3.Checked = True
            Else
                Rbtn주별토일칸_동일.Checked = True
            End If

            If ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "1" Then
                Rbtn월별토일칸_숨김.Checked = True
            ElseIf ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "2" Then
                Rbtn월별토일칸1_2.Checked = True
            ElseIf ReadIni(IniFileName, "fsched", "Month_SatSum_Width", "9") = "3" Then
                Rbtn월별토일칸1_3.Checked = True
            Else
                Rbtn월별토일칸_동일.Checked = True
            End If

            ' These five numbers are the preset choices for the tooltip delay.
            cmbTooltipPopDelay.Items.Add(3)
            cmbTooltipPopDelay.Items.Add(5)
            cmbTooltipPopDelay.Items.Add(10)
            cmbTooltipPopDelay.Items.Add(20)
            cmbTooltipPopDelay.Items.Add(30)

            ' Setting Text rather than SelectedIndex lets a stored value outside the five presets
            ' still appear in the box.
            cmbTooltipPopDelay.Text = ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

        ' Drd is declared outside the Try so the Catch can close a reader left open by a failure.
        Dim Drd As OleDbDataReader = Nothing
        Try
            ' The database connection is opened on demand, with Db_Open_Plag recording whether it
            ' is already open.
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            Dim wstrMonth As String = ""
            Dim wLen As Short
            Dim wNlen As Short

            ' Only the first row is read; if the table is empty, every control in this section
            ' keeps its designer state.
            Drd = db.ExecuteReader("Select * from T_Option")
            If Drd.Read = True Then

                '------------------ 일반 설정
                If Trim(Drd("f_완료시글자색")) = "" Then
                    Rbtn완료줄.Checked = True
                    Lbl완료색.BackColor = Color.Gray
                Else
                    Rbtn완료색.Checked = True
                    Try
                        Lbl완료색.BackColor = Color.FromArgb(CInt(Drd("f_완료시글자색")))
                    Catch ex As Exception
                        Lbl완료색.BackColor = Color.Gray
                    End Try
                End If

                If Trim(Drd("f_알람울림모드")) = "1" Then
                    rbtnAlarm1.Checked = True
                Else
                    rbtnAlarm9.Checked = True
                End If

                '------------------ 일정관련 설정
                Chk일정내용한줄.Checked = IIf(Trim(Drd("f_일정내용한줄")) = "1", True, False)
                Chk추진내용한줄.Checked = IIf(Trim(Drd("f_추진내용한줄")) = "1", True, False)
                chk일간주번호.Checked = IIf(Trim(Drd("f_일간달력주번표시")) = "1", True, False)
                If Trim(Drd("f_주간보기일토")) = "1" Then
                    rbtn주간일토.Checked = True
                Else
                    rbtn주간월일.Checked = True
                End If

                chk주간일정한줄.Checked = IIf(Trim(Drd("f_주간일정내용한줄")) = "1", True, False)
                chk주간시간표시.Checked = IIf(Trim(Drd("f_주간시간표시")) = "1", True, False)
                chk주간주번호.Checked = IIf(Trim(Drd("f_주간달력주번표시")) = "1", True, False)
                chk월간일정한줄.Checked = IIf(Trim(Drd("f_월간일정내용한줄")) = "1", True, False)
                chk월간시간표시.Checked = IIf(Trim(Drd("f_월간시간표시")) = "1", True, False)

                Chk네트워크자료갱신.Checked = IIf(Trim(Drd("f_네트워크자료갱신여부")) = "1", True, False)

                If Trim(Drd("f_HolidaySelect")) = "1" Then
                    rbtnHolidayKorea.Checked = True
                Else
                    rbtnHolidayUser.Checked = True
                End If

                ' Sort codes 1 to 4 pick the schedule sort order; any other value is treated like
                ' code 1.
                If Trim(Drd("f_일정정렬")) = "1" Then
                    rbtn일정정렬시간.Checked = True
                ElseIf Trim(Drd("f_일정정렬")) = "2" Then
                    rbtn일정정렬우선순위.Checked = True
                ElseIf Trim(Drd("f_일정정렬")) = "3" Then
                    Rbtn일정정렬시간내용.Checked = True
                ElseIf Trim(Drd("f_일정정렬")) = "4" Then
                    Rbtn일정정렬내용.Checked = True
                Else
                    rbtn일정정렬시간.Checked = True
                End If

                ' Codes 1 to 5 pick the task sort order, and any unknown code falls back to code
                ' 1.
                If Trim(Drd("f_추진정렬")) = "1" Then
                    rbtn추진정렬우선순위.Checked = True
                ElseIf Trim(Drd("f_추진정렬")) = "2" Then
                    rbtn추진정렬입력일시.Checked = True
                ElseIf Trim(Drd("f_추진정렬")) = "3" Then
                    rbtn추진정렬시작일시.Checked = True
                ElseIf Trim(Drd("f_추진정렬")) = "4" Then
                    rbtn추진정렬예정일시.Checked = True
                ElseIf Trim(Drd("f_추진정렬")) = "5" Then
                    rbtn추진정렬내용.Checked = True
                Else
                    rbtn추진정렬우선순위.Checked = True
                End If

                If Trim(Drd("f_완료추진숨김")) = "1" Then
                    rbtn숨김.Checked = True
                Else
                    rbtn숨기지않음.Checked = True
                End If

                ' Val turns a non-numeric day count into 0 rather than throwing.
                txt완료일.Text = Val(Drd("f_완료추진숨김일"))

                '------------------ 알람설정
                Lbl기본파일.Text = My.Application.Info.DirectoryPath & "\bell.wav"
                ' The prefix checked here is four characters long, and the text after it is shown
                ' in the box. The Else branch catches any value shorter than four characters, so
                ' the Right length wNlen-4 is never negative.
                If Strings.Left(Drd("f_알람기본소리"), 4) = "기본파일" Then
                    rbtn기본파일.Checked = True
                    wNlen = Len(Drd("f_알람기본소리"))
                    txtAlarm.Text = Strings.Right(Drd("f_알람기본소리"), wNlen - 4)

                Else
                    rbtn사용자파일.Checked = True
                    txtAlarm.Text = Drd("f_알람기본소리")
                End If
                Lbl특기기본파일.Text = My.Application.Info.DirectoryPath & "\bell_t.wav"
                ' Same four-character prefix rule, applied to the special-day alarm sound.
                If Strings.Left(Drd("f_특기알람기본소리"), 4) = "기본파일" Then
                    rbtn특기기본파일.Checked = True
                    wLen = Len(Drd("f_특기알람기본소리"))
                    txt특기알람.Text = Strings.Right(Drd("f_특기알람기본소리"), wLen - 4)
                Else
                    rbtn특기사용자파일.Checked = True
                    txt특기알람.Text = Drd("f_특기알람기본소리")
                End If
                '------------------ 색상 및 글꼴설정
                If Trim(Drd("f_일추글자굵게")) = "1" Then
                    chk글자굵게.Checked = True
                Else
                    chk글자굵게.Checked = False
                End If
                Txt추진기본내용.Text = Trim(Drd("f_추진기본내용"))
                Txt일정기본내용.Text = Trim(Drd("f_일정기본내용"))
                ' Unlike the completion color, these CInt conversions have no local Try. A null or
                ' non-numeric color aborts the rest of loading into the outer Catch.
                Lbl글자색.BackColor = Color.FromArgb(CInt(Drd("f_일추글자색")))
                ' The category code is held here and only turned into a display name further down,
                ' after cmb카테고리조회 has run.
                wstrMonth = Drd("f_일추카테고리")

                Txt예고일1.Text = Trim(Drd("f_일추이전예고일"))
                Txt예고일2.Text = Trim(Drd("f_일추이후예고일"))
                If Trim(Drd("f_일추하루종일")) = "1" Then
                    chk하루종일.Checked = True
                Else
                    chk하루종일.Checked = False
                End If

                cmb알람.Items.Add("알람없음")
                cmb알람.Items.Add("0분전 알람")
                cmb알람.Items.Add("3분전 알람")
                cmb알람.Items.Add("5분전 알람")
                cmb알람.Items.Add("10분전 알람")
                cmb알람.Items.Add("15분전 알람")
                cmb알람.Items.Add("30분전 알람")
                cmb알람.Items.Add("1시간전 알람")
                cmb알람.Items.Add("24시간전알람")
                cmb알람.Items.Add("사용자 지정")

                ' Alarm codes are four characters, HHMM, with "000n" meaning none. Any code not in
                ' the preset list selects the custom entry and is split into its parts: for
                ' example, "0145" gives hours Val("01") = 1 and minutes Val("45") = 45.
                If Trim(Drd("f_일추알람")) = "000n" Then
                    cmb알람.SelectedIndex = 0
                ElseIf Trim(Drd("f_일추알람")) = "0000" Then
                    cmb알람.SelectedIndex = 1
                ElseIf Trim(Drd("f_일추알람")) = "0003" Then
                    cmb알람.SelectedIndex = 2
                ElseIf Trim(Drd("f_일추알람")) = "0005" Then
                    cmb알람.SelectedIndex = 3
                ElseIf Trim(Drd("f_일추알람")) = "0010" Then
                    cmb알람.SelectedIndex = 4
                ElseIf Trim(Drd("f_일추알람")) = "0015" Then
                    cmb알람.SelectedIndex = 5
                ElseIf Trim(Drd("f_일추알람")) = "0030" Then
                    cmb알람.SelectedIndex = 6
                ElseIf Trim(Drd("f_일추알람")) = "0100" Then
                    cmb알람.SelectedIndex = 7
                ElseIf Trim(Drd("f_일추알람")) = "2400" Then
                    cmb알람.SelectedIndex = 8
                Else
                    cmb알람.SelectedIndex = 9
                    txt알람시.Text = Val(Mid(Trim(Drd("f_일추알람")), 1, 2))
                    txt알람분.Text = Val(Mid(Trim(Drd("f_일추알람")), 3, 2))
                End If

                '------------------ 일추 설정 외부 전송용 텍스트 정보
                txtPgmName.Text = Drd("f_스케줄러이름")
                lblPgmName.Text = txtPgmName.Text & "프리스케줄러"

                '------------------ 업데이트 확인
                cmb웹실행.Items.Add("3")
                cmb웹실행.Items.Add("5")
                cmb웹실행.Items.Add("10")

                ' The INI text is converted into a Short here, so non-numeric text throws. A
                ' number other than 3, 5 or 10 selects the last entry: for example, 7 shows 10.
                Dim myINX As Short = ReadIni(IniFileName, "fsched", "UpdateCheckInterval", "3")

                If Trim(myINX) = "3" Then
                    cmb웹실행.SelectedIndex = 0
                ElseIf Trim(myINX) = "5" Then
                    cmb웹실행.SelectedIndex = 1
                ElseIf Trim(myINX) = "10" Then
                    cmb웹실행.SelectedIndex = 2
                Else
                    cmb웹실행.SelectedIndex = 2
                End If

                chk트레이종료.Checked = IIf(Trim(Drd("f_트레이종료")) = "1", True, False)
                chk트레이비번.Checked = IIf(Trim(Drd("f_트레이비번")) = "1", True, False)

                '------------------ 그 외 설정
                lbl배경색마지막일정.BackColor = Color.FromArgb(CInt(Drd("f_마지막일정배경색")))
                Lbl특기글자색.BackColor = Color.FromArgb(CInt(Drd("f_특기기본글자색")))
                Lbl추진글자색.BackColor = Color.FromArgb(CInt(Drd("f_추진기본글자색")))

                lbl배경색홀수줄.BackColor = Color.FromArgb(CInt(Drd("f_홀수줄배경색")))
                chk배경색홀수줄.Checked = IIf(Trim(Drd("f_홀수줄배경색여부")) = "1", True, False)

            End If
            ' The reader is closed before Drd is reused for the second table.
            Drd.Close()

            ' T_Option2 holds the remaining colors, memo names and password and FTP flags, again
            ' read from its first row only.
            Drd = db.ExecuteReader("Select * from T_Option2")
            If Drd.Read = True Then
                lbl배경색주월평일.BackColor = Color.FromArgb(CInt(Drd("f_주월평일배경색")))
                lbl배경색주월오늘.BackColor = Color.FromArgb(CInt(Drd("f_주월오늘배경색")))
                lbl배경색다른달날짜.BackColor = Color.FromArgb(CInt(Drd("f_월간다른달배경색")))
                lbl배경색주월휴일.BackColor = Color.FromArgb(CInt(Drd("f_주월일요일배경색")))
                lbl배경색일특기.BackColor = Color.FromArgb(CInt(Drd("f_특기배경색")))
                lbl배경색일일정.BackColor = Color.FromArgb(CInt(Drd("f_일정배경색")))
                lbl배경색일추진.BackColor = Color.FromArgb(CInt(Drd("f_추진배경색")))
                lbl배경색일일메모.BackColor = Color.FromArgb(CInt(Drd("f_일메모배경색")))
                lbl배경색일월메모.BackColor = Color.FromArgb(CInt(Drd("f_월메모배경색")))
                txt일메모.Text = Trim(Drd("f_일메모이름"))
                txt월메모.Text = Trim(Drd("f_월메모이름"))

                Chk메모비번.Checked = IIf(Trim(Drd("f_메모열람확인")) = "1", True, False)
                Chk주소록비번.Checked = IIf(Trim(Drd("f_명함열람확인")) = "1", True, False)
                ' The FTP check boxes are driven by the f_ftp포트 and f_ftp연결모드 fields, each matched
                ' against "1".
                If Trim(Drd("f_ftp포트")) = "1" Then
                    chkFtp화면띄움.Checked = True
                Else
                    chkFtp화면띄움.Checked = False
                End If
                If Trim(Drd("f_ftp연결모드")) = "1" Then
                    chkFtp종료시자동전송.Checked = True
                Else
                    chkFtp종료시자동전송.Checked = False
                End If
            End If
            Drd.Close()

            '최초화면 시작
            If ReadIni(IniFileName, "fsched", "strFirstscreen", "month") = "day" Then
                rbtn일별시작.Checked = True
            ElseIf ReadIni(IniFileName, "fsched", "strFirstscreen", "month") = "week" Then
                rbtn주별시작.Checked = True
            ElseIf ReadIni(IniFileName, "fsched", "strFirstscreen", "month") = "month" Then
                rbtn월별시작.Checked = True
            Else
                rbtn월별시작.Checked = True
            End If


            '화면상단경구
            If ReadIni(IniFileName, "fsched", "blnMaximVisible", "True") = "True" Then
                Chk화면상단경구.Checked = True
            Else
                Chk화면상단경구.Checked = False
            End If

            ' Colors are stored in the INI as signed ARGB integers, with the string converted
            ' implicitly before FromArgb; colors with full alpha come out negative.
            Lbl경구배경색.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor1", "-16777088"))
            Lbl경구글자색.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor1", "-128"))
            txt경구높이.Text = ReadIni(IniFileName, "fsched", "MaximHeight", "1")

            If ReadIni(IniFileName, "fsched", "blnMaximLetterBold", "True") = "True" Then
                Chk경구글자굵게.Checked = True
            Else
                Chk경구글자굵게.Checked = False
            End If

            Lbl경구배경색2.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor2", "-128"))
            Lbl경구글자색2.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor2", "-16777088"))
            Lbl경구배경색3.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor3", "-32513"))
            Lbl경구글자색3.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor3", "-16777216"))

            If ReadIni(IniFileName, "fsched", "blnMaximBackColorChange", "True") = "True" Then
                chk경구배경색바뀜.Checked = True
            Else
                chk경구배경색바뀜.Checked = False
            End If

            If ReadIni(IniFileName, "fsched", "blnMaximHeightLetter", "True") = "True" Then
                chk글자에맞춤.Checked = True
            Else
                chk글자에맞춤.Checked = False
            End If

            '경구변경주기
            With cmb경구변경주기
                .Items.Clear()
                .Items.Add("5초")
                .Items.Add("10초")
                .Items.Add("30초")
                .Items.Add("1분")
                .Items.Add("10분")
                .Items.Add("30분")
                .Items.Add("1시간")
                .Items.Add("12시간")
                .Items.Add("하루에 한번")
                .Items.Add("프로그램실행시마다")
            End With

            ' The stored value is used directly as the list index. Text that is out of range or
            ' not numeric throws, and index 1 is selected instead.
            Try
                cmb경구변경주기.SelectedIndex = ReadIni(IniFileName, "fsched", "MaximChangeCycle", "1")
            Catch ex As Exception
                cmb경구변경주기.SelectedIndex = 1
            End Try

            ' This call comes before the category name is looked up, so cmb카테고리 is filled before
            ' its text is set.
            Call cmb카테고리조회()

            '-----------------------자동백업설정
            Try
                ' Dir returns an empty string when the folder does not exist, so the warning is
                ' shown. Null characters are stripped only for this test; the text box shows the
                ' value as read.
                If Dir(ReadIni(IniFileName, "fsched", "AutoBackupFolder", "").Replace(vbNullChar, ""), FileAttribute.Directory) = "" Then
                    txt자동백업폴더.Text = ReadIni(IniFileName, "fsched", "AutoBackupFolder", "")
                    lbl백업폴더.Text = "설정된 폴더가 잘못되었습니다. 정상적인 폴더를 선택해 주세요."
                Else
                    txt자동백업폴더.Text = ReadIni(IniFileName, "fsched", "AutoBackupFolder", "")
                    lbl백업폴더.Text = ""
                End If
            Catch ex As Exception
                lbl백업폴더.Text = "설정된 폴더가 잘못되었습니다. 정상적인 폴더를 선택해 주세요."
            End Try

            ' Single quotes in the code are doubled so the value can sit inside the SQL literal.
            ' When no category matches, the box shows "없음".
            Drd = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" & Replace(wstrMonth, "'", "''") & "'")
            If Drd.Read = True Then
                cmb카테고리.Text = Drd("f_이름")
            Else
                cmb카테고리.Text = "없음"
            End If
            Drd.Close()

            ' Each subkey down to HKCU\SOFTWARE\Microsoft\Windows\CurrentVersion\Run is opened
            ' writable in its own Using, so every key is disposed in reverse order. If the
            ' FreeSchedulerStart value is missing, GetValue returns Nothing and the do-not-start
            ' option is selected.
            Using registKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
                Using softKey As RegistryKey = registKey.OpenSubKey("Microsoft", True)
                    Using windowsKey As RegistryKey = softKey.OpenSubKey("Windows", True)
                        Using cvKey As RegistryKey = windowsKey.OpenSubKey("CurrentVersion", True)
                            Using runKey As RegistryKey = cvKey.OpenSubKey("Run", True)
                                If DirectCast(runKey.GetValue("FreeSchedulerStart", Nothing), String) = Nothing Then
                                    rbtn프로그램실행안함.Checked = True
                                Else
                                    rbtn프로그램실행.Checked = True
                                End If
                            End Using
                        End Using
                    End Using
                End Using
            End Using

        Catch ex As Exception
            ' A failure part-way through a read leaves Drd open, so it is closed before the
            ' message is shown.
            If Drd IsNot Nothing AndAlso Not Drd.IsClosed Then Drd.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
