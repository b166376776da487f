' Drives several pieces of the main form: a phrase label whose text and look come from INI
' settings and a phrase.txt file, menu state that follows the active MDI child, saving of the
' window position, and a grid of today's alarms. Sub_Phrase reads its style settings, works out
' the next line index from the stored MaximOrder, scans phrase.txt for that line and writes the
' index back so the next call moves on. Grd오늘알람조회 first resets the grid through Grd오늘알람초기화, then
' fills it from three tables, opening the database on demand when Db_Open_Plag is False.
Imports FreeScheduler.mdl1
Imports FreeScheduler.Mdl_Drawcalendar
Imports System.IO 'System.IO 
Imports System.Data.OleDb

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, FrmMain_MdiChildActivate returns at once and leaves every menu item as it is.
    ''' </summary>
    Dim bln화면전환실행중 As Boolean
    ''' <summary>
    ''' Shows one line of phrase.txt in Lbl경구, chosen from MaximOrder. The index normally moves one
    ''' line per call, but with MaximChangeCycle "8" it moves only when T_Option's stored date
    ''' differs from today. Any exception, such as an empty color key passed to CInt, ends the
    ''' method silently through the outer Catch, so later settings are never applied.
    ''' </summary>
    Public Sub Sub_Phrase()
        Dim OleDataR1 As System.Data.OleDb.OleDbDataReader
        Dim intCount As Short
        Dim strText As String
        Dim intOrder As Short
        ' Fallback index used when MaximOrder cannot be read.
        intOrder = 1

        Dim IntLineNumber As Short

        Try
            '중한!


            If ReadIni(IniFileName, "fsched", "blnMaximVisible", "") = "True" Then
                Me.Lbl경구.Visible = True
            Else
                Me.Lbl경구.Visible = False
                Exit Sub '지워버린다!
            End If


            ' With color change on, each call shows one of three color pairs and stores the next
            ' order, so the pairs rotate 1→2→3→1. Any order value other than "1" or "2" falls into
            ' pair 3.
            If ReadIni(IniFileName, "fsched", "blnMaximBackColorChange", "") = "True" Then
                If ReadIni(IniFileName, "fsched", "MaximBackColorOrder", "") = "1" Then
                    Lbl경구.BackColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "MaximBackColor1", "")))
                    Lbl경구.ForeColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "MaximForeColor1", "")))
                    WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "2")
                ElseIf ReadIni(IniFileName, "fsched", "MaximBackColorOrder", "") = "2" Then
                    Lbl경구.BackColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "MaximBackColor2", "")))
                    Lbl경구.ForeColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "MaximForeColor2", "")))
                    WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "3")
                Else
                    Lbl경구.BackColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "MaximBackColor3", "")))
                    Lbl경구.ForeColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "MaximForeColor3", "")))
                    WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "1")
                End If
            Else
                Lbl경구.BackColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "MaximBackColor1", "")))
                Lbl경구.ForeColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "MaximForeColor1", "")))
            End If

            ' Height is set only when blnMaximHeightLetter is exactly "False"; otherwise the label
            ' keeps its current height. MaximHeight "1" to "4" map to 22, 35, 47 and 60, and any
            ' other value gives 22.
            If ReadIni(IniFileName, "fsched", "blnMaximHeightLetter", "") = "False" Then
                If Trim(ReadIni(IniFileName, "fsched", "MaximHeight", "")) = "1" Then
                    Me.Lbl경구.Height = 22
                ElseIf Trim(ReadIni(IniFileName, "fsched", "MaximHeight", "")) = "2" Then
                    Me.Lbl경구.Height = 35
                ElseIf Trim(ReadIni(IniFileName, "fsched", "MaximHeight", "")) = "3" Then
                    Me.Lbl경구.Height = 47
                ElseIf Trim(ReadIni(IniFileName, "fsched", "MaximHeight", "")) = "4" Then
                    Me.Lbl경구.Height = 60
                Else
                    Me.Lbl경구.Height = 22
                End If

            End If

            If ReadIni(IniFileName, "fsched", "MaximOrder", "1") = "" Then
                intOrder = 1
            Else
                ' The string is converted implicitly to Short. A non-numeric value throws and is
                ' swallowed by the outer Catch.
                intOrder = ReadIni(IniFileName, "fsched", "MaximOrder", "1")
            End If

            If ReadIni(IniFileName, "fsched", "blnMaximLetterBold", "") = "True" Then
                ' Only the style changes; the size is always 9.5 in the label's current font
                ' family.
                Dim objFont As New Font(Lbl경구.Font.FontFamily, 9.5, FontStyle.Bold)
                Me.Lbl경구.Font = objFont
            Else
                Dim objFont As New Font(Lbl경구.Font.FontFamily, 9.5, FontStyle.Regular)
                Me.Lbl경구.Font = objFont
            End If

            IntLineNumber = intOrder

            ' In cycle "8" the line advances only on a new day. Every other cycle value advances
            ' on each call.
            If ReadIni(IniFileName, "fsched", "MaximChangeCycle", "1") = "8" Then
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                Dim strTime As String
                ' Default used when T_Option returns no row.
                strTime = "20080101"
                OleDataR1 = db.ExecuteReader2("Select f_프로그램종료일자 from T_Option")

                If OleDataR1.Read = True Then
                    strTime = OleDataR1.Item("f_프로그램종료일자")
                End If
                OleDataR1.Close()

                ' Builds today's key as yyyyMMdd, padded to four, two and two digits, so it can be
                ' compared with the first 8 characters of the stored value.
                strText = Format(Now.Year, "0000") + Format(Now.Month, "00") + Format(Now.Day, "00")

                ' Same day keeps the stored line; any other date moves one line on.
                If Mid(strTime, 1, 8) = strText Then
                Else
                    IntLineNumber = IntLineNumber + 1
                End If
            Else
                IntLineNumber = IntLineNumber + 1 '먼저보내지게(8번문구일때)
            End If
            ' Without the file, the label shows its full path with a notice and nothing is read.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\phrase.txt") Then

            Else
                Lbl경구.Text = My.Application.Info.DirectoryPath & "\phrase.txt" & "  파일이 없습니다. 텍스트파일로 새로만드세요."
                Exit Sub
            End If


            intCount = 0
            ' Encoding.Default reads the file with the system ANSI code page, so phrase.txt must
            ' be saved in that encoding.
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\phrase.txt", System.Text.Encoding.Default)
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                ' The long delimiter is unlikely to appear in a phrase, so each line normally
                ' comes back as a single field.
                MyReader.SetDelimiters(New String() {"%%%%%%%"})
                '못읽은(처리하지않은줄)줄에 대해서는 개수만큼 추가해 준다.

                While MyReader.EndOfData = False

                    Try
                        intCount = intCount + 1
                        Dim currentField As String

                        Dim currentRow As String()

                        'Loop through all fields in the file.
                        currentRow = MyReader.ReadFields()
                        For Each currentField In currentRow
                            If currentField = "" Or Mid(currentField, 1, 2) = "//" Then
                                If IntLineNumber <= intCount Then
                                    IntLineNumber = IntLineNumber + 1
                                End If
                            Else
                                If IntLineNumber = intCount Then
                                    Lbl경구.Text = currentField
                                    ' Saves the shown line's position so the next call starts from
                                    ' it.
                                    WriteIni(IniFileName, "fsched", "MaximOrder", (IntLineNumber))
                                    Return
                                End If
                            End If
                            'MaximOrder

                        Next

                        If MyReader.LineNumber - 1 = -2 Then '-2는 마지막줄다음 0이 나온후
                            MyReader.Close()
                            ' Restarting at 1 shows the first line that is neither empty nor a
                            ' comment.
                            IntLineNumber = 1
                            intCount = 0
                            Using MyReader2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\phrase.txt", System.Text.Encoding.Default)
                                MyReader2.TextFieldType = FileIO.FieldType.Delimited
                                MyReader2.SetDelimiters(New String() {"%%%%%%%"})
                                ' In this second pass the parser drops "//" lines itself, so they
                                ' are not counted in intCount.
                                MyReader2.CommentTokens = New String() {"//"}

                                While MyReader2.EndOfData = False

                                    Try
                                        intCount = intCount + 1
                                        Dim currentField2 As String

                                        Dim currentRow2 As String()

                                        'Loop through all fields in the file.
                                        currentRow2 = MyReader2.ReadFields()
                                        For Each currentField2 In currentRow2
                                            If currentField2 = "" Or Mid(currentField2, 1, 2) = "//" Then
                                                If IntLineNumber <= intCount Then
                                                    IntLineNumber = IntLineNumber + 1
                                                End If
                                            Else
                                                If IntLineNumber = intCount Then
                                                    Lbl경구.Text = currentField2
                                                    WriteIni(IniFileName, "fsched", "MaximOrder", (IntLineNumber))
                                                    Return
                                                End If
                                            End If
                                            'MaximOrder
                                        Next
                                    Catch exMalformedline As Microsoft.VisualBasic.FileIO.MalformedLineException
                                    End Try

                                End While
                            End Using
                        End If

                    Catch exMalformedline As Microsoft.VisualBasic.FileIO.MalformedLineException
                    End Try

                End While
            End Using

        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the date-navigation, filter and daily-view menu items from the active child's Name.
    ''' "frmFind" disables navigation and hides the daily items. "FrmDaily" enables and shows
    ''' everything. "FrmWeekly" and "FrmMonthly" enable navigation but hide the daily items. Any
    ''' other name changes nothing. When no child is active, reading ActiveMdiChild.Name raises
    ''' NullReferenceException, which the Catch swallows.
    ''' </summary>
    Private Sub FrmMain_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
        Try

            If bln화면전환실행중 Then Exit Sub
            Dim FrmActive As Form = ActiveMdiChild

            If ActiveMdiChild.Name = "frmFind" Then
                MnuD오늘이동.Enabled = False
                MnuD이전달이동.Enabled = False
                MnuD다음달이동.Enabled = False
                MnuD이전해이동.Enabled = False
                MnuD다음해이동.Enabled = False
                FilterMenu.Enabled = False

                Mnu가로방향.Visible = False
                tMnu선택보기.Visible = False
                Mnu선택보기.Visible = False
                Mnu일별넓이초기화.Visible = False
                MnuSeporate1.Visible = False
            ElseIf ActiveMdiChild.Name = "FrmDaily" Then
                MnuD오늘이동.Enabled = True
                MnuD이전달이동.Enabled = True
                MnuD다음달이동.Enabled = True
                MnuD이전해이동.Enabled = True
                MnuD다음해이동.Enabled = True
                FilterMenu.Enabled = True

                Mnu가로방향.Visible = True
                tMnu선택보기.Visible = True
                Mnu선택보기.Visible = True
                Mnu일별넓이초기화.Visible = True
                MnuSeporate1.Visible = True
                ' strSpcVertical "1" (also the default) leaves Mnu가로방향 unchecked; any other value
                ' checks it.
                If Trim(ReadIni(IniFileName, "fsched", "strSpcVertical", "1")) = "1" Then
                    Mnu가로방향.Checked = False
                Else
                    Mnu가로방향.Checked = True
                End If

            ElseIf ActiveMdiChild.Name = "FrmWeekly" Then
                MnuD오늘이동.Enabled = True
                MnuD이전달이동.Enabled = True
                MnuD다음달이동.Enabled = True
                MnuD이전해이동.Enabled = True
                MnuD다음해이동.Enabled = True
                FilterMenu.Enabled = True

                Mnu가로방향.Visible = False
                tMnu선택보기.Visible = False
                Mnu선택보기.Visible = False
                Mnu일별넓이초기화.Visible = False
                MnuSeporate1.Visible = False
            ElseIf ActiveMdiChild.Name = "FrmMonthly" Then
                MnuD오늘이동.Enabled = True
                MnuD이전달이동.Enabled = True
                MnuD다음달이동.Enabled = True
                MnuD이전해이동.Enabled = True
                MnuD다음해이동.Enabled = True
                FilterMenu.Enabled = True

                Mnu가로방향.Visible = False
                tMnu선택보기.Visible = False
                Mnu선택보기.Visible = False
                Mnu일별넓이초기화.Visible = False
                MnuSeporate1.Visible = False
            End If
        Catch exc As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Records the location only in Normal state, so a minimized position is never stored either.
    ''' </summary>
    Private Sub FrmMain_Move(sender As Object, e As EventArgs) Handles Me.Move
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        If Me.WindowState = FormWindowState.Maximized Then Exit Sub '최대화에서주소저장하면,언제나 최대화창만뜸
        If Me.WindowState = FormWindowState.Normal Then
            WriteIni(IniFileName, "fsched", "PgmPositionX", Me.Location.X)
            WriteIni(IniFileName, "fsched", "PgmPositionY", Me.Location.Y)
        End If
    End Sub


    ''' <summary>
    ''' Delegates to Go월별보기.
    ''' </summary>
    Private Sub 월간보기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Mnu월간보기.Click
        Go월별보기()
    End Sub

    ''' <summary>
    ''' Rebuilds the today-alarm grid from three sources: schedule alarms joined to their tasks,
    ''' weekday alarms with up to five time slots, and repeated weekday alarms from
    ''' T_Mailalarmdelay. Each Rows.Add passes eight values in the column order set by Grd오늘알람초기화.
    ''' Column 6 holds "일정" or "매일의알람", and column 7 holds the slot number, "9" for repeats, or ""
    ''' for schedule alarms.
    ''' </summary>
    Public Sub Grd오늘알람조회()
        Dim OleDataR1 As OleDbDataReader
        Dim OleDataR2 As OleDbDataReader
        Dim strMailAlarmTime As String
        Grd오늘알람초기화()

        '일정알람
        Dim strToday As String
        ' f_알람시간 starts with yyyyMMdd, so comparing its first 8 characters with this key selects
        ' today's rows.
        strToday = Format(Now.Year, "0000") + Format(Now.Month, "00") + Format(Now.Day, "00")
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        ' The inner lookups use ExecuteReader2 while this reader is still open. Each inner reader
        ' is closed before the next outer row is read.
        OleDataR1 = db.ExecuteReader("Select * from T_Halalarm where left(f_알람시간,8) = '" & strToday & "' order by f_알람시간")
        Dim strBuf As String
        While OleDataR1.Read
            ' Both sides are converted with Str so the id is compared as text. Only tasks whose
            ' f_완료 and f_삭제여부 are '0' produce a row, so alarms of finished or deleted tasks are
            ' dropped.
            OleDataR2 = db.ExecuteReader2("Select f_id,f_일정내용,f_년월일,f_시분초 from T_Task where str(f_id) = '" & Str(OleDataR1.Item("f_일정코드")) & "' and f_완료 = '0' and f_삭제여부 = '0'")
            If OleDataR2.Read Then
                ' CR and LF become spaces so multi-line task text fits on one grid line.
                strBuf = Replace(OleDataR2.Item("f_일정내용"), vbCr, " ")
                strBuf = Replace(strBuf, vbLf, " ")
                ' Column 3 joins the task's date and time fields into one value.
                Grd오늘알람.Rows.Add(OleDataR1.Item("f_id"), OleDataR1.Item("f_알람시간"), strBuf, OleDataR2.Item("f_년월일") & OleDataR2.Item("f_시분초"), OleDataR1.Item("f_알람소리"), "", "일정", "")
            End If
            OleDataR2.Close()
        End While
        OleDataR1.Close()

        '매일의알람
        Select Case CShort(Weekday(Now.Date))
            Case 1
                OleDataR1 = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_일 = '1'")
            Case 2
                OleDataR1 = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_월 = '1'")
            Case 3
                OleDataR1 = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_화 = '1'")
            Case 4
                OleDataR1 = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_수 = '1'")
            Case 5
                OleDataR1 = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_목 = '1'")
            Case 6
                OleDataR1 = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_금 = '1'")
            Case 7
                OleDataR1 = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_토 = '1'")
        End Select

        While OleDataR1.Read
            ' "00000n" marks an unused slot. Each used slot adds its own row whose alarm time is
            ' today's key plus the slot value. For example, slot "073000" gives a 14-character key
            ' ending in "073000", repeated in column 3.
            If OleDataR1.Item("f_시분초1") <> "00000n" Then
                strMailAlarmTime = strToday & OleDataR1.Item("f_시분초1")
                Grd오늘알람.Rows.Add(OleDataR1.Item("f_id"), strMailAlarmTime, OleDataR1.Item("f_내용"), strMailAlarmTime, OleDataR1.Item("f_소리"), "", "매일의알람", "1")
            End If
            If OleDataR1.Item("f_시분초2") <> "00000n" Then
                strMailAlarmTime = strToday & OleDataR1.Item("f_시분초2")
                Grd오늘알람.Rows.Add(OleDataR1.Item("f_id"), strMailAlarmTime, OleDataR1.Item("f_내용"), strMailAlarmTime, OleDataR1.Item("f_소리"), "", "매일의알람", "2")
            End If
            If OleDataR1.Item("f_시분초3") <> "00000n" Then
                strMailAlarmTime = strToday & OleDataR1.Item("f_시분초3")
                Grd오늘알람.Rows.Add(OleDataR1.Item("f_id"), strMailAlarmTime, OleDataR1.Item("f_내용"), strMailAlarmTime, OleDataR1.Item("f_소리"), "", "매일의알람", "3")
            End If
            If OleDataR1.Item("f_시분초4") <> "00000n" Then
                strMailAlarmTime = strToday & OleDataR1.Item("f_시분초4")
                Grd오늘알람.Rows.Add(OleDataR1.Item("f_id"), strMailAlarmTime, OleDataR1.Item("f_내용"), strMailAlarmTime, OleDataR1.Item("f_소리"), "", "매일의알람", "4")
            End If
            If OleDataR1.Item("f_시분초5") <> "00000n" Then
                strMailAlarmTime = strToday & OleDataR1.Item("f_시분초5")
                Grd오늘알람.Rows.Add(OleDataR1.Item("f_id"), strMailAlarmTime, OleDataR1.Item("f_내용"), strMailAlarmTime, OleDataR1.Item("f_소리"), "", "매일의알람", "5")
            End If
        End While
        OleDataR1.Close()

        '매일의알람반복
        OleDataR1 = db.ExecuteReader("Select f_id,f_매일알람코드,f_알람시간,f_설정시간 from T_Mailalarmdelay where left(f_알람시간,8) = '" & strToday & "' order by f_알람시간")
        While OleDataR1.Read
            OleDataR2 = db.ExecuteReader2("Select f_id, f_내용, f_소리 from T_Mailalarm where str(f_id) = '" & Str(OleDataR1.Item("f_매일알람코드")) & "'")
            If OleDataR2.Read Then
                Grd오늘알람.Rows.Add(OleDataR1.Item("f_id"), OleDataR1.Item("f_알람시간"), OleDataR2.Item("f_내용"), OleDataR1.Item("f_설정시간"), OleDataR2.Item("f_소리"), "", "매일의알람", "9")
            End If
            OleDataR2.Close()
        End While
        OleDataR1.Close()

    End Sub

    ''' <summary>
    ''' Clears the rows and resets the grid to eight named columns. The names and their order must
    ''' match the values passed by every Rows.Add in Grd오늘알람조회.
    ''' </summary>
    Public Sub Grd오늘알람초기화()
        Grd오늘알람.Rows.Clear() 'rows개체를 모두 삭제 (헤더정보는 삭제안됨)
        Grd오늘알람.ColumnCount = 8 '헤더정보를 다시 한번 설정해 준다.
        With Grd오늘알람
            .RowHeadersVisible = False '행Head 감춤
            .Columns(0).Name = "id"
            .Columns(1).Name = "알람년월일시분초"
            .Columns(2).Name = "일정내용"
            .Columns(3).Name = "일정설정일자시간"
            .Columns(4).Name = "알람소리"
            .Columns(5).Name = "한번울림"
            .Columns(6).Name = "구분"
            .Columns(7).Name = "구분2"
        End With
    End Sub
    Public Sub ChangeDate_View()
        '일정을 옮기거나 복사할때 출력(불사용)
    End Sub

    ''' <summary>
    ''' Hour, minute and second are not zero-padded, so at 09:05:03 the title ends in "9시 5분 3초".
    ''' </summary>
    Private Sub Display_CurTime()

        Text = "프리스케줄러  " & Date.Now.Hour & "시 " & Date.Now.Minute & "분 " & Date.Now.Second & "초"

    End Sub
End Class
