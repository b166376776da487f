' Fills the alarm settings form from the T_Mailalarm table when it loads, and clears a shared
' array of per-alarm flags when it is first shown. On Load, the form size and button positions are
' chosen from the screen working area. The stored f_순서 keys are then read, and each key from 1 to
' 34 is handed to AlarmLd together with the controls whose names end in that number. AlarmLd reads
' that single row and copies its enable flag, text, weekday flags, sound choice and up to five
' times into those controls. Finally the checked check boxes on each of the two tab pages are
' counted into the tab captions.
Imports FreeScheduler.mdl1

Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

#Region " Global variable "

#End Region

#Region " Load에서 DB 사용하여 자료 채움"
    ''' <summary>
    ''' Runs before Shown, so every alarm's controls are already filled when the Sujung_Plag entries
    ''' are reset.
    ''' </summary>
    Private Sub frmmailalarm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' A working area shorter than 600 or narrower than 820 pixels gets the compact 750x570
        ' layout; otherwise the 988x580 layout is used. The save and close buttons are moved to
        ' match the chosen width.
        If My.Computer.Screen.WorkingArea.Size.Height < 600 Or
            My.Computer.Screen.WorkingArea.Size.Width < 820 Then
            Me.Height = 570
            Me.Width = 750
            btn저장.Left = 490
            btn닫기.Left = 620
        Else
            Me.Height = 580
            Me.Width = 988
            btn저장.Left = 711
            btn닫기.Left = 834
        End If

        ' Opens the shared connection only when the flag reports it closed; AlarmLd repeats the
        ' same check before its own query.
        If Db_Open_Plag = False Then DbOpen()

        ' Holds up to 35 keys at indices 0 to 34. Each slot starts as an empty string so the
        ' dispatch loop below can stop at the first unused slot.
        Dim Sujung_순서(34) As String
        Dim i = 0
        For i = 0 To 34
            Sujung_순서(i) = ""
        Next
        i = 0
        ' Keys arrive in ascending f_순서 order, but that order only sets the sequence of AlarmLd
        ' calls, since each key is matched by value below.
        Dim rd As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_순서 from T_Mailalarm order by f_순서")
        Do Until rd.Read() = False
            Sujung_순서(i) = rd("f_순서")
            i = i + 1
        Loop
        rd.Close()
        i = 0
        ' Walks the collected keys until it reaches an empty slot or passes the last index. A
        ' string key is compared numerically with the integer Case values, so key "7" loads the
        ' controls ending in 7, and a key outside 1 to 34 matches no case and is skipped.
        Do
            If Sujung_순서(i) = "" Then Exit Do
            Select Case Sujung_순서(i)
                Case 1
                    ' Each case passes its own number back as a string so that AlarmLd can query
                    ' that one row again with all of its columns.
                    Call AlarmLd("1", chk사용1, txt내용1, chk일1, chk월1, chk화1, chk수1, chk목1, chk금1, chk토1, btn소리1, dtp시간a1, dtp시간b1, dtp시간c1, dtp시간d1, dtp시간e1)
                Case 2
                    Call AlarmLd("2", chk사용2, txt내용2, chk일2, chk월2, chk화2, chk수2, chk목2, chk금2, chk토2, btn소리2, dtp시간a2, dtp시간b2, dtp시간c2, dtp시간d2, dtp시간e2)
                Case 3
                    Call AlarmLd("3", chk사용3, txt내용3, chk일3, chk월3, chk화3, chk수3, chk목3, chk금3, chk토3, btn소리3, dtp시간a3, dtp시간b3, dtp시간c3, dtp시간d3, dtp시간e3)
                Case 4
                    Call AlarmLd("4", chk사용4, txt내용4, chk일4, chk월4, chk화4, chk수4, chk목4, chk금4, chk토4, btn소리4, dtp시간a4, dtp시간b4, dtp시간c4, dtp시간d4, dtp시간e4)
                Case 5
                    Call AlarmLd("5", chk사용5, txt내용5, chk일5, chk월5, chk화5, chk수5, chk목5, chk금5, chk토5, btn소리5, dtp시간a5, dtp시간b5, dtp시간c5, dtp시간d5, dtp시간e5)
                Case 6
                    Call AlarmLd("6", chk사용6, txt내용6, chk일6, chk월6, chk화6, chk수6, chk목6, chk금6, chk토6, btn소리6, dtp시간a6, dtp시간b6, dtp시간c6, dtp시간d6, dtp시간e6)
                Case 7
                    Call AlarmLd("7", chk사용7, txt내용7, chk일7, chk월7, chk화7, chk수7, chk목7, chk금7, chk토7, btn소리7, dtp시간a7, dtp시간b7, dtp시간c7, dtp시간d7, dtp시간e7)
                Case 8
                    Call AlarmLd("8", chk사용8, txt내용8, chk일8, chk월8, chk화8, chk수8, chk목8, chk금8, chk토8, btn소리8, dtp시간a8, dtp시간b8, dtp시간c8, dtp시간d8, dtp시간e8)
                Case 9
                    Call AlarmLd("9", chk사용9, txt내용9, chk일9, chk월9, chk화9, chk수9, chk목9, chk금9, chk토9, btn소리9, dtp시간a9, dtp시간b9, dtp시간c9, dtp시간d9, dtp시간e9)
                Case 10
                    Call AlarmLd("10", chk사용10, txt내용10, chk일10, chk월10, chk화10, chk수10, chk목10, chk금10, chk토10, btn소리10, dtp시간a10, dtp시간b10, dtp시간c10, dtp시간d10, dtp시간e10)
                Case 11
                    Call AlarmLd("11", chk사용11, txt내용11, chk일11, chk월11, chk화11, chk수11, chk목11, chk금11, chk토11, btn소리11, dtp시간a11, dtp시간b11, dtp시간c11, dtp시간d11, dtp시간e11)
                Case 12
                    Call AlarmLd("12", chk사용12, txt내용12, chk일12, chk월12, chk화12, chk수12, chk목12, chk금12, chk토12, btn소리12, dtp시간a12, dtp시간b12, dtp시간c12, dtp시간d12, dtp시간e12)
                Case 13
                    Call AlarmLd("13", chk사용13, txt내용13, chk일13, chk월13, chk화13, chk수13, chk목13, chk금13, chk토13, btn소리13, dtp시간a13, dtp시간b13, dtp시간c13, dtp시간d13, dtp시간e13)
                Case 14
                    Call AlarmLd("14", chk사용14, txt내용14, chk일14, chk월14, chk화14, chk수14, chk목14, chk금14, chk토14, btn소리14, dtp시간a14, dtp시간b14, dtp시간c14, dtp시간d14, dtp시간e14)
                Case 15
                    Call AlarmLd("15", chk사용15, txt내용15, chk일15, chk월15, chk화15, chk수15, chk목15, chk금15, chk토15, btn소리15, dtp시간a15, dtp시간b15, dtp시간c15, dtp시간d15, dtp시간e15)
                Case 16
                    Call AlarmLd("16", chk사용16, txt내용16, chk일16, chk월16, chk화16, chk수16, chk목16, chk금16, chk토16, btn소리16, dtp시간a16, dtp시간b16, dtp시간c16, dtp시간d16, dtp시간e16)
                Case 17
                    Call AlarmLd("17", chk사용17, txt내용17, chk일17, chk월17, chk화17, chk수17, chk목17, chk금17, chk토17, btn소리17, dtp시간a17, dtp시간b17, dtp시간c17, dtp시간d17, dtp시간e17)
                    ' Lets the message loop handle pending window messages once, right after alarm
                    ' 17 has been loaded and before alarm 18 is dispatched.
                    Application.DoEvents()
                Case 18
                    Call AlarmLd("18", chk사용18, txt내용18, chk일18, chk월18, chk화18, chk수18, chk목18, chk금18, chk토18, btn소리18, dtp시간a18, dtp시간b18, dtp시간c18, dtp시간d18, dtp시간e18)
                Case 19
                    Call AlarmLd("19", chk사용19, txt내용19, chk일19, chk월19, chk화19, chk수19, chk목19, chk금19, chk토19, btn소리19, dtp시간a19, dtp시간b19, dtp시간c19, dtp시간d19, dtp시간e19)
                Case 20
                    Call AlarmLd("20", chk사용20, txt내용20, chk일20, chk월20, chk화20, chk수20, chk목20, chk금20, chk토20, btn소리20, dtp시간a20, dtp시간b20, dtp시간c20, dtp시간d20, dtp시간e20)
                Case 21
                    Call AlarmLd("21", chk사용21, txt내용21, chk일21, chk월21, chk화21, chk수21, chk목21, chk금21, chk토21, btn소리21, dtp시간a21, dtp시간b21, dtp시간c21, dtp시간d21, dtp시간e21)
                Case 22
                    Call AlarmLd("22", chk사용22, txt내용22, chk일22, chk월22, chk화22, chk수22, chk목22, chk금22, chk토22, btn소리22, dtp시간a22, dtp시간b22, dtp시간c22, dtp시간d22, dtp시간e22)
                Case 23
                    Call AlarmLd("23", chk사용23, txt내용23, chk일23, chk월23, chk화23, chk수23, chk목23, chk금23, chk토23, btn소리23, dtp시간a23, dtp시간b23, dtp시간c23, dtp시간d23, dtp시간e23)
                Case 24
                    Call AlarmLd("24", chk사용24, txt내용24, chk일24, chk월24, chk화24, chk수24, chk목24, chk금24, chk토24, btn소리24, dtp시간a24, dtp시간b24, dtp시간c24, dtp시간d24, dtp시간e24)
                Case 25
                    Call AlarmLd("25", chk사용25, txt내용25, chk일25, chk월25, chk화25, chk수25, chk목25, chk금25, chk토25, btn소리25, dtp시간a25, dtp시간b25, dtp시간c25, dtp시간d25, dtp시간e25)
                Case 26
                    Call AlarmLd("26", chk사용26, txt내용26, chk일26, chk월26, chk화26, chk수26, chk목26, chk금26, chk토26, btn소리26, dtp시간a26, dtp시간b26, dtp시간c26, dtp시간d26, dtp시간e26)
                Case 27
                    Call AlarmLd("27", chk사용27, txt내용27, chk일27, chk월27, chk화27, chk수27, chk목27, chk금27, chk토27, btn소리27, dtp시간a27, dtp시간b27, dtp시간c27, dtp시간d27, dtp시간e27)
                Case 28
                    Call AlarmLd("28", chk사용28, txt내용28, chk일28, chk월28, chk화28, chk수28, chk목28, chk금28, chk토28, btn소리28, dtp시간a28, dtp시간b28, dtp시간c28, dtp시간d28, dtp시간e28)
                Case 29
                    Call AlarmLd("29", chk사용29, txt내용29, chk일29, chk월29, chk화29, chk수29, chk목29, chk금29, chk토29, btn소리29, dtp시간a29, dtp시간b29, dtp시간c29, dtp시간d29, dtp시간e29)
                Case 30
                    Call AlarmLd("30", chk사용30, txt내용30, chk일30, chk월30, chk화30, chk수30, chk목30, chk금30, chk토30, btn소리30, dtp시간a30, dtp시간b30, dtp시간c30, dtp시간d30, dtp시간e30)
                Case 31
                    Call AlarmLd("31", chk사용31, txt내용31, chk일31, chk월31, chk화31, chk수31, chk목31, chk금31, chk토31, btn소리31, dtp시간a31, dtp시간b31, dtp시간c31, dtp시간d31, dtp시간e31)
                Case 32
                    Call AlarmLd("32", chk사용32, txt내용32, chk일32, chk월32, chk화32, chk수32, chk목32, chk금32, chk토32, btn소리32, dtp시간a32, dtp시간b32, dtp시간c32, dtp시간d32, dtp시간e32)
                Case 33
                    Call AlarmLd("33", chk사용33, txt내용33, chk일33, chk월33, chk화33, chk수33, chk목33, chk금33, chk토33, btn소리33, dtp시간a33, dtp시간b33, dtp시간c33, dtp시간d33, dtp시간e33)
                Case 34
                    Call AlarmLd("34", chk사용34, txt내용34, chk일34, chk월34, chk화34, chk수34, chk목34, chk금34, chk토34, btn소리34, dtp시간a34, dtp시간b34, dtp시간c34, dtp시간d34, dtp시간e34)
            End Select
            i = i + 1
            ' Stops after index 34 even when all 35 slots hold keys, which keeps the index inside
            ' the array.
            If i > 34 Then
                Exit Do
            End If
        Loop

        ' Counts the checked check boxes on the first tab page whose Tag starts with "1" and shows
        ' the total against a fixed 17. Example: three such boxes checked gives "(설정된 알람 항목 :
        ' 3/17)".
        i = 0
        Dim ctl As Control
        For Each ctl In TabControl1.TabPages(0).Controls
            If TypeOf ctl Is CheckBox Then
                Dim chk As CheckBox = CType(ctl, CheckBox)
                If Strings.Left(chk.Tag, 1) = "1" Then
                    If chk.Checked Then i = i + 1
                End If
            End If
        Next
        TabPage1.Text = " 알람1 (설정된 알람 항목 : " & i & "/17)     "
        ' Same count for the second tab page, but here only check boxes whose Tag starts with "9"
        ' are included.
        i = 0
        For Each ctl In TabControl1.TabPages(1).Controls
            If TypeOf ctl Is CheckBox Then
                Dim chk As CheckBox = CType(ctl, CheckBox)
                If Strings.Left(chk.Tag, 1) = "9" Then
                    If chk.Checked Then i = i + 1
                End If
            End If
        Next
        TabPage2.Text = " 알람2 (설정된 알람 항목 : " & i & "/17)     "
    End Sub
#End Region

#Region "Shown 이벤트 : Timer1 에서 사용할 변수정리"
    Private Sub frmmailalarm_Shown(sender As System.Object, e As System.EventArgs) _
            Handles Me.Shown
        ' Resets entries 0 through 34 of Sujung_Plag to False. The post-test loop runs with i = 0
        ' first and stops once i reaches 35.
        Dim i As Int16 = 0

        Do
            Sujung_Plag(i) = False
            i = i + 1
        Loop Until i > 34

    End Sub
#End Region

    ''' <summary>
    ''' Loads one alarm row into the controls passed in. iM순서 selects the row, and the other
    ''' parameters are the controls for that alarm, so one routine serves all 34 slots called from
    ''' Load.
    ''' </summary>
    Private Sub AlarmLd(ByVal iM순서 As String, ByVal Chk사용 As CheckBox, ByVal Txt내용 As TextBox,
                        ByVal chk일 As CheckBox, ByVal chk월 As CheckBox, ByVal chk화 As CheckBox,
                        ByVal chk수 As CheckBox, ByVal chk목 As CheckBox, ByVal chk금 As CheckBox,
                        ByVal chk토 As CheckBox, ByVal btn소리 As Button, ByVal dtp시간1 As DateTimePicker,
                        ByVal dtp시간2 As DateTimePicker, ByVal dtp시간3 As DateTimePicker,
                        ByVal dtp시간4 As DateTimePicker, ByVal dtp시간5 As DateTimePicker)
        If Db_Open_Plag = False Then DbOpen()
        ' The key is placed inside quotes in the SQL text, so f_순서 is matched as a text value.
        Dim rd As System.Data.OleDb.OleDbDataReader = db.ExecuteReader2("Select f_순서, f_사용, f_내용, f_일, f_월, f_화, f_수, f_목, f_금, f_토, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_순서 = '" & iM순서 & "'")
        ' When no row matches, the controls keep whatever values they already had.
        If rd.Read Then
            ' A stored "1" checks the box; any other value unchecks it. The six weekday flags
            ' below follow the same rule.
            Chk사용.Checked = IIf(rd("f_사용") = "1", True, False)
            Txt내용.Text = rd("f_내용")
            chk일.Checked = IIf(rd("f_일") = "1", True, False)
            chk월.Checked = IIf(rd("f_월") = "1", True, False)
            chk화.Checked = IIf(rd("f_화") = "1", True, False)
            chk수.Checked = IIf(rd("f_수") = "1", True, False)
            chk목.Checked = IIf(rd("f_목") = "1", True, False)
            chk금.Checked = IIf(rd("f_금") = "1", True, False)
            chk토.Checked = IIf(rd("f_토") = "1", True, False)
            ' Only the exact value "기본소리" shows as "기본", and any other stored sound shows as
            ' "사용자". The tooltip keeps the full stored value so it can be read on hover.
            btn소리.Text = IIf(rd("f_소리") = "기본소리", "기본", "사용자")
            ToolTip1.SetToolTip(btn소리, rd("f_소리"))
            ' "00000n" marks an unused time slot and unchecks the picker; any other value is read
            ' as HHMMSS. Example: "073015" gives hour 7, minute 30 and second 15 from characters
            ' 1-2, 3-4 and 5-6. Year, month and day are constants shared by all five pickers, so
            ' only the time part differs. An hour above 23, or minutes or seconds above 59, make
            ' the DateTime constructor throw.
            If rd("f_시분초1") = "00000n" Then
                dtp시간1.Checked = False
            Else
                dtp시간1.Checked = True
                dtp시간1.Value = New DateTime(2007, 8,
                                            1, Val(Mid(rd("f_시분초1"), 1, 2)),
                                            Val(Mid(rd("f_시분초1"), 3, 2)),
                                            Val(Mid(rd("f_시분초1"), 5, 2)))
            End If
            ' Same encoding and parsing as the first slot, applied to the second picker.
            If rd("f_시분초2") = "00000n" Then
                dtp시간2.Checked = False
            Else
                dtp시간2.Checked = True
                dtp시간2.Value = New DateTime(2007, 8,
                                            1, Val(Mid(rd("f_시분초2"), 1, 2)),
                                            Val(Mid(rd("f_시분초2"), 3, 2)),
                                            Val(Mid(rd("f_시분초2"), 5, 2)))
            End If
            ' Same encoding and parsing, applied to the third picker.
            If rd("f_시분초3") = "00000n" Then
                dtp시간3.Checked = False
            Else
                dtp시간3.Checked = True
                dtp시간3.Value = New DateTime(2007, 8,
                                            1, Val(Mid(rd("f_시분초3"), 1, 2)),
                                            Val(Mid(rd("f_시분초3"), 3, 2)),
                                            Val(Mid(rd("f_시분초3"), 5, 2)))
            End If
            ' Same encoding and parsing, applied to the fourth picker.
            If rd("f_시분초4") = "00000n" Then
                dtp시간4.Checked = False
            Else
                dtp시간4.Checked = True
                dtp시간4.Value = New DateTime(2007, 8,
                                            1, Val(Mid(rd("f_시분초4"), 1, 2)),
                                            Val(Mid(rd("f_시분초4"), 3, 2)),
                                            Val(Mid(rd("f_시분초4"), 5, 2)))
            End If
            ' Same encoding and parsing, applied to the fifth and last picker.
            If rd("f_시분초5") = "00000n" Then
                dtp시간5.Checked = False
            Else
                dtp시간5.Checked = True
                dtp시간5.Value = New DateTime(2007, 8,
                                            1, Val(Mid(rd("f_시분초5"), 1, 2)),
                                            Val(Mid(rd("f_시분초5"), 3, 2)),
                                            Val(Mid(rd("f_시분초5"), 5, 2)))
            End If
        End If
        ' Closes the reader even when no row was found, so the next AlarmLd call from Load can
        ' issue its own query.
        rd.Close()
    End Sub

End Class
