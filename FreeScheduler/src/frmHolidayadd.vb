''' <summary>
''' This form adds or edits one entry in T_Holiday, in one of three modes set through its ShowDialog
''' overload. Holiday_Plag "생일" or "기념일" means a birthday or anniversary row linked to the contact
''' open in frmJusoMain. Sujung_Plag True means editing the row selected in frmHoliday's grid.
''' Anything else adds a new entry. Load fills the category combo through clsColorCombo and prefills
''' the fields from frmDaily, T_Option, frmJusoMain or the stored row. btn저장_Click sends the save to
''' Save주소록, Edit특기사항수정 or its own insert. Each path looks up the category code and builds SQL from
''' the controls, then frmHoliday's list and grid are queried again.
''' </summary>
Public Class frmHolidayadd
    ''' <summary>
    ''' Mode string, set only by ShowDialog. Load, btn저장_Click and Save주소록 compare it with "생일" and
    ''' "기념일". Any other value, including Nothing when the form is shown another way, falls through
    ''' to the edit or add path.
    ''' </summary>
    Dim Holiday_Plag As String      '들어온 경우(생일, 기념일)
    ''' <summary>
    ''' The mode fields are stored before MyBase.ShowDialog because Load runs inside that call and
    ''' reads them. The call returns only after the form has closed.
    ''' </summary>
    Public Sub ShowDialog(ByVal parent As _
         System.Windows.Forms.IWin32Window, ByVal imGubun As String, imSujung_plag As Boolean)
        Holiday_Plag = imGubun
        Sujung_Plag = imSujung_plag
        MyBase.ShowDialog(parent)
    End Sub

    ''' <summary>
    ''' Id of the row being edited. Load's edit branch takes it from column 0 of frmHoliday's
    ''' current grid row. Both the load query and Edit특기사항수정's updates match it with str(f_id) =
    ''' Str(SujungiD), so text is compared with text on both sides.
    ''' </summary>
    Dim SujungiD As String		'수정되야하는 id
    ''' <summary>
    ''' True selects edit mode. Load and btn저장_Click test it only after the birthday/anniversary
    ''' check, so a 생일 or 기념일 mode takes priority even when this is True.
    ''' </summary>
    Dim Sujung_Plag As Boolean

    ''' <summary>
    ''' Created in Load before cmb카테고리조회 is first called. cmb카테고리조회 passes its arrays to
    ''' acmb.cmbLoad, so calling it before Load has run would find acmb still Nothing.
    ''' </summary>
    Dim acmb As clsColorCombo      '클래스 생성
    ''' <summary>
    ''' Looks up the code of the chosen name among the '특기' categories and keeps it in cmb카테고리.Tag.
    ''' A name with no row, such as the "없음" placeholder, gives "t0". Single quotes are doubled so a
    ''' name containing one still forms valid SQL. The save methods run the same lookup again
    ''' themselves.
    ''' </summary>
    Private Sub cmb카테고리_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb카테고리.SelectedIndexChanged
        If Db_Open_Plag = False Then DbOpen()
        Try
            Dim DR As OleDb.OleDbDataReader = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "'")  '카테고리 코드를 구한후
            If DR.Read Then
                cmb카테고리.Tag = DR("f_코드")
            Else
                cmb카테고리.Tag = "t0"
            End If
            DR.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from two parallel arrays, colours and names, in f_카테고리순서 order. Example
    ''' with frmHoliday.rbtnKorea checked and rows t0, a "공휴일" row and a "업무" row: the colours
    ''' become "-1" and the 업무 colour, and the names become "없음" and "업무". With no rows the loop
    ''' never runs, and both arrays keep their two initial empty slots.
    ''' </summary>
    Public Sub cmb카테고리조회()
        Dim DR As OleDb.OleDbDataReader
        If Db_Open_Plag = False Then DbOpen()
        cmb카테고리.Items.Clear()
        DR = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
        Dim icnt As Int16 = 0
        ' Declared with two slots. The first ReDim Preserve to index 0 shrinks each array to one,
        ' and then each accepted row grows it by one.
        Dim prtColor(1) As String
        Dim prtText(1) As String
        Do While DR.Read
            ' The "-1"/"없음" placeholder is added once, on the first row read, so index 0 always
            ' stands for "no category" when any row exists.
            If icnt = 0 Then
                ReDim Preserve prtColor(icnt)
                ReDim Preserve prtText(icnt)
                prtColor(icnt) = "-1"
                prtText(icnt) = "없음"
                icnt = icnt + 1
            End If
            ' The t0 row is skipped because index 0 ("없음") already stands for it. Load pairs index
            ' 0 with Tag "t0".
            If DR("f_코드") <> "t0" Then
                ' When the Korean option on frmHoliday is checked, the "공휴일" category is also left
                ' out of the list.
                If frmHoliday.rbtnKorea.Checked = True Then
                    If DR("f_이름") <> "공휴일" Then
                        ReDim Preserve prtColor(icnt)
                        ReDim Preserve prtText(icnt)
                        prtColor(icnt) = DR("f_카테고리색")
                        prtText(icnt) = DR("f_이름")
                        icnt = icnt + 1
                    End If
                Else
                    ReDim Preserve prtColor(icnt)
                    ReDim Preserve prtText(icnt)
                    prtColor(icnt) = DR("f_카테고리색")
                    prtText(icnt) = DR("f_이름")
                    icnt = icnt + 1
                End If
            End If
        Loop
        ' Closed before cmbLoad, because every query in this form goes through the same shared db
        ' object.
        DR.Close()
        '===============================================
        acmb.cmbLoad(prtColor, prtText, Me.cmb카테고리)
    End Sub

    ''' <summary>
    ''' Runs on every activation, including after frmCategori or frmGiho closes, so typing goes back
    ''' into the content box.
    ''' </summary>
    Private Sub frmHolidayadd_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txt특기사항내용.Focus()
    End Sub

    ''' <summary>
    ''' Each close refreshes frmHoliday. The search text is saved before Lst특기종류조회 and written back
    ''' after it, so the user's filter survives the list reload. Edit특기사항수정 and Save주소록 end with
    ''' Me.Close, so they pass through here too. The form is disposed at the end, which means each
    ''' ShowDialog needs a new instance.
    ''' </summary>
    Private Sub frmHolidayadd_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim strFind As String = ""
        If frmHoliday.txtFind.Text <> "" Then
            strFind = frmHoliday.txtFind.Text
            frmHoliday.Lst특기종류조회()    '종류 조회후
            frmHoliday.txtFind.Text = strFind
        Else
            frmHoliday.Lst특기종류조회()    '종류 조회후
        End If
        frmHoliday.Grd특기사항조회()       '그리드조회
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Order matters. acmb must exist before cmb카테고리조회. Defaults are set next, then the T_Option
    ''' colour, and only then do the mode branches overwrite fields.
    ''' </summary>
    Private Sub frmHalidayadd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DR As OleDb.OleDbDataReader
        Dim 카테고리코드 As String = ""
        Dim 카테고리위치 As Short
        Dim i1 As Short
        Dim 글자색여부 As String = ""
        Try
            acmb = New clsColorCombo(cmb카테고리)       '클래스 함수 초기화
            Call cmb카테고리조회()                   '카테고리 조회
            ' Setting the index raises SelectedIndexChanged, which queries for "없음" and sets Tag
            ' to "t0". The next line sets "t0" explicitly anyway.
            cmb카테고리.SelectedIndex = 0
            cmb카테고리.Tag = "t0"
            Lbl글자색.Visible = False
            Opt매년반복.Checked = True
            dtp한해만적용.Enabled = False
            chk한해음력.Enabled = False
            '--------------------------------------------
            dtp고정된날.Value = frmDaily.MCalen.SelectionStart.Date
            dtp한해만적용.Value = frmDaily.MCalen.SelectionStart.Date
            '=============================================================
            If Db_Open_Plag = False Then DbOpen()
            ' The first T_Option row gives the default text colour as an ARGB integer. The edit
            ' branch may replace it with the row's own colour.
            DR = db.ExecuteReader("Select f_특기기본글자색 from T_Option")   '환경설정에서 기본색을 구한다.
            If DR.Read Then
                Lbl글자색.BackColor = System.Drawing.Color.FromArgb(DR("f_특기기본글자색"))
            End If
            DR.Close()
            '=============================================================
            If Holiday_Plag = "생일" Or Holiday_Plag = "기념일" Then
                txt특기사항내용.Focus()
                If Holiday_Plag = "생일" Then
                    If frmJusoMain.chk생일음력.Checked = True Then
                        Me.Text = "특기사항란에 " & frmJusoMain.Lbl생일.Text & " 추가 (음)" & Mid(frmJusoMain.txt생일.Text, 1, 4) & "년" & Mid(frmJusoMain.txt생일.Text, 6, 2) & "월" & Mid(frmJusoMain.txt생일.Text, 9, 2) & "일"
                        txt특기사항내용.Text = frmJusoMain.txt성명.Text & " " & frmJusoMain.Lbl생일.Text & " (음력" & frmJusoMain.txt생일.Text & ")"
                    Else
                        Me.Text = "특기사항란에 " & frmJusoMain.Lbl생일.Text & " 추가 (양)" & Mid(frmJusoMain.txt생일.Text, 1, 4) & "년" & Mid(frmJusoMain.txt생일.Text, 6, 2) & "월" & Mid(frmJusoMain.txt생일.Text, 9, 2) & "일"
                        txt특기사항내용.Text = frmJusoMain.txt성명.Text & " " & frmJusoMain.Lbl생일.Text
                    End If
                Else
                    If frmJusoMain.chk기념일음력.Checked = True Then
                        Me.Text = "특기사항란에 " & frmJusoMain.Lbl기념일.Text & " 추가 (음)" & Mid(frmJusoMain.txt기념일.Text, 1, 4) & "년" & Mid(frmJusoMain.txt기념일.Text, 6, 2) & "월" & Mid(frmJusoMain.txt기념일.Text, 9, 2) & "일"
                        txt특기사항내용.Text = frmJusoMain.txt성명.Text & " " & frmJusoMain.Lbl기념일.Text & " (음력" & frmJusoMain.txt기념일.Text & ")"
                    Else
                        Me.Text = "특기사항란에 " & frmJusoMain.Lbl기념일.Text & " 추가 (양)" & Mid(frmJusoMain.txt기념일.Text, 1, 4) & "년" & Mid(frmJusoMain.txt기념일.Text, 6, 2) & "월" & Mid(frmJusoMain.txt기념일.Text, 9, 2) & "일"
                        txt특기사항내용.Text = frmJusoMain.txt성명.Text & " " & frmJusoMain.Lbl기념일.Text
                    End If
                End If
                ' Date and repeat choices come from frmJusoMain in this mode, so GroupBox2 is
                ' hidden and the buttons and form are pulled up to a 230 high window.
                GroupBox2.Visible = False
                btn저장.Top = 160
                btn닫기.Top = 160
                Me.Height = 230

            ElseIf Sujung_Plag = True Then
                btn저장.Text = "수정"
                Me.Text = "특기사항 수정"
                ' If the grid has no current row, this throws, and the outer Catch shows the
                ' message instead of loading anything.
                SujungiD = Trim(frmHoliday.Grd특기사항(0, frmHoliday.Grd특기사항.CurrentRow.Index).Value)

                If Db_Open_Plag = False Then DbOpen()
                ' Loads the row so its values can fill the controls. If no row matches, the
                ' controls keep the defaults set above, and the category lookup uses an empty
                ' code.
                DR = db.ExecuteReader("Select * from T_Holiday where str(f_id) = '" & Str(SujungiD) & "'")
                If DR.Read Then
                    txt특기사항내용.Text = DR("f_특기내용")
                    Txt예고일1.Text = DR("f_이전예고일")
                    ' Only "1" turns on the anniversary option. Any other value leaves it off.
                    If Trim(DR("f_주년표시")) = "1" Then
                        chk주년표시.Checked = True
                    Else
                        chk주년표시.Checked = False
                    End If
                    ' A null or bad colour is ignored here, so the T_Option default colour set
                    ' above stays.
                    Try
                        Lbl글자색.BackColor = System.Drawing.Color.FromArgb(DR("f_글자색"))
                    Catch ex As Exception

                    End Try
                    ' A null 글자색여부 counts as "0". Any stored value other than "0" shows the colour
                    ' label and ticks the box.
                    If IsDBNull(DR("f_글자색여부")) = True Then
                        글자색여부 = "0"
                    Else
                        글자색여부 = Trim(DR("f_글자색여부"))
                    End If
                    If 글자색여부 <> "0" Then
                        chk글자색.Checked = True
                        Lbl글자색.Visible = True
                    Else
                        chk글자색.Checked = False
                        Lbl글자색.Visible = False
                    End If
                    chk글자굵게.Checked = IIf(Trim(DR("f_글자굵게")) = "1", True, False)
                    카테고리코드 = DR("f_카테고리")
                    ' "9999" is the "no startup alarm" marker, the same value the save paths write
                    ' when the alarm box is unticked. A null is treated the same way. Any other
                    ' value is read with Val, so "3" gives 3 days.
                    If IsDBNull(DR("f_알람예고일")) = False Then
                        If Trim(DR("f_알람예고일")) = "9999" Then
                            chk프로그램실행시알림.Checked = False
                            txt알람예고일.Value = 0
                            txt알람예고일.Enabled = False
                            lbl알람예고일.Enabled = False
                        Else
                            chk프로그램실행시알림.Checked = True
                            txt알람예고일.Value = Val(DR("f_알람예고일"))
                            txt알람예고일.Enabled = True
                            lbl알람예고일.Enabled = True
                        End If
                    Else
                        chk프로그램실행시알림.Checked = False
                        txt알람예고일.Value = 0
                        txt알람예고일.Enabled = False
                        lbl알람예고일.Enabled = False
                    End If
                    '-----------------------------------------------------------------
                    If Trim(DR("f_반복")) = "0" Then        '1번 해당일에 대한 변동되지않고 동일하게 공유되는 특기사항(예:생일,기념일,주요일)
                        ' f_반복 "0" is a one-year entry and switches the one-year controls on.
                        ' f_년월일 is stored as yyyymmdd, so "20240315" splits into 2024, 03 and 15
                        ' and becomes New Date(2024, 3, 15).
                        Opt한해만적용.Enabled = True
                        Opt한해만적용.Checked = True
                        dtp한해만적용.Enabled = True
                        chk한해음력.Enabled = True
                        dtp고정된날.Enabled = False
                        chk매년음력.Enabled = False
                        dtp한해만적용.Value = New Date(Val(Mid(DR("f_년월일"), 1, 4)), Val(Mid(DR("f_년월일"), 5, 2)), Val(Mid(DR("f_년월일"), 7, 2)))
                        chk한해음력.Checked = IIf(Val(IIf(Trim(DR("f_음력")) = "1", True, False)) = 0, False, True)

                    ElseIf Trim(DR("f_요일")) = "9" Then      '2번 매년 변동되지만 양력으로 사용되는 특기사항(예:공휴일)
                        ' A repeating row with f_요일 "9" is what this form's yearly insert and
                        ' update write. It reopens under the yearly picker, using the same
                        ' yyyymmdd parsing.
                        dtp고정된날.Enabled = True
                        chk매년음력.Enabled = True
                        dtp한해만적용.Enabled = False
                        chk한해음력.Enabled = False
                        dtp고정된날.Value = New Date(Val(Mid(DR("f_년월일"), 1, 4)), Val(Mid(DR("f_년월일"), 5, 2)), Val(Mid(DR("f_년월일"), 7, 2)))
                        chk매년음력.Checked = IIf(Val(IIf(Trim(DR("f_음력")) = "1", True, False)) = 0, False, True)

                    Else     '3번 주년마다 변화되는 년월주요일  그리고 1번을 변경할때(반복 '0')
                        ' Any other combination only shows this message. The fields already loaded
                        ' stay, and the date pickers keep the frmDaily date.
                        MsgBox("매년반복되면서 변동되는 특기사항은 설정할 수 없습니다. 2010.01.01")
                    End If
                End If
                ' The row's reader is closed before the category query because the connection is
                ' shared.
                DR.Close()
                '절대적으로 카테고리코드가 하나밖에 없기때문에.조금전에 넘어온 카테고리코드를 사용한다.
                DR = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '특기' and f_코드 = '" & 카테고리코드 & "'")
                If DR.Read Then
                    ' The search starts at index 1 to skip "없음", and compares trimmed item text
                    ' with the name. If the code has no row, or its name is missing from the list
                    ' (for example "공휴일" filtered out), 카테고리위치 stays at its default of 0. Setting
                    ' SelectedIndex then raises SelectedIndexChanged, which refreshes Tag.
                    For i1 = 1 To cmb카테고리.Items.Count - 1
                        If Trim(cmb카테고리.Items(i1)) = DR("f_이름") Then
                            카테고리위치 = i1
                            Exit For
                        End If
                    Next
                Else
                    카테고리위치 = 0    '없음.
                End If
                DR.Close()
                cmb카테고리.SelectedIndex = 카테고리위치
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Closing goes through FormClosing, so frmHoliday is refreshed even when nothing was saved.
    ''' </summary>
    Private Sub btn닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn닫기.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks that the content is not empty, then sends linked and edit modes to their own methods.
    ''' Otherwise it asks for confirmation, inserts one row and refreshes frmHoliday. The form stays
    ''' open and is cleared so another entry can be added.
    ''' </summary>
    Private Sub btn저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn저장.Click
        Dim 년월일 As String
        Dim 시분초 As String
        Dim 음력 As String
        Dim 카테고리코드 As String
        Dim DR As OleDb.OleDbDataReader
        Dim strSQL As String
        Dim 글자색 As String
        Dim 글자색여부 As String
        Dim 글자굵게 As String
        Dim 예고일1 As String
        Dim 알람구분 As String
        Dim 알람예고일 As String = "9999"
        Try
            ' Whitespace-only text counts as empty. Because this check runs before the mode
            ' routing, it also guards Save주소록 and Edit특기사항수정.
            If Len(Trim(txt특기사항내용.Text)) = 0 Then
                MsgBox("내용을 입력하지 않았습니다.")
                txt특기사항내용.Focus()
                Exit Sub
            End If

            ' Linked mode is tested before edit mode, matching the order used in Load.
            If Holiday_Plag = "생일" Or Holiday_Plag = "기념일" Then
                Save주소록()
                Exit Sub
            ElseIf Sujung_Plag = True Then
                Edit특기사항수정()
                Exit Sub
            End If
            ' 예고일1 first holds the confirmation text. In the yearly branch it is reused as the
            ' f_주년표시 value, and in the one-year branch it is set to "0".
            If Opt매년반복.Checked = True Then
                예고일1 = "위의 내용을 매년 " & dtp고정된날.Value.Month & "월 " & dtp고정된날.Value.Day & "일로 저장하시겠습니까?"
            Else
                예고일1 = "위의 내용을 한해만 " & dtp한해만적용.Value.Year & "년 " & dtp한해만적용.Value.Month & "월 " & dtp한해만적용.Value.Day & "일로 저장하시겠습니까?"
            End If
            If MsgBox(예고일1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "저장") = vbNo Then Exit Sub
            글자색 = Lbl글자색.BackColor.ToArgb
            ' Saved as "1"/"0" text, next to the ARGB integer colour, which is stored even when
            ' the box is unticked.
            If chk글자색.Checked = True Then
                글자색여부 = "1"
            Else
                글자색여부 = "0"
            End If
            글자굵게 = IIf(Chk글자굵게.Checked = True, "1", "0")
            If Db_Open_Plag = False Then DbOpen()
            ' The code is looked up again by the visible name rather than read from Tag. A name
            ' with no match, such as "없음", is saved as "t0".
            DR = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")
            If DR.Read Then
                카테고리코드 = DR("f_코드")
            Else
                카테고리코드 = "t0"
            End If
            DR.Close()
            ' Dates are written as yyyymmdd text, so 2024, 3, 5 gives "20240305". The time is
            ' written as hhmmss text, so 09:05:00 gives "090500".
            If Opt매년반복.Checked = True Then
                년월일 = dtp고정된날.Value.Year & Format(dtp고정된날.Value.Month, "00") & Format(dtp고정된날.Value.Day, "00")
                시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                음력 = IIf(chk매년음력.Checked = True, "1", "0")
                예고일1 = IIf(chk주년표시.Checked = True, "1", "0")
                ' An unticked alarm box, or an empty value, stores "9999". Otherwise the day count
                ' is stored as text, for example 3 gives "3".
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        알람예고일 = "9999"
                    Else
                        알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    알람예고일 = "9999"
                End If
                알람구분 = "0"
                ' The yearly row has f_반복 '1' and f_요일 '9', empty f_주순서 and link columns, and
                ' f_삭제여부 '0'. Load relies on this pair to reopen the row under the yearly picker.
                ' Single quotes in the content are doubled.
                strSQL = "insert into T_Holiday " _
                    & "(f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자색여부,f_글자굵게,f_삭제여부)" _
                    & "values ('" & 년월일 & "','" & 시분초 & "','" & Replace(txt특기사항내용.Text, "'", "''") & "','" & 음력 & "','1','" _
                    & "','9','" & 카테고리코드 & "','" & Trim(Txt예고일1.Text) & "','" & Trim(txt예고일2.Text) & "','" _
                    & "','" & "','" & 예고일1 & "','" & 알람구분 & "','" & 알람예고일 & "','" & 글자색 & "','" & 글자색여부 & "','" & 글자굵게 & "','0')"
                db.ExecuteNonQuery(strSQL)
            Else
                년월일 = dtp한해만적용.Value.Year & Format(dtp한해만적용.Value.Month, "00") & Format(dtp한해만적용.Value.Day, "00")
                시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                음력 = IIf(chk한해음력.Checked = True, "1", "0")
                예고일1 = "0"
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        알람예고일 = "9999"
                    Else
                        알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    알람예고일 = "9999"
                End If
                알람구분 = "0"
                ' The one-year row has f_반복 '0' and f_주년표시 "0". Load relies on f_반복 '0' to reopen
                ' it under the one-year picker.
                strSQL = "insert into T_Holiday " _
                    & "(f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자색여부,f_글자굵게,f_삭제여부)" _
                    & "values ('" & 년월일 & "','" & 시분초 & "','" & Replace(txt특기사항내용.Text, "'", "''") & "','" & 음력 & "','0','" _
                    & "','9','" & 카테고리코드 & "','" & Trim(Txt예고일1.Text) & "','" & Trim(txt예고일2.Text) & "','" _
                    & "','" & "','" & 예고일1 & "','" & 알람구분 & "','" & 알람예고일 & "','" & 글자색 & "','" & 글자색여부 & "','" & 글자굵게 & "','0')"
                db.ExecuteNonQuery(strSQL)
            End If
            ' The same search-preserving refresh as FormClosing, so the new row shows up in
            ' frmHoliday right away.
            Dim strFind As String = ""
            If frmHoliday.txtFind.Text <> "" Then
                strFind = frmHoliday.txtFind.Text
                frmHoliday.Lst특기종류조회()    '종류 조회후
                frmHoliday.txtFind.Text = strFind
            Else
                frmHoliday.Lst특기종류조회()    '종류 조회후
            End If
            Save_DateHourUpdate()               '실행시간변경. 퀵스케쥴의 알람을 새로고침시킨다.
            frmHoliday.Grd특기사항조회()       '그리드조회
            ' Clearing and refocusing gets the form ready for the next entry. The GotFocus handler
            ' selects the box's whole text.
            txt특기사항내용.Text = ""
            txt특기사항내용.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same values as btn저장_Click but updates the row whose id equals SujungiD, so it
    ''' needs Load's edit branch to have run first. After the update it refreshes frmHoliday and
    ''' closes. The close raises FormClosing, which refreshes again and disposes the form.
    ''' </summary>
    Public Sub Edit특기사항수정()
        Dim 년월일 As String
        Dim 시분초 As String
        Dim 음력 As String
        Dim 카테고리코드 As String
        Dim DR As OleDb.OleDbDataReader
        Dim strSQL As String
        Dim 글자색 As String
        Dim 글자색여부 As String
        Dim 글자굵게 As String
        Dim 알람구분 As String
        Dim 주년표시 As String
        Dim 알람예고일 As String = "9999"
        Try
            Dim Msg As String
            If Opt매년반복.Checked = True Then
                Msg = "위의 내용을 매년 " & dtp고정된날.Value.Month & "월 " & dtp고정된날.Value.Day & "일로 수정하시겠습니까?."
            Else
                Msg = "위의 내용을 한해만 " & dtp한해만적용.Value.Year & "년 " & dtp한해만적용.Value.Month & "월 " & dtp한해만적용.Value.Day & "일로 수정하시겠습니까?"
            End If
            If MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "수정") = vbNo Then
                Exit Sub
            End If
            글자색 = Lbl글자색.BackColor.ToArgb
            If chk글자색.Checked = True Then
                글자색여부 = "1"
            Else
                글자색여부 = "0"
            End If
            글자굵게 = IIf(Chk글자굵게.Checked = True, "1", "0")

            If Db_Open_Plag = False Then DbOpen()
            DR = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")
            If DR.Read Then
                카테고리코드 = DR("f_코드")
            Else
                카테고리코드 = "t0"
            End If
            DR.Close()
            If Opt매년반복.Checked = True Then
                년월일 = dtp고정된날.Value.Year & Format(dtp고정된날.Value.Month, "00") & Format(dtp고정된날.Value.Day, "00")
                시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                음력 = IIf(chk매년음력.Checked = True, "1", "0")
                주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        알람예고일 = "9999"
                    Else
                        알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    알람예고일 = "9999"
                End If
                알람구분 = "0"
                ' The yearly update rewrites f_반복 '1' and f_요일 '9', sets both link columns to
                ' empty strings, and takes f_주년표시 from the checkbox.
                strSQL = "update T_Holiday set f_년월일 = '" & 년월일 & "',f_시분초 = '" & 시분초 & "',f_특기내용 = '" & Replace(txt특기사항내용.Text, "'", "''") & "',f_음력 = '" & 음력 & "',f_반복 = '1',f_주순서 = '" _
                    & "',f_요일 = '9',f_카테고리 = '" & 카테고리코드 & "',f_이전예고일 = '" & Trim(Txt예고일1.Text) & "',f_이후예고일 = '" & Trim(txt예고일2.Text) & "',f_특기연결1 = '',f_특기연결2 = '" _
                    & "',f_글자색 = '" & 글자색 & "',f_글자색여부 = '" & 글자색여부 & "',f_글자굵게 = '" & 글자굵게 & "',f_주년표시 = '" & 주년표시 & "',f_알람예고일 = '" & 알람예고일 & "',f_알람구분 = '" & 알람구분 & "'where str(f_id) = '" & Str(SujungiD) & "'"
                db.ExecuteNonQuery(strSQL)          '해당 특기사항을 수정한다
            Else
                년월일 = dtp한해만적용.Value.Year & Format(dtp한해만적용.Value.Month, "00") & Format(dtp한해만적용.Value.Day, "00")
                시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                음력 = IIf(chk한해음력.Checked = True, "1", "0")
                주년표시 = "0"
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        알람예고일 = "9999"
                    Else
                        알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    알람예고일 = "9999"
                End If

                알람구분 = "0"
                ' The one-year update writes f_반복 '0' and forces f_주년표시 "0", matching the one-year
                ' insert.
                strSQL = "update T_Holiday set f_년월일 = '" & 년월일 & "',f_시분초 = '" & 시분초 & "',f_특기내용 = '" & Replace(txt특기사항내용.Text, "'", "''") & "',f_음력 = '" & 음력 & "',f_반복 = '0',f_주순서 = '" _
                    & "',f_요일 = '9',f_카테고리 = '" & 카테고리코드 & "',f_이전예고일 = '" & Trim(Txt예고일1.Text) & "',f_이후예고일 = '" & Trim(txt예고일2.Text) & "',f_특기연결1 = '',f_특기연결2 = '" _
                    & "',f_주년표시 = '" & 주년표시 & "',f_글자굵게 = '" & 글자굵게 & "',f_글자색 = '" & 글자색 & "',f_글자색여부 = '" & 글자색여부 & "',f_알람예고일 = '" & 알람예고일 & "',f_알람구분 = '" & 알람구분 & "'where str(f_id) = '" & Str(SujungiD) & "'"
                db.ExecuteNonQuery(strSQL)          '해당 특기사항을 수정한다
            End If
            Dim strFind As String = ""
            If frmHoliday.txtFind.Text <> "" Then
                strFind = frmHoliday.txtFind.Text
                frmHoliday.Lst특기종류조회()    '종류 조회후
                frmHoliday.txtFind.Text = strFind
            Else
                frmHoliday.Lst특기종류조회()    '종류 조회후
            End If
            Save_DateHourUpdate()               '실행시간변경. 퀵스케쥴의 알람을 새로고침시킨다.
            frmHoliday.Grd특기사항조회()       '그리드조회
            ' Closing here skips the clear-and-stay behaviour of a new entry.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
'====================================================================================================================
'주소록을 통해 직접연결해서 생성하는 경우.(생일, 기념일)
    Private Sub Save주소록()
        ' Links a T_Holiday row and the contact through a shared text key, held in f_특기연결1 for a
        ' birthday and f_특기연결2 for an anniversary. If the contact's key is found on a T_Juso row,
        ' the user is asked to overwrite, and the T_Holiday row with that key is updated.
        ' Otherwise a new row is inserted with a fresh key, and the key is written back to the
        ' contact. There is no Try here, so errors reach btn저장_Click's Catch.
        Dim DR As OleDb.OleDbDataReader
        Dim MSG As String
        Dim 년월일 As String
        Dim strSQL As String
        Dim 시분초 As String
        Dim 음력 As String = ""
        Dim 주년표시 As String = "0"
        Dim 카테고리코드 As String = ""
        Dim 글자색 As String
        Dim 글자색여부 As String
        Dim 글자굵게 As String
        Dim 알람구분 As String = "0"
        Dim 특기연결 As String     'T_Juso와 Holi잔치. 를 연결
        Dim 알람예고일 As String = "9999"

        If Holiday_Plag = "생일" Then
            ' MSG keeps the MsgBox reply as text, which is then compared with vbNo. It is reused
            ' later for the link key.
            MSG = MsgBox("위의 내용을 " & Mid(frmJusoMain.txt생일.Text, 1, 4) & "년 " & Mid(frmJusoMain.txt생일.Text, 6, 2) & "월 " & Mid(frmJusoMain.txt생일.Text, 9, 2) & "일에 저장하시겠습니까?.", vbYesNo)
        Else
            MSG = MsgBox("위의 내용을 " & Mid(frmJusoMain.txt기념일.Text, 1, 4) & "년 " & Mid(frmJusoMain.txt기념일.Text, 6, 2) & "월 " & Mid(frmJusoMain.txt기념일.Text, 9, 2) & "일에 저장하시겠습니까?.", vbYesNo)
        End If
        If MSG = vbNo Then Exit Sub
        If Db_Open_Plag = False Then DbOpen()
        글자색 = Lbl글자색.BackColor.ToArgb
        If chk글자색.Checked = True Then
            글자색여부 = "1"
        Else
            글자색여부 = "0"
        End If
        글자굵게 = IIf(Chk글자굵게.Checked = True, "1", "0")
        DR = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")
        If DR.Read Then
            카테고리코드 = DR("f_코드")
        Else
            카테고리코드 = "t0"
        End If
        DR.Close()
        ' The fresh key is the current time as yyyyMMddHHmmss. For example, 2024-03-05 09:07:02
        ' gives "20240305090702". Two saves in the same second produce the same key.
        Dim mdatum() As String
        ReDim mdatum(5)
        mdatum(0) = Format(Now.Date.Year, "0000")
        mdatum(1) = Format(Now.Date.Month, "00")
        mdatum(2) = Format(Now.Date.Day, "00")
        mdatum(3) = Format(Now.TimeOfDay.Hours, "00")
        mdatum(4) = Format(Now.TimeOfDay.Minutes, "00")
        mdatum(5) = Format(Now.TimeOfDay.Seconds, "00")
        특기연결 = String.Concat(mdatum)

        ' The stored date comes from frmJusoMain's text, not from the pickers. "1980-03-15"
        ' becomes "19800315".
        If Holiday_Plag = "생일" Then
            년월일 = Mid(frmJusoMain.txt생일.Text, 1, 4) & Mid(frmJusoMain.txt생일.Text, 6, 2) & Mid(frmJusoMain.txt생일.Text, 9, 2)
            ' The contact's current birthday key is read first. If it is empty or the contact is
            ' not found, "연결안됨" is used in the existence query instead.
            DR = db.ExecuteReader("Select f_특기연결1 from T_Juso where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'")
            If DR.Read Then
                If DR("f_특기연결1") = "" Then
                    MSG = "연결안됨"
                Else
                    MSG = DR("f_특기연결1")
                End If
            Else
                MSG = "연결안됨"
            End If
            DR.Close()
            '------------------------------------------------------------------------
            DR = db.ExecuteReader("Select f_id from T_Juso where f_특기연결1 = '" & MSG & "'")
            '================================================================
            If DR.Read Then
                ' Closed before the dialog and the writes because the same connection runs the
                ' next commands.
                DR.Close()
                ' Answering No exits without writing, and the form stays open.
                If MsgBox("이미 등록된 " & frmJusoMain.Lbl생일.Text & "입니다." & vbCrLf & vbCrLf & "덮어쓰시겠습니까?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub    '아니요. 덮어쓰지말라는 것.
                시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                음력 = IIf(frmJusoMain.chk생일음력.Checked = True, "1", "0")
                주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        알람예고일 = "9999"
                    Else
                        알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    알람예고일 = "9999"
                End If
                알람구분 = "0"
                ' Updates every T_Holiday row carrying this key. f_반복 and the link columns are
                ' left as they are.
                strSQL = "update T_Holiday set f_년월일 = '" & 년월일 & "',f_시분초 = '" & 시분초 & "',f_특기내용 = '" & Replace(txt특기사항내용.Text, "'", "''") & "',f_음력 = '" & 음력 _
                    & "',f_요일 = '9',f_카테고리 = '" & 카테고리코드 & "',f_이전예고일 = '" & Trim(Txt예고일1.Text) & "',f_이후예고일 = '" & Trim(txt예고일2.Text) & "'" _
                    & ",f_글자색 = '" & 글자색 & "',f_글자색여부 = '" & 글자색여부 & "',f_글자굵게 = '" & 글자굵게 & "',f_주년표시 = '" & 주년표시 & "',f_알람예고일 = '" & 알람예고일 & "',f_알람구분 = '" & 알람구분 & "'where f_특기연결1 = '" & MSG & "'"
                db.ExecuteNonQuery(strSQL)
                ' Keeps the contact's birthday date and lunar flag in step with the T_Holiday row.
                strSQL = "Update T_Juso set f_생일 = '" & 년월일 & "',f_생일음력 = '" & 음력 & "'where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'"
                db.ExecuteNonQuery(strSQL)
            Else
                ' No linked row exists, so a new T_Holiday row is created with the fresh key.
                DR.Close()
                시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                음력 = IIf(frmJusoMain.chk생일음력.Checked = True, "1", "0")
                주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        알람예고일 = "9999"
                    Else
                        알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    알람예고일 = "9999"
                End If
                알람구분 = "0"
                ' Inserted as repeating (f_반복 '1'), with the key in f_특기연결1 and f_특기연결2 left
                ' empty.
                strSQL = "insert into T_Holiday " _
                  & "(f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자색여부,f_글자굵게,f_삭제여부)" _
                  & "values ('" & 년월일 & "','" & 시분초 & "','" & Replace(txt특기사항내용.Text, "'", "''") & "','" & 음력 & "','1','" _
                  & "','9','" & 카테고리코드 & "','" & Trim(Txt예고일1.Text) & "','" & Trim(txt예고일2.Text) & "','" & 특기연결 & "','" _
                  & "','" & 주년표시 & "','" & 알람구분 & "','" & 알람예고일 & "','" & 글자색 & "','" & 글자색여부 & "','" & 글자굵게 & "','0')"
                db.ExecuteNonQuery(strSQL)
                ' Writing the key back to the contact lets the next save find this row and
                ' overwrite it.
                strSQL = "Update T_Juso set f_생일 = '" & 년월일 & "',f_생일음력 = '" & 음력 & "',f_특기연결1 = '" & 특기연결 & "'where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'"
                db.ExecuteNonQuery(strSQL)
            End If
            '===========================================================================================================================================
            '기념일인 경우에는.
        Else
            년월일 = Mid(frmJusoMain.txt기념일.Text, 1, 4) & Mid(frmJusoMain.txt기념일.Text, 6, 2) & Mid(frmJusoMain.txt기념일.Text, 9, 2)
            ' The anniversary path follows the birthday path, using f_특기연결2, txt기념일 and chk기념일음력
            ' in place of the birthday fields.
            DR = db.ExecuteReader("Select f_특기연결2 from T_Juso where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'")
            If DR.Read Then
                If DR("f_특기연결2") = "" Then
                    MSG = "연결안됨"
                Else
                    MSG = DR("f_특기연결2")
                End If
            Else
                MSG = "연결안됨"
            End If
            DR.Close()
            '------------------------------------------------------------------------
            DR = db.ExecuteReader("Select f_id from T_Juso where f_특기연결2 = '" & MSG & "'")
            If DR.Read Then
                DR.Close()
                If MsgBox("이미 등록된 " & frmJusoMain.Lbl기념일.Text & "입니다." & vbCrLf & vbCrLf & "덮어쓰시겠습니까?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub    '아니요. 덮어쓰지말라는 것.
                시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                음력 = IIf(frmJusoMain.chk기념일음력.Checked = True, "1", "0")
                주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        알람예고일 = "9999"
                    Else
                        알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    알람예고일 = "9999"
                End If
                알람구분 = "0"
                strSQL = "update T_Holiday set f_년월일 = '" & 년월일 & "',f_시분초 = '" & 시분초 & "',f_특기내용 = '" & Replace(txt특기사항내용.Text, "'", "''") & "',f_음력 = '" & 음력 _
                    & "',f_요일 = '9',f_카테고리 = '" & 카테고리코드 & "',f_이전예고일 = '" & Trim(Txt예고일1.Text) & "',f_이후예고일 = '" & Trim(txt예고일2.Text) & "'" _
                    & ",f_글자굵게 = '" & 글자굵게 & "',f_글자색 = '" & 글자색 & "',f_글자색여부 = '" & 글자색여부 & "',f_주년표시 = '" & 주년표시 & "',f_알람예고일 = '" & 알람예고일 & "',f_알람구분 = '" & 알람구분 & "'where f_특기연결2 = '" & MSG & "'"
                db.ExecuteNonQuery(strSQL)
                strSQL = "Update T_Juso set f_기념일 = '" & 년월일 & "',f_기념일음력 = '" & 음력 & "'where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'"
                db.ExecuteNonQuery(strSQL)
            Else
                DR.Close()
                시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                음력 = IIf(frmJusoMain.chk기념일음력.Checked = True, "1", "0")
                주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        알람예고일 = "9999"
                    Else
                        알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    알람예고일 = "9999"
                End If
                알람구분 = "0"
                ' The empty value fills f_특기연결1 and the key goes into f_특기연결2, matching the column
                ' list.
                strSQL = "insert into T_Holiday " _
                    & "(f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자색여부,f_글자굵게,f_삭제여부)" _
                    & "values ('" & 년월일 & "','" & 시분초 & "','" & Replace(txt특기사항내용.Text, "'", "''") & "','" & 음력 & "','1','" _
                    & "','9','" & 카테고리코드 & "','" & Trim(Txt예고일1.Text) & "','" & Trim(txt예고일2.Text) & "','" & "','" & 특기연결 & "','" & 주년표시 & "','" & 알람구분 & "','" & 알람예고일 & "','" & 글자색 & "','" & 글자색여부 & "','" & 글자굵게 & "','0')"
                db.ExecuteNonQuery(strSQL)
                strSQL = "Update T_Juso set f_기념일 = '" & 년월일 & "',f_기념일음력 = '" & 음력 & "',f_특기연결2 = '" & 특기연결 & "'where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'"
                db.ExecuteNonQuery(strSQL)
            End If
        End If
        ' Runs on both the update and the insert path. The Close that follows raises FormClosing,
        ' which refreshes frmHoliday.
        Save_DateHourUpdate()               '실행시간변경. 퀵스케쥴의 알람을 새로고침시킨다.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enables the yearly picker and lunar box, plus the anniversary option, which only the yearly
    ''' saves store.
    ''' </summary>
    Private Sub Opt매년반복_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt매년반복.Click
        dtp고정된날.Enabled = True
        chk매년음력.Enabled = True
        dtp한해만적용.Enabled = False
        chk한해음력.Enabled = False
        chk주년표시.Enabled = True
        Txt예고일1.Enabled = True
        lbl예고일1.Enabled = True
        lbl예고일2.Enabled = True
    End Sub

    ''' <summary>
    ''' The anniversary option is disabled because one-year saves always store f_주년표시 "0".
    ''' </summary>
    Private Sub Opt한해만적용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt한해만적용.Click
        dtp한해만적용.Enabled = True
        chk한해음력.Enabled = True
        dtp고정된날.Enabled = False
        chk매년음력.Enabled = False
        chk주년표시.Enabled = False
        Txt예고일1.Enabled = True
        lbl예고일1.Enabled = True
        lbl예고일2.Enabled = True
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets typed text replace prefilled content, such as the name and label
    ''' set in linked mode.
    ''' </summary>
    Private Sub txt특기사항내용_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt특기사항내용.GotFocus
        txt특기사항내용.SelectAll()
    End Sub

    ''' <summary>
    ''' frmCategori is opened modally with "특기추가" as its caller argument.
    ''' </summary>
    Private Sub btn카테고리변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn카테고리변경.Click
        frmCategori.ShowDialog(Me, "특기추가")  '폼2를 장식(vbModal)로 호출
    End Sub

    ''' <summary>
    ''' Keeps the advance-notice days between 0 and 200.
    ''' </summary>
    Private Sub Txt예고일1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt예고일1.ValueChanged
        If Val(Txt예고일1.Value) > 200 Then
            Txt예고일1.Value = 200
        ElseIf Val(Txt예고일1.Value) < 0 Then
            Txt예고일1.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' The enabled state follows the checkbox. The save paths read Checked to decide between a day
    ''' count and "9999".
    ''' </summary>
    Private Sub chk프로그램실행시알림_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk프로그램실행시알림.CheckedChanged
        If chk프로그램실행시알림.Checked = True Then
            txt알람예고일.Enabled = True
            lbl알람예고일.Enabled = True
        Else
            txt알람예고일.Enabled = False
            lbl알람예고일.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' frmGiho is opened modally with "특기추가" as its caller argument, and any error it raises is
    ''' shown here.
    ''' </summary>
    Private Sub btn기호_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn기호.Click
        Try
            frmGiho.ShowDialog(Me, "특기추가")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' The label's BackColor is the colour the save paths store through ToArgb.
    ''' </summary>
    Private Sub Lbl글자색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl글자색.BackColor = colordialog.Color
        End If
    End Sub

    ''' <summary>
    ''' Clamps the value to 0..200 and then caps it at Txt예고일1. If Txt예고일1 is 3 and 5 is entered,
    ''' the message appears and the value is set back to 3. That assignment raises this handler
    ''' again, and the equal value passes.
    ''' </summary>
    Private Sub txt알람예고일_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt알람예고일.ValueChanged
        If Val(txt알람예고일.Value) > 200 Then
            txt알람예고일.Value = 200
        ElseIf Val(txt알람예고일.Value) < 0 Then
            txt알람예고일.Value = 0
        End If
        If Val(txt알람예고일.Value) > Val(Txt예고일1.Value) Then
            MsgBox("프로그램시작시 알림일은 예고일보다는 같거나 작아야 합니다.")
            txt알람예고일.Value = Txt예고일1.Value
        End If
    End Sub

    ''' <summary>
    ''' The colour label shows only when custom colour is ticked. Load's edit branch sets both
    ''' directly from f_글자색여부.
    ''' </summary>
    Private Sub Chk글자색_CheckedChanged(sender As Object, e As EventArgs) Handles Chk글자색.CheckedChanged
        If chk글자색.Checked = True Then Lbl글자색.Visible = True Else Lbl글자색.Visible = False
    End Sub

End Class
