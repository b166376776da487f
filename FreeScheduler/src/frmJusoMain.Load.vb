' Sets up the address book form when it loads. It restores window size and position, checkbox
' states and the last-used group and search choices from the "fsched" section of the ini file, and
' may navigate two browser controls when a network is available. It then fills the combos and grid
' in a fixed order. A group's category code has to be on the group combo's Tag before the grid is
' queried, and the first row is selected before the detail view is loaded. frm이름색깔위치로드 applies
' per-field captions, borders and colors from T_JusoName to the detail labels.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. Later steps depend on earlier ones: the combos are filled
    ''' before saved indexes are applied, and the group Tag is set before GrdJuso조회 runs.
    ''' </summary>
    Private Sub frmJusoMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 모니터 화면 크기를 구한다
        Dim moniterSize As Rectangle = Screen.PrimaryScreen.WorkingArea
        Dim My_Width As Integer
        Dim My_Height As Integer
        Dim My_PoX As Integer
        Dim My_PoY As Integer

        ' 크기
        Try
            ' A saved "Max" maximizes the window and skips the size logic. Any other value,
            ' including the empty default, uses the stored width and height, limited to the
            ' working area.
            If ReadIni(IniFileName, "fsched", "JusoMax", "") = "Max" Then
                Me.WindowState = FormWindowState.Maximized
            Else
                ' A saved size is used only if it is strictly smaller than the working area;
                ' otherwise the window fills that dimension and starts at 0. For example, with a
                ' 1920-wide area, "1024" gives width 1024, but "2000" gives width 1920 at X = 0.
                If moniterSize.Width > ReadIni(IniFileName, "fsched", "JusoWidth", "800") Then
                    My_Width = ReadIni(IniFileName, "fsched", "JusoWidth", "800")
                    ' IIf evaluates both branches, so the key is read in either case. A negative
                    ' saved X becomes 0, but nothing keeps X + width inside the screen.
                    My_PoX = IIf(ReadIni(IniFileName, "fsched", "JusoPoX", "0") < 0, 0, ReadIni(IniFileName, "fsched", "JusoPoX", "0"))
                Else
                    My_Width = moniterSize.Width
                    My_PoX = 0
                End If
                If moniterSize.Height > ReadIni(IniFileName, "fsched", "JusoHeight", "600") Then
                    My_Height = ReadIni(IniFileName, "fsched", "JusoHeight", "600")
                    My_PoY = IIf(ReadIni(IniFileName, "fsched", "JusoPoY", "0") < 0, 0, ReadIni(IniFileName, "fsched", "JusoPoY", "0"))
                Else
                    My_Height = moniterSize.Height
                    My_PoY = 0
                End If
                ' 위치 조정
                Me.Location = New System.Drawing.Point(My_PoX, My_PoY)
                ' 크기 조정
                Me.Size = New System.Drawing.Size(My_Width, My_Height)
            End If
        Catch ex As Exception
            ' Any exception in the size block, such as a stored value that cannot be compared as a
            ' number, falls back to 800x600 at the top-left corner.
            My_Width = 800
            My_Height = 600
            Me.Location = New System.Drawing.Point(0, 0)
            ' 크기 조정
            Me.Size = New System.Drawing.Size(My_Width, My_Height)
        End Try

        ' Each option must hold exactly "True" to check its box. A missing key uses the default
        ' given here, so these three boxes start checked.
        If ReadIni(IniFileName, "fsched", "blnJusoDataOneLine", "True") = "True" Then
            chk일정내용한줄표시.Checked = True
        Else
            chk일정내용한줄표시.Checked = False
        End If

        If ReadIni(IniFileName, "fsched", "blnJusoRepeatOneItem", "True") = "True" Then
            chk반복일정하나만.Checked = True
        Else
            chk반복일정하나만.Checked = False
        End If

        If ReadIni(IniFileName, "fsched", "blnJusoILjung6Month", "True") = "True" Then
            Chk6Month.Checked = True
        Else
            Chk6Month.Checked = False
        End If

        ' XUtil records whether the network was available, so the once-a-day branch below can
        ' reuse it.
        Dim XUtil As Boolean
        If My.Computer.Network.IsAvailable = True Then
            XUtil = True
            WebBrowserJusoAll.Navigate(New Uri("http://www.counter-host.example/hcounter_juso_all.php"))
        Else
            XUtil = False
        End If
        ' YYYYMMDD 포맷
        Dim Fdate As String
        ' Builds a zero-padded YYYYMMDD string; month 3 and day 5 become "03" and "05".
        Fdate = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        ' The date is written only after the navigation, so the navigation happens at most once
        ' per calendar day. A day with no network leaves the stored date unchanged, so the next
        ' launch tries again.
        If ReadIni(IniFileName, "fsched", "JusoRunYmd", "") <> Fdate Then
            If XUtil = True Then
                WebBrowserJusoOnce.Navigate(New Uri("http://www.counter-host.example/hcounter_juso_once.php"))
                WriteIni(IniFileName, "fsched", "JusoRunYmd", Fdate)
            End If
        End If
        ' Called whether or not the network is available.
        WebBrowser엔진요청(pnlWeb)

        ' Labels are set up first; then the group and search combos are filled, so the saved
        ' indexes below have items to point at.
        Call frm이름색깔위치로드()
        Call cmb그룹조회()    ' 보기
        Call cmb검색조회()
        ' IniFile Setting
        If ReadIni(IniFileName, "fsched", "JuAddScreenDel", "True") = "True" Then
            chk추가시화면지움.Checked = True
        Else
            chk추가시화면지움.Checked = False
        End If
        ' These two options default to "False", so their boxes start unchecked when the key is
        ' missing.
        If ReadIni(IniFileName, "fsched", "JuCompanyNameFind", "False") = "True" Then
            chk회사명탐색.Checked = True
        Else
            chk회사명탐색.Checked = False
        End If
        If ReadIni(IniFileName, "fsched", "blnJusoFix", "False") = "True" Then
            chk고정.Checked = True
        Else
            chk고정.Checked = False
        End If
        ' The saved index is used only if it is within the item count. Val turns a non-numeric
        ' entry into 0. For example, "3" with five items selects index 3, and "7" falls back to 0.
        ' If the result is -1, it is reset to 0 so a group is always selected.
        If Cmb조회그룹.Items.Count - 1 >= Val(ReadIni(IniFileName, "fsched", "JuLastViewGroup", "0")) Then
            Cmb조회그룹.SelectedIndex = Val(ReadIni(IniFileName, "fsched", "JuLastViewGroup", "0"))
            If Cmb조회그룹.SelectedIndex = -1 Then
                Cmb조회그룹.SelectedIndex = 0
            End If
        Else
            Cmb조회그룹.SelectedIndex = 0
        End If

        ' Same range check as for the group combo, but with no follow-up check for -1.
        If cmb검색.Items.Count - 1 >= Val(ReadIni(IniFileName, "fsched", "JuLastFindItem", "0")) Then
            cmb검색.SelectedIndex = Val(ReadIni(IniFileName, "fsched", "JuLastFindItem", "0"))
        Else
            cmb검색.SelectedIndex = 0
        End If

        ' These radio buttons are reset to the same choice on every load rather than restored from
        ' the ini file.
        rbtn회사주소.Checked = True
        rbtn라벨회사.Checked = True

        ' db is opened here if needed, because the category lookup below runs before any other
        ' query in this method.
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        Dim rs As OleDbDataReader
        ' Looks up the category code for the selected group name among the '주소록' categories. Each
        ' single quote in the name is doubled so the SQL literal stays well-formed for names such
        ' as O'Neil.
        rs = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Cmb조회그룹.Text, "'", "''") & "'")
        If rs.Read Then
            Cmb조회그룹.Tag = rs("f_코드")
        Else
            ' "j0" is stored when no category row matches the displayed group name.
            Cmb조회그룹.Tag = "j0"
        End If
        ' The reader is closed before the grid query and the detail load run.
        rs.Close()

        Call GrdJuso조회()
        Call BonmunClear()
        ' The first row is selected only when the grid has rows. GrdSelectChangeStop stays True
        ' only while the selection is changed in code. BonmunLoad is then called directly for that
        ' row.
        If GrdJuso.Rows.Count.ToString > 0 Then
            GrdSelectChangeStop = True
            GrdJuso.ClearSelection()
            GrdJuso.Rows(0).Selected = True
            GrdSelectChangeStop = False
            Call BonmunLoad()
        End If

        ' GetFirstRow returns -1 when no row is selected, so an empty grid shows "0 / 0". With the
        ' first row selected in a grid of 12, it shows "1 / 12".
        Dim My_Index As Integer = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
        Lbl건수.Text = "현위치/총건수  :  " & My_Index & " / " & GrdJuso.Rows.Count
    End Sub

    ''' <summary>
    ''' Reads every row of T_JusoName and branches on f_구분. An "이름" row sets the label captions and
    ''' border style. "배경색" and "글자색" rows set back and fore colors. If there are several rows of
    ''' one kind, the last one read wins. Any failure shows the message in a box and closes the
    ''' reader if it is still open. Labels already changed before the failure keep their new values.
    ''' </summary>
    Public Sub frm이름색깔위치로드()
        Dim rs As OleDbDataReader = Nothing
        Try
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' f_메모 is selected here but is read only in the two color branches. lbl메모2 gets colors
            ' and a border but no caption from this table.
            rs = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName")
            Do While rs.Read
                If rs("f_구분") = "이름" Then
                    Lbl그룹.Text = rs("f_그룹")
                    Lbl성명.Text = rs("f_성명")
                    Lbl직책.Text = rs("f_직책")
                    Lbl회사명.Text = rs("f_회사명")
                    Lbl부서.Text = rs("f_부서")
                    Lbl회사전화.Text = rs("f_회사전화")
                    Lbl자택전화.Text = rs("f_자택전화")
                    Lbl휴대폰.Text = rs("f_휴대폰")
                    Lbl팩스.Text = rs("f_팩스")
                    Lbl홈페이지.Text = rs("f_홈페이지")
                    Lbl이메일.Text = rs("f_이메일")
                    Lbl생일.Text = rs("f_생일")
                    Lbl기념일.Text = rs("f_기념일")
                    Lbl회사우편.Text = rs("f_회사우편")
                    Lbl회사주소.Text = rs("f_회사주소")
                    lbl자택우편.Text = rs("f_자택우편")
                    lbl자택주소.Text = rs("f_자택주소")
                    lbl라벨인쇄.Text = rs("f_라벨인쇄")
                    lbl사용자1.Text = rs("f_사용자1")
                    lbl사용자2.Text = rs("f_사용자2")
                    lbl사용자3.Text = rs("f_사용자3")
                    lbl사용자4.Text = rs("f_사용자4")
                    lbl사용자5.Text = rs("f_사용자5")
                    lbl사용자6.Text = rs("f_사용자6")
                    ' Trim makes " 0" count as "0". Any other value, including an empty one, gives
                    ' every label, lbl메모2 included, a single-line border.
                    If Trim(rs("f_테두리옵션")) = "0" Then
                        Lbl그룹.BorderStyle = BorderStyle.None
                        Lbl성명.BorderStyle = BorderStyle.None
                        Lbl직책.BorderStyle = BorderStyle.None
                        Lbl회사명.BorderStyle = BorderStyle.None
                        Lbl부서.BorderStyle = BorderStyle.None
                        Lbl회사전화.BorderStyle = BorderStyle.None
                        Lbl자택전화.BorderStyle = BorderStyle.None
                        Lbl휴대폰.BorderStyle = BorderStyle.None
                        Lbl팩스.BorderStyle = BorderStyle.None
                        Lbl홈페이지.BorderStyle = BorderStyle.None
                        Lbl이메일.BorderStyle = BorderStyle.None
                        Lbl생일.BorderStyle = BorderStyle.None
                        Lbl기념일.BorderStyle = BorderStyle.None
                        Lbl회사우편.BorderStyle = BorderStyle.None
                        Lbl회사주소.BorderStyle = BorderStyle.None
                        lbl자택우편.BorderStyle = BorderStyle.None
                        lbl자택주소.BorderStyle = BorderStyle.None
                        lbl라벨인쇄.BorderStyle = BorderStyle.None
                        lbl사용자1.BorderStyle = BorderStyle.None
                        lbl사용자2.BorderStyle = BorderStyle.None
                        lbl사용자3.BorderStyle = BorderStyle.None
                        lbl사용자4.BorderStyle = BorderStyle.None
                        lbl사용자5.BorderStyle = BorderStyle.None
                        lbl사용자6.BorderStyle = BorderStyle.None
                        lbl메모2.BorderStyle = BorderStyle.None
                    Else
                        Lbl그룹.BorderStyle = BorderStyle.FixedSingle
                        Lbl성명.BorderStyle = BorderStyle.FixedSingle
                        Lbl직책.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사명.BorderStyle = BorderStyle.FixedSingle
                        Lbl부서.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사전화.BorderStyle = BorderStyle.FixedSingle
                        Lbl자택전화.BorderStyle = BorderStyle.FixedSingle
                        Lbl휴대폰.BorderStyle = BorderStyle.FixedSingle
                        Lbl팩스.BorderStyle = BorderStyle.FixedSingle
                        Lbl홈페이지.BorderStyle = BorderStyle.FixedSingle
                        Lbl이메일.BorderStyle = BorderStyle.FixedSingle
                        Lbl생일.BorderStyle = BorderStyle.FixedSingle
                        Lbl기념일.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사우편.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사주소.BorderStyle = BorderStyle.FixedSingle
                        lbl자택우편.BorderStyle = BorderStyle.FixedSingle
                        lbl자택주소.BorderStyle = BorderStyle.FixedSingle
                        lbl라벨인쇄.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자1.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자2.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자3.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자4.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자5.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자6.BorderStyle = BorderStyle.FixedSingle
                        lbl메모2.BorderStyle = BorderStyle.FixedSingle
                    End If
                ElseIf rs("f_구분") = "배경색" Then
                    ' Each color column holds a packed 32-bit ARGB value that FromArgb turns into
                    ' a Color; -1 gives opaque white. A value that cannot be converted to an
                    ' integer raises an exception, and the Catch block handles it.
                    Lbl그룹.BackColor = Color.FromArgb(rs("f_그룹"))
                    Lbl성명.BackColor = Color.FromArgb(rs("f_성명"))
                    Lbl직책.BackColor = Color.FromArgb(rs("f_직책"))
                    Lbl회사명.BackColor = Color.FromArgb(rs("f_회사명"))
                    Lbl부서.BackColor = Color.FromArgb(rs("f_부서"))
                    Lbl회사전화.BackColor = Color.FromArgb(rs("f_회사전화"))
                    Lbl자택전화.BackColor = Color.FromArgb(rs("f_자택전화"))
                    Lbl휴대폰.BackColor = Color.FromArgb(rs("f_휴대폰"))
                    Lbl팩스.BackColor = Color.FromArgb(rs("f_팩스"))
                    Lbl홈페이지.BackColor = Color.FromArgb(rs("f_홈페이지"))
                    Lbl이메일.BackColor = Color.FromArgb(rs("f_이메일"))
                    Lbl생일.BackColor = Color.FromArgb(rs("f_생일"))
                    Lbl기념일.BackColor = Color.FromArgb(rs("f_기념일"))
                    Lbl회사우편.BackColor = Color.FromArgb(rs("f_회사우편"))
                    Lbl회사주소.BackColor = Color.FromArgb(rs("f_회사주소"))
                    lbl자택우편.BackColor = Color.FromArgb(rs("f_자택우편"))
                    lbl자택주소.BackColor = Color.FromArgb(rs("f_자택주소"))
                    lbl라벨인쇄.BackColor = Color.FromArgb(rs("f_라벨인쇄"))
                    lbl사용자1.BackColor = Color.FromArgb(rs("f_사용자1"))
                    lbl사용자2.BackColor = Color.FromArgb(rs("f_사용자2"))
                    lbl사용자3.BackColor = Color.FromArgb(rs("f_사용자3"))
                    lbl사용자4.BackColor = Color.FromArgb(rs("f_사용자4"))
                    lbl사용자5.BackColor = Color.FromArgb(rs("f_사용자5"))
                    lbl사용자6.BackColor = Color.FromArgb(rs("f_사용자6"))
                    lbl메모2.BackColor = Color.FromArgb(rs("f_메모"))
                ElseIf rs("f_구분") = "글자색" Then
                    ' Same packed ARGB format as the background colors, applied to ForeColor.
                    Lbl그룹.ForeColor = Color.FromArgb(rs("f_그룹"))
                    Lbl성명.ForeColor = Color.FromArgb(rs("f_성명"))
                    Lbl직책.ForeColor = Color.FromArgb(rs("f_직책"))
                    Lbl회사명.ForeColor = Color.FromArgb(rs("f_회사명"))
                    Lbl부서.ForeColor = Color.FromArgb(rs("f_부서"))
                    Lbl회사전화.ForeColor = Color.FromArgb(rs("f_회사전화"))
                    Lbl자택전화.ForeColor = Color.FromArgb(rs("f_자택전화"))
                    Lbl휴대폰.ForeColor = Color.FromArgb(rs("f_휴대폰"))
                    Lbl팩스.ForeColor = Color.FromArgb(rs("f_팩스"))
                    Lbl홈페이지.ForeColor = Color.FromArgb(rs("f_홈페이지"))
                    Lbl이메일.ForeColor = Color.FromArgb(rs("f_이메일"))
                    Lbl생일.ForeColor = Color.FromArgb(rs("f_생일"))
                    Lbl기념일.ForeColor = Color.FromArgb(rs("f_기념일"))
                    Lbl회사우편.ForeColor = Color.FromArgb(rs("f_회사우편"))
                    Lbl회사주소.ForeColor = Color.FromArgb(rs("f_회사주소"))
                    lbl자택우편.ForeColor = Color.FromArgb(rs("f_자택우편"))
                    lbl자택주소.ForeColor = Color.FromArgb(rs("f_자택주소"))
                    lbl라벨인쇄.ForeColor = Color.FromArgb(rs("f_라벨인쇄"))
                    lbl사용자1.ForeColor = Color.FromArgb(rs("f_사용자1"))
                    lbl사용자2.ForeColor = Color.FromArgb(rs("f_사용자2"))
                    lbl사용자3.ForeColor = Color.FromArgb(rs("f_사용자3"))
                    lbl사용자4.ForeColor = Color.FromArgb(rs("f_사용자4"))
                    lbl사용자5.ForeColor = Color.FromArgb(rs("f_사용자5"))
                    lbl사용자6.ForeColor = Color.FromArgb(rs("f_사용자6"))
                    lbl메모2.ForeColor = Color.FromArgb(rs("f_메모"))
                ElseIf rs("f_구분") = "위치" Then
                    ' 위치
                ElseIf rs("f_구분") = "길이" Then
                    ' 크기
                ElseIf rs("f_구분") = "탭순서" Then
                    ' 탭순서
                End If
            Loop
            ' Closed here on success; the Catch block handles the failure path, because this line
            ' is not reached after an exception.
            rs.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            ' Checks the reader because the exception may have come from ExecuteReader itself,
            ' before rs was assigned.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then
                rs.Close()
            End If
        End Try
    End Sub

End Class
