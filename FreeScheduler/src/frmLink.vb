' Provides one dialog that does two jobs, chosen by a mode string passed to the custom ShowDialog
' overload: editing up to five file, folder or web links for a schedule entry or a to-do entry, or
' choosing an alarm sound for a schedule alarm or a daily alarm. The mode is stored before the
' base ShowDialog runs, so the Load handler can copy current values out of frmTaskadd, frmTodoadd
' or frmmailalarm, show either the link panel or the bell panel, and pick the matching accept and
' cancel buttons. The OK handlers check the edited values and write them back into those forms'
' labels, button captions and tooltips, which serve as the shared store between the forms. A
' clsMp3 player created in Load previews the chosen sound, and a timer moves a track-bar picture
' and a time label; the player is stopped when the form closes. The last-used folder of each file
' picker is kept in an INI file through ReadIni and WriteIni.
Imports System.Data.OleDb
Public Class frmLink
    ''' <summary>
    ''' Mode string set by ShowDialog. "일정" and "추진" select the link panel for frmTaskadd or
    ''' frmTodoadd, and "일정알람" and "매일알람" select the bell panel. Any other value leaves both panels
    ''' as designed.
    ''' </summary>
    Private Link_Plag As String
    ''' <summary>
    ''' Holds characters five and six of a mode string that begins with "매일". They are kept when
    ''' ShowDialog rewrites the mode to "매일알람".
    ''' </summary>
    Private MainAlarmbutton As String
    ''' <summary>
    ''' Button on frmmailalarm passed into ShowDialog. In daily-alarm mode its tooltip holds the
    ''' current sound, and btnBellOk_Click rewrites both its tooltip and its caption.
    ''' </summary>
    Dim ctrButton As Button

#Region "MP3 처리 변수 선언"
    ''' <summary>
    ''' Stays Nothing until frmLink_Load creates it, so every handler that touches the player relies
    ''' on Load having run first.
    ''' </summary>
    Dim norrarixMP3 As clsMp3 = Nothing      ' clsMP3 클래스 형식으로 변수 선언
    ''' <summary>
    ''' TRACKBAR_XPOS is the screen x of the track-bar picture at position zero, and TRACKBAR_WIDTH
    ''' is the pixel span it crosses over a whole track. Display_Position maps playback progress
    ''' onto this range.
    ''' </summary>
    Const TRACKBAR_XPOS As Integer = 203
    Const TRACKBAR_YPOS As Integer = 87
    Const TRACKBAR_WIDTH As Integer = 90
    Const MP3NAMERECT_LEFT As Integer = 170
    Const MP3NAMERECT_RIGHT As Integer = 290
    Const MP3NAMERECT_TOP As Integer = 64
    Const MP3NAMERECT_SPEED As Integer = 10

    ''' <summary>
    ''' Last "current/total" text built by Display_Position.
    ''' </summary>
    Private strCurPos As String = ""
    ''' <summary>
    ''' Path last handed to Play_MP3. It is either the resolved default sound or the trimmed text of
    ''' txtAlarm.
    ''' </summary>
    Private strMP3FilePath As String = ""
    Private intCurListPos As Integer = 0
#End Region

#Region "MP3 처리 함수"
    ''' <summary>
    ''' Works only while the player reports Running. It refreshes the time label and the track-bar
    ''' position. When the bar has moved past x=292 and repeat is on, it calls btnPlay_Click, which
    ''' starts the same sound again from the beginning.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Label 의 Tag 속성 ("반복재생시필요")과 같도록 표시
        Try
            If norrarixMP3.playerStatus = Player_Status.Running Then
                ' The picture's left edge is compared with 292. Display_Position keeps that edge
                ' between 203 and 293 as the position runs from zero to the total duration.
                If (picTrackBar.Left > 292) Then
                    If norrarixMP3.bRepeat Then
                        ' Passing Nothing works because btnPlay_Click never reads its arguments.
                        ' That handler re-reads T_Option and Chk반복 on every loop.
                        Call btnPlay_Click(Nothing, Nothing)
                    End If
                End If
                Display_Position()
            End If

        Catch ex As Exception
            ' Closing the player on any error stops the preview. Without it, a failing position or
            ' duration read would repeat the same exception on every tick.
            norrarixMP3.Close_MP3()
        End Try
    End Sub

    'MP3 시간 표시
    Public Sub Display_Position()
        ' Formats position and duration through Convert_Position_To_Time as "current/total". Both
        ' values are converted to Int32 first, so fractional values are rounded to a whole number.
        strCurPos = String.Format("{0}/{1}", norrarixMP3.Convert_Position_To_Time(Convert.ToInt32(norrarixMP3.Get_CurPosition())), norrarixMP3.Convert_Position_To_Time(Convert.ToInt32(norrarixMP3.Get_TotalDuration())))
        lblCurPos.Text = strCurPos
        ' Moves the picture in proportion to progress. With a position of 30 and a total of 120,
        ' the left edge is 203 + 30 * 90 / 120 = 225.5, which Convert.ToInt32 rounds to 226.
        picTrackBar.Left = Convert.ToInt32(TRACKBAR_XPOS + norrarixMP3.Get_CurPosition * TRACKBAR_WIDTH / norrarixMP3.Get_TotalDuration)
    End Sub

    ''' <summary>
    ''' Decides which sound to play and starts it, and does nothing when txtAlarm is empty. The text
    ''' "기본소리" means the default sound, whose path comes from the f_알람기본소리 column of T_Option.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        If Not txtAlarm.Text = "" Then
            If Db_Open_Plag = False Then DbOpen()
            Dim reader As OleDbDataReader
            Dim tmp1 As String = ""
            reader = db.ExecuteReader("Select f_알람기본소리 from T_Option")
            ' Only the first row is read. If T_Option has no rows, tmp1 stays empty, and choosing
            ' the default sound then passes an empty path to Play_MP3.
            If reader.Read Then
                ' Left with 4 compares the first four characters. Any stored value beginning with
                ' "기본파일" selects bell.wav in the application folder, and any other value is used
                ' as the path itself.
                If Microsoft.VisualBasic.Left(CType(reader("f_알람기본소리"), String), 4) = "기본파일" Then
                    tmp1 = My.Application.Info.DirectoryPath & "\bell.wav"
                Else
                    tmp1 = reader("f_알람기본소리")
                End If
            End If
            ' The reader is closed before playback starts, whether or not a row was found.
            reader.Close()

            ' The repeat flag is copied from the check box on every play. Timer2_Tick reads this
            ' flag to decide whether to restart at the end.
            If Chk반복.Checked = False Then
                norrarixMP3.bRepeat = False
            Else
                norrarixMP3.bRepeat = True
            End If
            If txtAlarm.Text = "기본소리" Then
                strMP3FilePath = tmp1
            Else
                ' A user-chosen path is trimmed before use. "기본소리" is the only text treated as the
                ' default sound.
                strMP3FilePath = Trim(txtAlarm.Text)
            End If
            norrarixMP3.Play_MP3(strMP3FilePath)
        End If
    End Sub

    ''' <summary>
    ''' Pause acts only while the player reports Running, so pressing it when idle or already paused
    ''' has no effect.
    ''' </summary>
    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        ' 재생 중이면, 일시 정지
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Pause_MP3()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same guard as pause: Stop_MP3 is called only for a running player.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' 재생 중이면, 재생 중지
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Stop_MP3()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Shadows the base ShowDialog so callers pass the mode and, for daily alarms, the button being
    ''' edited. Both are stored before MyBase.ShowDialog because that call raises Load, which reads
    ''' them. A mode starting with "매일" is changed to "매일알람", and its fifth and sixth characters go
    ''' to MainAlarmbutton, so "매일알람07" keeps "07".
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String, ByVal imbutton As Button)
        Link_Plag = imGubun
        ctrButton = imbutton
        If Mid(imGubun, 1, 2) = "매일" Then
            Link_Plag = "매일알람"
            MainAlarmbutton = Mid(imGubun, 5, 2)
        End If
        MyBase.ShowDialog(parent)
    End Sub

    ''' <summary>
    ''' Each of the five browse buttons passes its own text box to LinkFileOpen, which fills the box
    ''' with the chosen file.
    ''' </summary>
    Private Sub btnLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink1.Click
        LinkFileOpen(txtLink1)
    End Sub

    Private Sub btnLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink2.Click
        LinkFileOpen(txtLink2)
    End Sub

    Private Sub btnLink3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink3.Click
        LinkFileOpen(txtLink3)
    End Sub

    Private Sub btnLink4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink4.Click
        LinkFileOpen(txtLink4)
    End Sub

    Private Sub btnLink5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink5.Click
        LinkFileOpen(txtLink5)
    End Sub

    ''' <summary>
    ''' Lets the user pick any file for one link box and remembers its folder. The dialog opens in
    ''' the INI's LinkLastFolder when the box is empty or looks like a web link, and otherwise at
    ''' the box's current text. On OK the chosen file's directory is written back to LinkLastFolder.
    ''' Errors appear in a message box titled with the form caption.
    ''' </summary>
    Private Sub LinkFileOpen(ByVal TxtCtr As TextBox)
        Dim tmpDir As String = ""
        Try
            ' An empty INI value falls back to the application folder. Any NUL characters are
            ' removed from a saved folder before it is used as a directory.
            tmpDir = IIf(ReadIni(IniFileName, "fsched", "LinkLastFolder", "") = "", My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "LinkLastFolder", "").Replace(Chr(0), ""))
            With OFDial
                ' Reset returns the dialog to its defaults. The same OFDial is shared with
                ' btnUserBell_Click, which sets a different filter and starting folder.
                .Reset()
                ' This case-insensitive prefix test is used throughout the form: text starting
                ' with "http" or "www" is treated as a web link rather than a path.
                If TxtCtr.Text = "" Or UCase(Microsoft.VisualBasic.Left(TxtCtr.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(TxtCtr.Text, 3)) = "WWW" Then
                    .InitialDirectory = tmpDir
                Else
                    .InitialDirectory = TxtCtr.Text
                End If

                .AddExtension = False        '사용자가 확장자를 입력하지 않은 경우,지정된 확장자를 추가할지 설정
                .CheckFileExists = True     '존재하지 않는 파일 이름을 지정하면 경고 표시
                .CheckPathExists = True     '존재하지 않는 경로를 지정하면 경고 표시
                .DefaultExt = ""           '포함할 기본 확장자를 얻거나 설정
                .DereferenceLinks = True     'True이면 바로가기가 참조하는 파일의 경로를 반환, False면 바로가기파일 경로 반환
                .Filter = "All files|*.*"
                .Multiselect = False        '한번에 여러개항목 선택 설정
                .RestoreDirectory = True    '대화상자를 닫기 전에 현재 디렉토리를 이전 디렉토리로 복원
                .ShowReadOnly = False        '읽기전용확인란이 대화상자에 포함되는지 여부설정
                .Title = "Select a file"
                .ValidateNames = True        '잘못된 이름과 경로 반환 설정
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    TxtCtr.Text = .FileName
                Else
                    ' Cancel leaves both the text box and the saved folder unchanged.
                    Exit Sub
                End If
            End With
            ' 폴더열기 대화창 인스턴스 해제
            If Not TxtCtr.Text = "" Then
                ' For a chosen file such as C:\Docs\plan.txt, GetDirectoryName gives C:\Docs,
                ' which becomes the next starting folder.
                tmpDir = IO.Path.GetDirectoryName(TxtCtr.Text)
                Call WriteIni(IniFileName, "fsched", "LinkLastFolder", tmpDir)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MyBase.Text)
        End Try
    End Sub

    ''' <summary>
    ''' The delete buttons only empty their text box. Nothing reaches the owning form until
    ''' btnOk_Click runs.
    ''' </summary>
    Private Sub btnDel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel1.Click
        txtLink1.Text = ""
    End Sub

    Private Sub btnDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel2.Click
        txtLink2.Text = ""
    End Sub

    Private Sub btnDel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel3.Click
        txtLink3.Text = ""
    End Sub

    Private Sub btnDel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel4.Click
        txtLink4.Text = ""
    End Sub

    Private Sub btnDel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel5.Click
        txtLink5.Text = ""
    End Sub

    ''' <summary>
    ''' The first memo button passes the tag "일정1". The other four pass "일정2" to "일정5" for their
    ''' slots.
    ''' </summary>
    Private Sub btnTxt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTxt1.Click
        frmTxtmemo.ShowDialog(Me, "일정1")
    End Sub

    ''' <summary>
    ''' Checks the five links and writes them back to the form chosen by Link_Plag: frmTaskadd for
    ''' "일정", frmTodoadd for "추진". If every box is empty, the target's link labels are cleared.
    ''' Otherwise each non-web entry must exist as a file or folder. The first one that does not
    ''' shows a message and returns before anything is copied, so the target keeps its old links. In
    ''' any other mode nothing is written and the form just closes.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim a As String
        Dim tmp() As String
        Dim TxtLink1Name As String
        Try

            If Link_Plag = "일정" Then
                ' The target's labels are cleared and its tooltip set to the no-link text only
                ' when all five boxes are empty.
                If txtLink1.Text = "" And txtLink2.Text = "" And txtLink3.Text = "" And txtLink4.Text = "" And txtLink5.Text = "" Then
                    frmTaskadd.lbl링크1.Text = ""
                    frmTaskadd.lbl링크2.Text = ""
                    frmTaskadd.lbl링크3.Text = ""
                    frmTaskadd.lbl링크4.Text = ""
                    frmTaskadd.lbl링크5.Text = ""
                    frmTaskadd.btn파일링크.Text = "파일링크無"
                    frmTaskadd.tt1.SetToolTip(frmTaskadd.btn파일링크, "파일링크 없음")
                Else
                    ' Web links skip the existence check. Paths are trimmed inside the text box
                    ' itself, so the trimmed value is what gets copied out later.
                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink1.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink1.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink1.Text = Trim(txtLink1.Text)
                        ' A trailing backslash is removed so the folder test can succeed:
                        ' "C:\Docs\" becomes "C:\Docs", which Dir finds with vbDirectory.
                        If Microsoft.VisualBasic.Right(txtLink1.Text, 1) = "\" Then
                            txtLink1.Text = Mid(txtLink1.Text, 1, Len(txtLink1.Text) - 1)
                        End If
                        ' Dir returns the matching name or an empty string. A normal-file search
                        ' runs first, then a search that also matches folders.
                        a = Dir(txtLink1.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink1.Text, vbDirectory)
                        End If
                        ' An empty box is given a blank result so it passes the check below, which
                        ' rejects only non-empty text that Dir could not find.
                        If txtLink1.Text = "" Then
                            a = ""
                        End If
                        If txtLink1.Text <> "" And a = "" Then
                            MsgBox("첫번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    ' Slots two to five repeat the same check in order, each with its own message,
                    ' so the lowest failing slot is the one reported.
                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink2.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink2.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink2.Text = Trim(txtLink2.Text)
                        If Microsoft.VisualBasic.Right(txtLink2.Text, 1) = "\" Then
                            txtLink2.Text = Mid(txtLink2.Text, 1, Len(txtLink2.Text) - 1)
                        End If
                        a = Dir(txtLink2.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink2.Text, vbDirectory)
                        End If
                        If txtLink2.Text = "" Then
                            a = ""
                        End If
                        If txtLink2.Text <> "" And a = "" Then
                            MsgBox("두번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink3.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink3.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink3.Text = Trim(txtLink3.Text)
                        If Microsoft.VisualBasic.Right(txtLink3.Text, 1) = "\" Then
                            txtLink3.Text = Mid(txtLink3.Text, 1, Len(txtLink3.Text) - 1)
                        End If
                        a = Dir(txtLink3.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink3.Text, vbDirectory)
                        End If
                        If txtLink3.Text = "" Then
                            a = ""
                        End If
                        If txtLink3.Text <> "" And a = "" Then
                            MsgBox("세번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink4.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink4.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink4.Text = Trim(txtLink4.Text)
                        If Microsoft.VisualBasic.Right(txtLink4.Text, 1) = "\" Then
                            txtLink4.Text = Mid(txtLink4.Text, 1, Len(txtLink4.Text) - 1)
                        End If
                        a = Dir(txtLink4.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink4.Text, vbDirectory)
                        End If
                        If txtLink4.Text = "" Then
                            a = ""
                        End If
                        If txtLink4.Text <> "" And a = "" Then
                            MsgBox("네번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink5.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink5.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink5.Text = Trim(txtLink5.Text)
                        If Microsoft.VisualBasic.Right(txtLink5.Text, 1) = "\" Then
                            txtLink5.Text = Mid(txtLink5.Text, 1, Len(txtLink5.Text) - 1)
                        End If
                        a = Dir(txtLink5.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink5.Text, vbDirectory)
                        End If
                        If txtLink5.Text = "" Then
                            a = ""
                        End If
                        If txtLink5.Text <> "" And a = "" Then
                            MsgBox("다섯번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    ' Copying happens only after all five slots pass. Trim also removes spaces
                    ' left on web links, which the checks above did not trim.
                    frmTaskadd.lbl링크1.Text = Trim(txtLink1.Text & "")
                    frmTaskadd.lbl링크2.Text = Trim(txtLink2.Text & "")
                    frmTaskadd.lbl링크3.Text = Trim(txtLink3.Text & "")
                    frmTaskadd.lbl링크4.Text = Trim(txtLink4.Text & "")
                    frmTaskadd.lbl링크5.Text = Trim(txtLink5.Text & "")
                    frmTaskadd.btn파일링크.Text = "파일링크有"

                    ' Builds the tooltip. Paths contribute only their last backslash-separated
                    ' part, web links appear whole, and entries are joined with CrLf. For
                    ' C:\a\b.txt in slot one and a web link in slot two, the tooltip reads
                    ' "b.txt", a line break, then the link.
                    If txtLink1.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink1.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink1.Text, 3)) = "WWW" Then
                            TxtLink1Name = Trim(txtLink1.Text)
                        Else
                            tmp = Split(Trim(txtLink1.Text), "\")
                            TxtLink1Name = tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = ""
                    End If

                    ' An empty later slot adds nothing. A non-empty later slot always adds a line
                    ' break first, so if slot one is empty the tooltip begins with a line break.
                    If txtLink2.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink2.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink2.Text, 3)) = "WWW" Then
                            TxtLink1Name = TxtLink1Name & vbCrLf & Trim(txtLink2.Text)
                        Else
                            tmp = Split(Trim(txtLink2.Text), "\")
                            TxtLink1Name = TxtLink1Name & vbCrLf & tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = TxtLink1Name & ""
                    End If

                    If txtLink3.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink3.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink3.Text, 3)) = "WWW" Then
                            TxtLink1Name = TxtLink1Name & vbCrLf & Trim(txtLink3.Text)
                        Else
                            tmp = Split(Trim(txtLink3.Text), "\")
                            TxtLink1Name = TxtLink1Name & vbCrLf & tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = TxtLink1Name & ""
                    End If

                    If txtLink4.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink4.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink4.Text, 3)) = "WWW" Then
                            TxtLink1Name = TxtLink1Name & vbCrLf & Trim(txtLink4.Text)
                        Else
                            tmp = Split(Trim(txtLink4.Text), "\")
                            TxtLink1Name = TxtLink1Name & vbCrLf & tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = TxtLink1Name & ""
                    End If

                    If txtLink5.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink5.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink5.Text, 3)) = "WWW" Then
                            TxtLink1Name = TxtLink1Name & vbCrLf & Trim(txtLink5.Text)
                        Else
                            tmp = Split(Trim(txtLink5.Text), "\")
                            TxtLink1Name = TxtLink1Name & vbCrLf & tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = TxtLink1Name & ""
                    End If

                    frmTaskadd.tt1.SetToolTip(frmTaskadd.btn파일링크, TxtLink1Name)
                End If

            ElseIf Link_Plag = "추진" Then
                ' Follows the same flow as the "일정" branch but targets frmTodoadd. That form also
                ' has txt링크1, which is cleared here and set to the first link below.
                If txtLink1.Text = "" And txtLink2.Text = "" And txtLink3.Text = "" And txtLink4.Text = "" And txtLink5.Text = "" Then
                    frmTodoadd.txt링크1.Text = ""
                    frmTodoadd.lbl링크1.Text = ""
                    frmTodoadd.lbl링크2.Text = ""
                    frmTodoadd.lbl링크3.Text = ""
                    frmTodoadd.lbl링크4.Text = ""
                    frmTodoadd.lbl링크5.Text = ""
                    frmTodoadd.btn파일링크.Text = "파일링크無"
                    frmTodoadd.tt1.SetToolTip(frmTodoadd.btn파일링크, "파일링크 없음")
                Else
                    ' Runs the same per-slot existence check as above. Each failure returns before
                    ' frmTodoadd is changed.
                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink1.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink1.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink1.Text = Trim(txtLink1.Text)
                        If Microsoft.VisualBasic.Right(txtLink1.Text, 1) = "\" Then
                            txtLink1.Text = Mid(txtLink1.Text, 1, Len(txtLink1.Text) - 1)
                        End If
                        a = Dir(txtLink1.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink1.Text, vbDirectory)
                        End If
                        If txtLink1.Text = "" Then
                            a = ""
                        End If
                        If txtLink1.Text <> "" And a = "" Then
                            MsgBox("첫번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink2.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink2.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink2.Text = Trim(txtLink2.Text)
                        If Microsoft.VisualBasic.Right(txtLink2.Text, 1) = "\" Then
                            txtLink2.Text = Mid(txtLink2.Text, 1, Len(txtLink2.Text) - 1)
                        End If
                        a = Dir(txtLink2.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink2.Text, vbDirectory)
                        End If
                        If txtLink2.Text = "" Then
                            a = ""
                        End If

                        If txtLink2.Text <> "" And a = "" Then
                            MsgBox("두번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink3.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink3.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink3.Text = Trim(txtLink3.Text)
                        If Microsoft.VisualBasic.Right(txtLink3.Text, 1) = "\" Then
                            txtLink3.Text = Mid(txtLink3.Text, 1, Len(txtLink3.Text) - 1)
                        End If
                        a = Dir(txtLink3.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink3.Text, vbDirectory)
                        End If
                        If txtLink3.Text = "" Then
                            a = ""
                        End If

                        If txtLink3.Text <> "" And a = "" Then
                            MsgBox("세번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink4.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink4.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink4.Text = Trim(txtLink4.Text)
                        If Microsoft.VisualBasic.Right(txtLink4.Text, 1) = "\" Then
                            txtLink4.Text = Mid(txtLink4.Text, 1, Len(txtLink4.Text) - 1)
                        End If
                        a = Dir(txtLink4.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink4.Text, vbDirectory)
                        End If
                        If txtLink4.Text = "" Then
                            a = ""
                        End If

                        If txtLink4.Text <> "" And a = "" Then
                            MsgBox("네번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If Not (UCase(Microsoft.VisualBasic.Left(txtLink5.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink5.Text, 3)) = "WWW") Then
                        a = ""
                        txtLink5.Text = Trim(txtLink5.Text)
                        If Microsoft.VisualBasic.Right(txtLink5.Text, 1) = "\" Then
                            txtLink5.Text = Mid(txtLink5.Text, 1, Len(txtLink5.Text) - 1)
                        End If
                        a = Dir(txtLink5.Text, vbNormal)
                        If a = "" Then
                            a = Dir(txtLink5.Text, vbDirectory)
                        End If
                        If txtLink5.Text = "" Then
                            a = ""
                        End If

                        If txtLink5.Text <> "" And a = "" Then
                            MsgBox("다섯번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    ' frmTodoadd receives the first link twice, in txt링크1 and in lbl링크1.
                    frmTodoadd.txt링크1.Text = Trim(txtLink1.Text & "")
                    frmTodoadd.lbl링크1.Text = Trim(txtLink1.Text & "")
                    frmTodoadd.lbl링크2.Text = Trim(txtLink2.Text & "")
                    frmTodoadd.lbl링크3.Text = Trim(txtLink3.Text & "")
                    frmTodoadd.lbl링크4.Text = Trim(txtLink4.Text & "")
                    frmTodoadd.lbl링크5.Text = Trim(txtLink5.Text & "")

                    ' Assembles the tooltip the same way as above: the last path segment or the
                    ' whole web link for each slot, joined with CrLf.
                    If txtLink1.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink1.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink1.Text, 3)) = "WWW" Then
                            TxtLink1Name = Trim(txtLink1.Text)
                        Else
                            tmp = Split(Trim(txtLink1.Text), "\")
                            TxtLink1Name = tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = ""
                    End If

                    If txtLink2.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink2.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink2.Text, 3)) = "WWW" Then
                            TxtLink1Name = TxtLink1Name & vbCrLf & Trim(txtLink2.Text)
                        Else
                            tmp = Split(Trim(txtLink2.Text), "\")
                            TxtLink1Name = TxtLink1Name & vbCrLf & tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = TxtLink1Name & ""
                    End If

                    If txtLink3.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink3.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink3.Text, 3)) = "WWW" Then
                            TxtLink1Name = TxtLink1Name & vbCrLf & Trim(txtLink3.Text)
                        Else
                            tmp = Split(Trim(txtLink3.Text), "\")
                            TxtLink1Name = TxtLink1Name & vbCrLf & tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = TxtLink1Name & ""
                    End If

                    If txtLink4.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink4.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink4.Text, 3)) = "WWW" Then
                            TxtLink1Name = TxtLink1Name & vbCrLf & Trim(txtLink4.Text)
                        Else
                            tmp = Split(Trim(txtLink4.Text), "\")
                            TxtLink1Name = TxtLink1Name & vbCrLf & tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = TxtLink1Name & ""
                    End If

                    If txtLink5.Text <> "" Then
                        If UCase(Microsoft.VisualBasic.Left(txtLink5.Text, 4)) = "HTTP" Or UCase(Microsoft.VisualBasic.Left(txtLink5.Text, 3)) = "WWW" Then
                            TxtLink1Name = TxtLink1Name & vbCrLf & Trim(txtLink5.Text)
                        Else
                            tmp = Split(Trim(txtLink5.Text), "\")
                            TxtLink1Name = TxtLink1Name & vbCrLf & tmp(UBound(tmp))
                        End If
                    Else
                        TxtLink1Name = TxtLink1Name & ""
                    End If
                    frmTodoadd.tt1.SetToolTip(frmTodoadd.btn파일링크, TxtLink1Name)
                End If
            End If
            ' Reached only when no slot failed the check. A thrown error instead shows its message
            ' and keeps the dialog open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MyBase.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Stops a running preview before the form goes away, then disposes the form. This runs for
    ''' every close, whether from OK, either cancel button or the window frame.
    ''' </summary>
    Private Sub frmLink_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Stop_MP3()
        End If
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Creates the player first, then sets up the form from Link_Plag, which ShowDialog must have
    ''' set before this runs. Link modes copy the target form's five link labels into the text
    ''' boxes. Alarm modes load the current sound from a tooltip and shrink the form to 150 pixels
    ''' high so only the bell panel shows.
    ''' </summary>
    Private Sub frmLink_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        norrarixMP3 = New clsMp3    ' norrarixMp3 변수 초기화 수행
        If Link_Plag = "일정" Then
            txtLink1.Text = Trim(frmTaskadd.lbl링크1.Text)
            txtLink2.Text = Trim(frmTaskadd.lbl링크2.Text)
            txtLink3.Text = Trim(frmTaskadd.lbl링크3.Text)
            txtLink4.Text = Trim(frmTaskadd.lbl링크4.Text)
            txtLink5.Text = Trim(frmTaskadd.lbl링크5.Text)
            PnlLink.Visible = True
            PnlBell.Visible = False
            Me.Text = "일정 파일링크"
            Me.AcceptButton = btnOk
            Me.CancelButton = btnCancel
        ElseIf Link_Plag = "추진" Then
            txtLink1.Text = Trim(frmTodoadd.lbl링크1.Text)
            txtLink2.Text = Trim(frmTodoadd.lbl링크2.Text)
            txtLink3.Text = Trim(frmTodoadd.lbl링크3.Text)
            txtLink4.Text = Trim(frmTodoadd.lbl링크4.Text)
            txtLink5.Text = Trim(frmTodoadd.lbl링크5.Text)
            PnlLink.Visible = True
            PnlBell.Visible = False
            Me.Text = "추진사항 파일링크"
            Me.AcceptButton = btnOk
            Me.CancelButton = btnCancel
        ElseIf Link_Plag = "일정알람" Then
            ' The schedule alarm keeps its sound path as the tooltip text of frmTaskadd.btn알람소리.
            ' btnBellOk_Click writes it back to the same tooltip.
            txtAlarm.Text = frmTaskadd.tt1.GetToolTip(frmTaskadd.btn알람소리)
            PnlBell.Visible = True
            PnlLink.Visible = False
            Me.Text = "일정 알람 설정"
            Me.AcceptButton = btnBellOk
            Me.CancelButton = btnBellCancel
            Me.Height = 150
        ElseIf Link_Plag = "매일알람" Then
            ' For daily alarms, the sound is stored in the tooltip of the button that was passed
            ' to ShowDialog.
            txtAlarm.Text = frmmailalarm.ToolTip1.GetToolTip(ctrButton)
            PnlBell.Visible = True
            PnlLink.Visible = False
            Me.Text = "매일 알람 설정"
            Me.AcceptButton = btnBellOk
            Me.CancelButton = btnBellCancel
            Me.Height = 150
        End If

    End Sub

    Private Sub btnTxt2_Click(sender As Object, e As EventArgs) Handles btnTxt2.Click
        frmTxtmemo.ShowDialog(Me, "일정2")
    End Sub

    Private Sub btnTxt3_Click(sender As Object, e As EventArgs) Handles btnTxt3.Click
        frmTxtmemo.ShowDialog(Me, "일정3")
    End Sub

    Private Sub btnTxt4_Click(sender As Object, e As EventArgs) Handles btnTxt4.Click
        frmTxtmemo.ShowDialog(Me, "일정4")
    End Sub

    Private Sub btnTxt5_Click(sender As Object, e As EventArgs) Handles btnTxt5.Click
        frmTxtmemo.ShowDialog(Me, "일정5")
    End Sub

    ''' <summary>
    ''' Stores the text "기본소리". btnPlay_Click resolves it through T_Option, and btnBellOk_Click
    ''' saves it unchanged.
    ''' </summary>
    Private Sub btnBasicBell_Click(sender As Object, e As EventArgs) Handles btnBasicBell.Click
        txtAlarm.Text = "기본소리"
    End Sub

    ''' <summary>
    ''' Picks a sound file the same way LinkFileOpen picks links, with two differences: mp3 and wav
    ''' are listed first in the filter, and it uses its own AlarmLastFolder key. The two pickers
    ''' therefore remember separate folders. The dialog opens in the saved folder when the box is
    ''' empty or holds "기본소리", and cancel changes nothing.
    ''' </summary>
    Private Sub btnUserBell_Click(sender As Object, e As EventArgs) Handles btnUserBell.Click
        Dim tmpDir As String = ""
        Try
            tmpDir = IIf(ReadIni(IniFileName, "fsched", "AlarmLastFolder", "") = "", My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "AlarmLastFolder", "").Replace(Chr(0), ""))
            With OFDial
                .Reset()
                If txtAlarm.Text = "" Or txtAlarm.Text = "기본소리" Then
                    .InitialDirectory = tmpDir
                Else
                    .InitialDirectory = txtAlarm.Text
                End If
                .AddExtension = False '사용자가 확장자를 입력하지 않은 경우,지정된 확장자를 추가할지 설정
                .CheckFileExists = True '존재하지 않는 파일 이름을 지정하면 경고 표시
                .CheckPathExists = True '존재하지 않는 경로를 지정하면 경고 표시
                .DefaultExt = "" '포함할 기본 확장자를 얻거나 설정
                .DereferenceLinks = True 'True이면 바로가기가 참조하는 파일의 경로를 반환, False면 바로가기파일 경로 반환
                .Filter = "음악파일(mp3,wav)|*.mp3;*.wav|All Files|*.*"
                .Multiselect = False '한번에 여러개항목 선택 설정
                .RestoreDirectory = True '대화상자를 닫기 전에 현재 디렉토리를 이전 디렉토리로 복원
                .ShowReadOnly = False '읽기전용확인란이 대화상자에 포함되는지 여부설정
                .Title = "Select a file"
                .ValidateNames = True '잘못된 이름과 경로 반환 설정
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtAlarm.Text = .FileName
                Else
                    Exit Sub
                End If
            End With
            ' 폴더열기 대화창 인스턴스 해제
            If Not txtAlarm.Text = "" Then
                ' Only the chosen file's directory is saved, as the starting folder for the next
                ' time the picker opens.
                tmpDir = IO.Path.GetDirectoryName(txtAlarm.Text)
                Call WriteIni(IniFileName, "fsched", "AlarmLastFolder", tmpDir)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MyBase.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Saves txtAlarm into the tooltip it was loaded from. For "매일알람" the button caption also
    ''' changes: "기본" for the default sound, and "사용자" for any other text, including an empty one.
    ''' In link modes the Select matches nothing and the form just closes.
    ''' </summary>
    Private Sub btnBellOk_Click(sender As Object, e As EventArgs) Handles btnBellOk.Click
        Select Case Link_Plag
            Case "일정알람"
                If txtAlarm.Text = "기본소리" Then
                    frmTaskadd.tt1.SetToolTip(frmTaskadd.btn알람소리, "기본소리")
                Else
                    ' Non-default paths are trimmed before they are stored.
                    frmTaskadd.tt1.SetToolTip(frmTaskadd.btn알람소리, Trim(txtAlarm.Text))
                End If
            Case "매일알람"
                If txtAlarm.Text = "기본소리" Then
                    frmmailalarm.ToolTip1.SetToolTip(ctrButton, "기본소리")
                    ctrButton.Text = "기본"
                Else
                    frmmailalarm.ToolTip1.SetToolTip(ctrButton, Trim(txtAlarm.Text))
                    ctrButton.Text = "사용자"
                End If
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both cancel buttons close without writing anything back, so the owning form keeps its
    ''' previous values.
    ''' </summary>
    Private Sub btnBellCancel_Click(sender As Object, e As EventArgs) Handles btnBellCancel.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtAlarm_TextChanged(sender As Object, e As EventArgs) Handles txtAlarm.TextChanged

    End Sub

    ''' <summary>
    ''' Each open button passes its trimmed link to Process_Start_Link and skips boxes that are
    ''' blank or hold only spaces. The text is used as it stands in the box, even if it has not been
    ''' saved with OK.
    ''' </summary>
    Private Sub btnLinkOpen1_Click(sender As Object, e As EventArgs) Handles btnLinkOpen1.Click
        If Not Trim(txtLink1.Text) = "" Then
            Process_Start_Link(Trim(txtLink1.Text))
        End If
    End Sub

    Private Sub btnLinkOpen2_Click(sender As Object, e As EventArgs) Handles btnLinkOpen2.Click
        If Not Trim(txtLink2.Text) = "" Then
            Process_Start_Link(Trim(txtLink2.Text))
        End If
    End Sub

    Private Sub btnLinkOpen3_Click(sender As Object, e As EventArgs) Handles btnLinkOpen3.Click
        If Not Trim(txtLink3.Text) = "" Then
            Process_Start_Link(Trim(txtLink3.Text))
        End If
    End Sub

    Private Sub btnLinkOpen4_Click(sender As Object, e As EventArgs) Handles btnLinkOpen4.Click
        If Not Trim(txtLink4.Text) = "" Then
            Process_Start_Link(Trim(txtLink4.Text))
        End If
    End Sub

    Private Sub btnLinkOpen5_Click(sender As Object, e As EventArgs) Handles btnLinkOpen5.Click
        If Not Trim(txtLink5.Text) = "" Then
            Process_Start_Link(Trim(txtLink5.Text))
        End If
    End Sub
End Class
