' Handlers on the main form that switch the open data file, refresh the active calendar view,
' start the external timer program, gate access behind the stored password, restore the form from
' the tray icon, and step through phrases in phrase.txt. Switching files closes the child forms,
' shuts down the current connection, points both connection strings at a path read from the INI
' file, and calls MainSijak. Phrase navigation keeps its position in the INI key MaximOrder, which
' both the next and previous routines read and rewrite. The label colours cycle through three
' INI-stored colour pairs, tracked by MaximBackColorOrder.
Imports System.Text
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "메뉴 트레이 열기"
    Private Sub MMnu자료파일2_Click(sender As System.Object, e As System.EventArgs) Handles MMnu자료파일2.Click
        Try
            ' Reopening the file that is already connected and checked is refused; the check marks
            ' set at the end of this handler record which data file is active.
            If Bln_DB처음연결 And MMnu자료파일2.Checked Then
                MsgBox("이미 자료파일2가 실행중입니다.")
                Exit Sub
            End If

            Dim MsgAnser As Integer
            MsgAnser = MsgBox("자료파일 선택은 주의 하셔야 합니다." & vbCrLf _
                              & vbCrLf _
                              & "현재 실행중인 자료파일이 있다면" _
                              & " 종료하고 선택한 자료파일2를 실행합니다." & vbCrLf _
                              & vbCrLf & vbCrLf & "선택하신 자료파일2를 불러오시겠습니까?", _
                                MsgBoxStyle.YesNo + MsgBoxStyle.Question, "확인")

            If MsgAnser = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Child forms are closed before the connection is dropped so none of them keeps
            ' working against the old file.
            frmJusoMain.Close()
            frmMemo.Close()
            FrmDaily.Close()
            FrmWeekly.Close()
            FrmMonthly.Close()
            frmFind.Close()

            ' The shutdown routine runs only when a file has been connected, then the open flag
            ' decides whether there is a connection to close.
            If Bln_DB처음연결 = True Then Main종료시실행()


            If Db_Open_Plag Then
                DbClose()
            End If
            Bln_DB처음연결 = False

            ' These menus stay disabled if the path check below fails, because the handler exits
            ' before reaching MainSijak.
            MMnu인쇄.Enabled = False
            Mnu자료파일압축.Enabled = False
            MMnu자료백업.Enabled = False
            MMnu자료복구.Enabled = False
            Mnu트레이.Enabled = False
            EditMenu.Enabled = False
            ViewMenu.Enabled = False
            ToolsMenu.Enabled = False
            FilterMenu.Enabled = False
            HelpMenu.Enabled = False
            HelpMenu.Enabled = False
            ToolStrip.Enabled = False

            ' Clearing the path first means a failed existence check leaves no stale path from the
            ' previous file.
            DbFile_Path = ""

            ' Any NUL characters in the INI value are removed before the existence check and again
            ' before the value is stored.
            If Not My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace("" & vbNullChar & "", "")) Then
                MsgBox("[자료파일2]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                Exit Sub
            End If

            DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")

            ' Both connection strings point at the same file through the Jet 4.0 provider; Share
            ' Deny None lets other processes open the file at the same time.
            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path _
                        & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"

            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path _
                        & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"

            ' Exactly one data-file item is checked, so the guard at the top can tell which file
            ' is running.
            MMnu자료파일1.Checked = False
            MMnu자료파일2.Checked = True
            MMnu자료파일3.Checked = False
            ' MainSijak is called only after the path, connection strings and check marks are all
            ' set.
            MainSijak()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Same sequence as the data file 2 handler, but the path comes from the INI key fsDbPath3 and
    ''' the third menu item is checked.
    ''' </summary>
    Private Sub MMnu자료파일3_Click(sender As System.Object, e As System.EventArgs) Handles MMnu자료파일3.Click
        Try
            If Bln_DB처음연결 And MMnu자료파일3.Checked Then
                MsgBox("이미 자료파일3이 실행중입니다.")
                Exit Sub
            End If

            Dim MsgAnser As Integer
            MsgAnser = MsgBox("자료파일 선택은 주의 하셔야 합니다." & vbCrLf _
                              & vbCrLf _
                              & "현재 실행중인 자료파일이 있다면" _
                              & " 종료하고 선택한 자료파일3을 실행합니다." & vbCrLf _
                              & vbCrLf & vbCrLf & "선택하신 자료파일3을 불러오시겠습니까?", _
                                 MsgBoxStyle.YesNo + MsgBoxStyle.Question, "확인")

            If MsgAnser = MsgBoxResult.No Then
                Exit Sub
            End If

            frmJusoMain.Close()
            frmMemo.Close()
            FrmDaily.Close()
            FrmWeekly.Close()
            FrmMonthly.Close()
            frmFind.Close()

            If Bln_DB처음연결 = True Then Main종료시실행()

            If Db_Open_Plag = True Then
                DbClose()
            End If
            Bln_DB처음연결 = False

            MMnu인쇄.Enabled = False
            Mnu자료파일압축.Enabled = False
            MMnu자료백업.Enabled = False
            MMnu자료복구.Enabled = False
            Mnu트레이.Enabled = False
            EditMenu.Enabled = False
            ViewMenu.Enabled = False
            ToolsMenu.Enabled = False
            FilterMenu.Enabled = False
            HelpMenu.Enabled = False
            HelpMenu.Enabled = False
            ToolStrip.Enabled = False

            DbFile_Path = ""

            If Not My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace("" & vbNullChar & "", "")) Then
                MsgBox("[자료파일3]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                Exit Sub
            End If

            DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")

            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path _
                        & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"

            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path _
                       & "' ;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"

            MMnu자료파일1.Checked = False
            MMnu자료파일2.Checked = False
            MMnu자료파일3.Checked = True
            MainSijak()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

#End Region

#Region "메인폼 새로고침 "
    Private Sub Mnu새로고침_Click(sender As System.Object, e As System.EventArgs) Handles Mnu새로고침.Click
        DataReflash()
    End Sub
    ''' <summary>
    ''' Rebuilds whichever child view intActiveChild_Flag marks: 1 reloads the daily data, 2
    ''' rebuilds the weekly calendar, 3 rebuilds the monthly calendar for the date in its picker.
    ''' Any other value does nothing, and exceptions are ignored.
    ''' </summary>
    Private Sub DataReflash()
        Try
            If intActiveChild_Flag = 1 Then
                FrmDaily.Sub일별자료조회()
            ElseIf intActiveChild_Flag = 2 Then
                FrmWeekly.Calender_build()
            ElseIf intActiveChild_Flag = 3 Then
                FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "자료 백업 및 파일 압축"

    Private Sub Mnu자료파일압축_Click(sender As System.Object, e As System.EventArgs) Handles Mnu자료파일압축.Click
        frmDbCompact.ShowDialog()
    End Sub

#End Region

#Region "트레이 타이머 시작"

    Private Sub TbtnTimerAlarm_Click(sender As System.Object, e As System.EventArgs)
        TimerAlarmStart()
    End Sub

    Private Sub CtMnuTimerAlarm_Click(sender As System.Object, e As System.EventArgs) Handles ctMnuTimerAlarm.Click
        TimerAlarmStart()
    End Sub
    ''' <summary>
    ''' Starts FsTimerAlarm.exe from the application directory; error number 5 is reported as the
    ''' file not being found, and any other error shows its message.
    ''' </summary>
    Private Sub TimerAlarmStart()
        Try
            Process_Start_Link(My.Application.Info.DirectoryPath & "\FsTimerAlarm.exe")

        Catch ex As Exception
            If Err.Number = 5 Then
                MsgBox(My.Application.Info.DirectoryPath & "\FsTimerAlarm.exe 파일을 찾을 수 없습니다.")
            Else : MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End If
        End Try
    End Sub
    Private Sub TMnuTimerAlarm_Click(sender As System.Object, e As System.EventArgs) Handles tMnuTimerAlarm.Click
        TimerAlarmStart()
    End Sub
#End Region

#Region "자료 정리"
    ''' <summary>
    ''' Opens the data-cleanup form directly when no password is stored in T_Option; otherwise a
    ''' login dialog in "tray" mode must succeed first.
    ''' </summary>
    Private Sub Mnu자료정리_Click(sender As System.Object, e As System.EventArgs) Handles Mnu자료정리.Click

        Dim rs As OleDb.OleDbDataReader
        Dim Db_Pass As String = ""
        If Db_Open_Plag = False Then DbOpen()
        rs = db.ExecuteReader("Select f_비번 from T_Option")
        If rs.Read = True Then
            Db_Pass = Trim(rs("f_비번"))
        End If
        rs.Close()
        If Trim(Db_Pass) = "" Then
            frmDataDel.Show()
        Else
            ' The flag is cleared before the dialog so the cleanup form opens only if it is True
            ' once the dialog returns.
            blnPass_Plag = False
            frmLogin.ShowDialog(Me, Db_Pass, "tray")
            If blnPass_Plag = True Then
                frmDataDel.Show()
            End If
        End If

    End Sub

#End Region

#Region "Notify icon controll"
    ''' <summary>
    ''' Only the left button brings the form back; right and middle clicks are ignored here.
    ''' </summary>
    Private Sub Nficon_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Nficon.MouseUp
        If Not e.Button = Windows.Forms.MouseButtons.Right Then
            If e.Button = MouseButtons.Left Then
                Call NFShow()
            End If
        End If
    End Sub
    Private Sub Nficon_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Nficon.MouseDoubleClick
        Call NFShow()
    End Sub
    ''' <summary>
    ''' When the form is hidden, it is shown without a prompt if the tray-password column is "0" or
    ''' the password is empty, and otherwise only after a successful login. When it is visible and
    ''' minimized, it is restored to the state saved in PgmWinstate: "Max" maximizes it and anything
    ''' else returns it to Normal.
    ''' </summary>
    Private Sub NFShow()
        Try
            If Me.Visible = False Then
                Dim rs As OleDb.OleDbDataReader
                Dim Db_Pass As String = ""
                Dim db_Tpass As String = ""
                If Db_Open_Plag = False Then DbOpen()
                ' Both the password and the tray-password flag are read from the first row of
                ' T_Option; if there is no row, both stay empty and the form is shown.
                rs = db.ExecuteReader2("Select f_비번,f_트레이비번 from T_Option")
                If rs.Read = True Then
                    Db_Pass = Trim(rs("f_비번"))
                    db_Tpass = Trim(rs("f_트레이비번"))
                End If
                rs.Close()
                If Trim(db_Tpass) = "0" Then
                    Me.Show()
                ElseIf Trim(Db_Pass) = "" Then
                    Me.Show()
                Else
                    blnPass_Plag = False
                    frmLogin.ShowDialog(Me, Db_Pass, "tray")
                    If blnPass_Plag = True Then
                        Me.Show()
                    End If
                End If
            Else
                If Me.WindowState = FormWindowState.Minimized Then
                    If ReadIni(IniFileName, "fsched", "PgmWinstate", "") = "Max" Then
                        Me.WindowState = FormWindowState.Maximized
                    Else
                        Me.WindowState = FormWindowState.Normal
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Main Form Click"
    ''' <summary>
    ''' When blnMaximHeightLetter is "True" (the default), the label height follows its text: the
    ''' text is measured with word wrapping inside the label's current size and 10 pixels are added
    ''' as padding.
    ''' </summary>
    Private Sub Lbl경구_TextChanged1(sender As Object, e As EventArgs) Handles Lbl경구.TextChanged
        If ReadIni(IniFileName, "fsched", "blnMaximHeightLetter", "True") = "True" Then
            Dim measuredSize As Size = TextRenderer.MeasureText(CType(sender, Label).Text, CType(sender, Label).Font, CType(sender, Label).Size,
            TextFormatFlags.WordBreak Or TextFormatFlags.TextBoxControl)
            CType(sender, Label).Height = measuredSize.Height + 10
        End If
    End Sub

    Private Sub 경구내용처음부터시작ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 경구내용처음부터시작ToolStripMenuItem.Click
        Sub경구내용처음부터()
    End Sub

    ''' <summary>
    ''' Resets the stored phrase position to 1; both navigation routines work from this stored
    ''' value.
    ''' </summary>
    Private Sub Sub경구내용처음부터()
        Try
            WriteIni(IniFileName, "fsched", "MaximOrder", "1")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Mnu경구내용편집_Click(sender As Object, e As EventArgs) Handles Mnu경구내용편집.Click
        Sub경구편집()
    End Sub

    Private Sub Mnu경구내용처음부터_Click(sender As Object, e As EventArgs) Handles Mnu경구내용처음부터.Click
        Sub경구내용처음부터()
    End Sub

    ''' <summary>
    ''' The pause state is held only in the menu text, and this handler and the context-menu handler
    ''' below both test the main item's text and keep the two items' text in step.
    ''' </summary>
    Private Sub Mnu메인경구변경정지_Click(sender As Object, e As EventArgs) Handles Mnu메인경구변경정지.Click
        If Mnu메인경구변경정지.Text = "경구변경 일시정지" Then
            Mnu메인경구변경정지.Text = "경구변경 재시작"
            Mnu경구내용변경정지.Text = "경구변경 재시작"
        Else
            Mnu메인경구변경정지.Text = "경구변경 일시정지"
            Mnu경구내용변경정지.Text = "경구변경 일시정지"
        End If
    End Sub


    Private Sub Mnu경구내용변경정지_Click(sender As Object, e As EventArgs) Handles Mnu경구내용변경정지.Click
        If Mnu메인경구변경정지.Text = "경구변경 일시정지" Then
            Mnu메인경구변경정지.Text = "경구변경 재시작"
            Mnu경구내용변경정지.Text = "경구변경 재시작"
        Else
            Mnu메인경구변경정지.Text = "경구변경 일시정지"
            Mnu경구내용변경정지.Text = "경구변경 일시정지"
        End If
    End Sub

    Private Sub Mnu다음경구_Click(sender As Object, e As EventArgs) Handles Mnu다음경구.Click
        Sub_Phrase()
    End Sub

    Private Sub CMnu다음경구로_Click(sender As Object, e As EventArgs) Handles CMnu다음경구로.Click
        Sub_Phrase()
    End Sub
    ''' <summary>
    ''' Moves to the next phrase: the stored MaximOrder plus 1 is the target row, and rows whose
    ''' field is empty or starts with "//" push the target forward. Example: stored 3 gives target
    ''' 4; if row 4 is "// note" the target becomes 5, and if row 5 holds text it is shown and 5 is
    ''' saved.
    ''' </summary>
    Private Sub Sub다음경구로이동()
        Try
            Dim MaximOrder As Integer
            Dim LoopVal As Short = 0
            MaximOrder = Val(ReadIni(IniFileName, "fsched", "MaximOrder", "")) + 1
            ' With colour cycling on, MaximBackColorOrder goes 1→2→3→1 and each step applies the
            ' matching stored back/fore colour pair; the INI strings are converted implicitly for
            ' the comparison and for Color.FromArgb. With cycling off, pair 1 is always used.
            If ReadIni(IniFileName, "fsched", "blnMaximBackColorChange", "True") = "True" Then
                If ReadIni(IniFileName, "fsched", "MaximBackColorOrder", "1") = 1 Then
                    Lbl경구.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor1", "0"))
                    Lbl경구.ForeColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor1", "0"))
                    WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "2")
                ElseIf ReadIni(IniFileName, "fsched", "MaximBackColorOrder", "1") = 2 Then
                    Lbl경구.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor2", "0"))
                    Lbl경구.ForeColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor2", "0"))
                    WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "3")
                Else
                    Lbl경구.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor3", "0"))
                    Lbl경구.ForeColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor3", "0"))
                    WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "1")
                End If
            Else
                Lbl경구.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor1", "0"))
                Lbl경구.ForeColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor1", "0"))
            End If


            ' Each line is one row; "%%%%%%%" splits a line into fields, and every field of a row
            ' is checked against the same row number.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\phrase.txt") Then
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(
                 My.Application.Info.DirectoryPath & "\phrase.txt", System.Text.Encoding.Default)
                    MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("%%%%%%%")

                    Dim currentRow As String()
                    Dim currentField As String

                    While Not MyReader.EndOfData
                        Try
                            ' LoopVal counts rows returned by ReadFields, so a row that raises
                            ' MalformedLineException still uses up a position.
                            LoopVal = LoopVal + 1
                            currentRow = MyReader.ReadFields
                            For Each currentField In currentRow

                                If currentField = "" Or Mid(currentField, 1, 2) = "//" Then
                                    If MaximOrder <= LoopVal Then
                                        MaximOrder = MaximOrder + 1
                                    End If
                                ElseIf MaximOrder = LoopVal Then
                                    Lbl경구.Text = currentField
                                    WriteIni(IniFileName, "fsched", "MaximOrder", MaximOrder)
                                    Exit Sub
                                End If
                            Next
                            ' TextFieldParser.LineNumber is -1 once the stream has no more
                            ' characters, so this condition means the last row has been read
                            ' without a phrase being shown.
                            If MyReader.LineNumber - 1 = -2 Then
                                MyReader.Close()

                                ' if line number -1 is minus2 = end of line number
                                MaximOrder = 1 ' 명령행 처음줄로 이동
                                LoopVal = 0
                                Using MyReader2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(
                 My.Application.Info.DirectoryPath & "\phrase.txt", System.Text.Encoding.Default)
                                    MyReader2.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                                    MyReader2.SetDelimiters("%%%%%%%")
                                    ' In this second pass lines starting with "//" are skipped by
                                    ' the parser itself, so LoopVal here counts only non-comment
                                    ' rows.
                                    MyReader2.CommentTokens = New String() {"//"}
                                    Dim currentRow2 As String()
                                    Dim currentField2 As String


                                    While Not MyReader2.EndOfData
                                        Try
                                            LoopVal = LoopVal + 1
                                            currentRow2 = MyReader2.ReadFields
                                            For Each currentField2 In currentRow2

                                                If currentField2 = "" Or Mid(currentField2, 1, 2) = "//" Then
                                                    If MaximOrder <= LoopVal Then
                                                        MaximOrder = MaximOrder + 1
                                                    End If
                                                ElseIf MaximOrder = LoopVal Then
                                                    Lbl경구.Text = currentField2
                                                    WriteIni(IniFileName, "fsched", "MaximOrder", MaximOrder)

                                                    Exit Sub
                                                End If

                                            Next

                                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                        End Try
                                    End While

                                End Using

                            End If
                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        End Try
                    End While

                End Using
            Else
                ' A missing phrase.txt is reported to the user instead of raising an error; the
                ' label keeps its text, although the colours have already been changed above.
                MsgBox(My.Application.Info.DirectoryPath & "\phrase.txt" & "  파일이 없습니다. 텍스트파일로 새로만드세요.")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu이전경구_Click(sender As Object, e As EventArgs) Handles Mnu이전경구.Click
        Sub이전경구로이동()
    End Sub

    Private Sub Cmnu이전경구로_Click(sender As Object, e As EventArgs) Handles Cmnu이전경구로.Click
        Sub이전경구로이동()
    End Sub
    ''' <summary>
    ''' Moves to the previous phrase by rereading the file once per pass of the For loop, looking
    ''' for the row numbered by the stored MaximOrder minus 1. When a key is missing the default "2"
    ''' makes the target 1.
    ''' </summary>
    Private Sub Sub이전경구로이동()
        Try
            Dim MaximOrder As Integer
            Dim LoopVal As Short = 0
            MaximOrder = Val(ReadIni(IniFileName, "fsched", "MaximOrder", "2")) - 1
            ' The loop bound is fixed from the first target, so there are at most that many passes
            ' plus one; the loop variable itself is not used, and each pass reopens the file.
            For minus = MaximOrder To 0 Step -1

                LoopVal = 0
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(
                 My.Application.Info.DirectoryPath & "\phrase.txt", System.Text.Encoding.Default)
                    MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("%%%%%%%")

                    Dim currentRow As String()
                    Dim currentField As String


                    While Not MyReader.EndOfData
                        Try
                            LoopVal = LoopVal + 1
                            currentRow = MyReader.ReadFields
                            For Each currentField In currentRow
                                ' Only the row whose count equals the target is examined; earlier
                                ' rows are read just to advance the count.
                                If MaximOrder = LoopVal Then

                                    If currentField = "" Or Mid(currentField, 1, 2) = "//" Then '명령행 검사
                                        ' A blank or "//" row is stepped over backwards by
                                        ' lowering the target and jumping to L1, which ends this
                                        ' pass and starts the next one. Example: stored 5 gives
                                        ' target 4; if row 4 is "// x" the target becomes 3, and
                                        ' the next pass shows row 3 and saves 3.
                                        If MaximOrder > 1 Then

                                            MaximOrder = MaximOrder - 1
                                            MyReader.Close()
                                            GoTo L1
                                        Else
                                            ' A blank or comment row at position 1 means there is
                                            ' nothing earlier to show, so the routine stops
                                            ' without changing the stored position.
                                            MsgBox("경구파일의 처음입니다.")
                                            MyReader.Close()
                                            Exit Sub
                                        End If

                                    Else
                                        ' Unlike the next-phrase routine, colours are changed only
                                        ' once a phrase has been found to display.
                                        If ReadIni(IniFileName, "fsched", "blnMaximBackColorChange", "True") = "True" Then
                                            If ReadIni(IniFileName, "fsched", "MaximBackColorOrder", "1") = 1 Then
                                                Lbl경구.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor1", "0"))
                                                Lbl경구.ForeColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor1", "0"))
                                                WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "2")
                                            ElseIf ReadIni(IniFileName, "fsched", "MaximBackColorOrder", "1") = 2 Then
                                                Lbl경구.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor2", "0"))
                                                Lbl경구.ForeColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor2", "0"))
                                                WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "3")
                                            Else
                                                Lbl경구.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor3", "0"))
                                                Lbl경구.ForeColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor3", "0"))
                                                WriteIni(IniFileName, "fsched", "MaximBackColorOrder", "1")
                                            End If
                                        Else
                                            Lbl경구.BackColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximBackColor1", "0"))
                                            Lbl경구.ForeColor = Color.FromArgb(ReadIni(IniFileName, "fsched", "MaximForeColor1", "0"))
                                        End If

                                        Lbl경구.Text = currentField
                                        WriteIni(IniFileName, "fsched", "MaximOrder", MaximOrder)

                                        MyReader.Close()
                                        Exit Sub
                                    End If
                                End If

                            Next
                            ' Reaching the end of the file without a match, for example when the
                            ' target is 0, resets the stored position to 1 and ends this pass.
                            If MyReader.LineNumber - 1 = -2 Then
                                WriteIni(IniFileName, "fsched", "MaximOrder", "1")

                                ' if line number -1 is minus2 = end of line number
                                MyReader.Close()

                                Exit While
                            End If
                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        End Try
                    End While
' The jump target is inside the Using block, so the reader is disposed as the block ends before
' the next pass reopens the file.
L1:

                End Using


            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

#End Region
End Class
