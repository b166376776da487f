Imports System.Data.OleDb

Public Class frmTodoadd
    ''' <summary>
    ''' True when an existing record is being edited. ShowDialog sets it before Load reads it.
    ''' </summary>
    Dim Edit추진사항여부 As Boolean
    ''' <summary>
    ''' Id of the record being edited. It is matched against str(f_id) when reading and updating,
    ''' and written as f_코드 of the link rows.
    ''' </summary>
    Dim SujungiD As String
    ''' <summary>
    ''' Wraps cmb카테고리. It must be created in Load before cmb카테고리조회 calls its cmbLoad.
    ''' </summary>
    Dim acmb As clsColorCombo '사용자 정의 컬러 콤보
    ''' <summary>
    ''' Stays False until Load has finished. SizeChanged and Chk글자색_CheckedChanged check it, so the
    ''' size, window state and checkbox changes that Load makes do not write the INI or open the
    ''' colour dialog. FormClosing sets it back to False.
    ''' </summary>
    Dim Todoadd_FormLoad As Boolean = False

    ''' <summary>
    ''' Use this overload rather than the base ShowDialog. Load runs inside MyBase.ShowDialog, so
    ''' the mode and id must be assigned first or Load would see the previous values.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window,
                                   ByVal imGubun As Boolean, ByVal iMid As String)
        Edit추진사항여부 = imGubun '입력인지 수정인지 구분
        SujungiD = iMid
        MyBase.ShowDialog(parent)
    End Sub


    ''' <summary>
    ''' Puts the caret in the content box every time the form is activated, not just on first show.
    ''' </summary>
    Private Sub frmTodoadd_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        txt추진내용.Focus()
    End Sub

    ''' <summary>
    ''' Restores the main window's opacity, which ChkMainOp may have set to 0, and stores whether
    ''' the form was maximized. A failure inside the Try only shows a message, so Dispose at the end
    ''' still runs.
    ''' </summary>
    Private Sub frmTodoadd_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            FrmMain.Opacity = 1.0
            Todoadd_FormLoad = False

            If Me.WindowState = FormWindowState.Maximized Then
                WriteIni(IniFileName, "fsched", "blnTodoaddMax", "True")
            Else
                WriteIni(IniFileName, "fsched", "blnTodoaddMax", "False")
            End If
        Catch exx As Exception
            ' Opacity is restored again here so the main window cannot stay invisible after an
            ' error.
            FrmMain.Opacity = 1.0
            MsgBox(exx.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Try
        End Try
        Me.Dispose()
    End Sub

    Private Sub frmTodoadd_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+S goes through PerformClick, so the link check and the add/edit choice in
        ' btn저장_Click still apply.
        If e.Control = True And e.KeyCode = Keys.S Then
            btn저장.PerformClick()
        End If
    End Sub

    Private Sub frmTodoadd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Short = 0
        Dim rdr As OleDbDataReader
        Dim strCategori As String = ""
        Dim strLink As String = ""
        Dim Str링크명 As String = ""
        Dim sConf() As String
        Dim iCategoriCount As Short

        ' The default "True" means the form opens maximized when no setting has been stored yet.
        If Trim(ReadIni(IniFileName, "fsched", "blnTodoaddMax", "True")) = "True" Then
            Me.WindowState = FormWindowState.Maximized
        End If
        Me.Width = ReadIni(IniFileName, "fsched", "intTodoaddWidth", "800")
        Me.Height = ReadIni(IniFileName, "fsched", "intTodoaddHeight", "600")



        ' Must come before cmb카테고리조회, which passes the arrays to acmb.
        acmb = New clsColorCombo(cmb카테고리)
        cmb카테고리조회()

        ' The index of each item is the priority number. Index 0 is saved as "9", and any other
        ' index n is saved as a two-digit string. For example, index 3 is saved as "03" and index
        ' 10 as "10".
        cmb우선순위.Items.Add("지정안함")
        cmb우선순위.Items.Add("1")
        cmb우선순위.Items.Add("2")
        cmb우선순위.Items.Add("3")
        cmb우선순위.Items.Add("4")
        cmb우선순위.Items.Add("5")
        cmb우선순위.Items.Add("6")
        cmb우선순위.Items.Add("7")
        cmb우선순위.Items.Add("8")
        cmb우선순위.Items.Add("9")
        cmb우선순위.Items.Add("10")
        cmb우선순위.SelectedIndex = 0

        ' Indices map to f_상태 codes: 0 → "999", 1 → the percent typed in txt완료, 2 → "100", 3 →
        ' "998". Load and both save routines rely on this order.
        cmb상태.Items.Add("지정안함")
        cmb상태.Items.Add("진행 중")
        cmb상태.Items.Add("완료됨")
        cmb상태.Items.Add("취소됨")
        cmb상태.SelectedIndex = 0

        ' Add mode is the default. btn저장.Tag is what btn저장_Click reads to choose the save routine.
        Me.Text = "추진사항 추가"
        btn저장.Tag = "추가"

        ' The five labels hold the record's links and are what the saves write to T_Link. Only
        ' lbl링크1 has a text box (txt링크1) mirrored to it.
        lbl링크1.Text = ""
        lbl링크2.Text = ""
        lbl링크3.Text = ""
        lbl링크4.Text = ""
        lbl링크5.Text = ""

        ' Dtp예정일시 is set before Dtp시작일시 so that, when the start value is set, Dtp시작일시_ValueChanged
        ' compares against an already-set due time. If the calendar date is later than now, the
        ' due time is pushed up to it.
        Dtp예정일시.Value = Now
        Dtp완료일시.Value = Now
        ' Because .Date is used, the start defaults to midnight of the date selected in FrmDaily.
        Dtp시작일시.Value = FrmDaily.MCalen.SelectionStart.Date '현재 캘린더에서 선택된 날짜로...
        Lbl글자색.Visible = False

        ' Opens the shared connection only if the global flag says it is closed.
        If Db_Open_Plag = False Then DbOpen()

        If Edit추진사항여부 = True Then
            Me.Text = "추진사항 수정"
            btn저장.Text = "수정(&O)"
            btn저장.Tag = "수정"

            ' Both sides of the comparison go through Str, so the record id is compared as the
            ' same text form on each side.
            rdr = db.ExecuteReader("Select * from T_TodoTask where str(f_id) = '" & Str(SujungiD) & "'")
            If rdr.Read Then
                ' Times are stored as 14-character yyyyMMddHHmmss strings. Mid takes positions 1–4
                ' for the year, 5–6 for the month, 7–8 for the day, then two each for hour, minute
                ' and second. An empty string clears the checkbox and leaves the picker at its
                ' default.
                If rdr("f_시작일시") <> "" Then
                    chk시작.Checked = True
                    Dtp시작일시.Value = New DateTime(Val(Mid(rdr("f_시작일시"), 1, 4)), Val(Mid(rdr("f_시작일시"), 5, 2)), Val(Mid(rdr("f_시작일시"), 7, 2)), _
                                        Val(Mid(rdr("f_시작일시"), 9, 2)), Val(Mid(rdr("f_시작일시"), 11, 2)), Val(Mid(rdr("f_시작일시"), 13, 2)))
                Else
                    chk시작.Checked = False
                End If
                If rdr("f_예정일시") <> "" Then
                    chk예정.Checked = True
                    Dtp예정일시.Value = New DateTime(Val(Mid(rdr("f_예정일시"), 1, 4)), Val(Mid(rdr("f_예정일시"), 5, 2)), Val(Mid(rdr("f_예정일시"), 7, 2)), _
                                        Val(Mid(rdr("f_예정일시"), 9, 2)), Val(Mid(rdr("f_예정일시"), 11, 2)), Val(Mid(rdr("f_예정일시"), 13, 2)))
                Else
                    chk예정.Checked = False
                End If


                ' Decodes f_상태: "100" means complete (the completion time is restored if present),
                ' "999" means not set, "998" means cancelled, 0–99 means in progress with that
                ' percent, and any other value means in progress with no percent.
                If rdr("f_상태") = "100" Then
                    If rdr("f_완료일시") <> "" Then
                        Dtp완료일시.Value = New DateTime(Val(Mid(rdr("f_완료일시"), 1, 4)), Val(Mid(rdr("f_완료일시"), 5, 2)), Val(Mid(rdr("f_완료일시"), 7, 2)), _
                                            Val(Mid(rdr("f_완료일시"), 9, 2)), Val(Mid(rdr("f_완료일시"), 11, 2)), Val(Mid(rdr("f_완료일시"), 13, 2)))
                    End If
                    ' Selecting index 2 runs cmb상태_SelectedIndexChanged, which enables the
                    ' completion picker and sets txt완료 to "100".
                    cmb상태.SelectedIndex = 2
                ElseIf rdr("f_상태") = "999" Then
                    cmb상태.SelectedIndex = 0
                ElseIf rdr("f_상태") = "998" Then
                    cmb상태.SelectedIndex = 3
                ElseIf ((Val(rdr("f_상태")) >= 0) And Val(rdr("f_상태")) < 100) Then
                    ' The index is set before the percent text because SelectedIndexChanged clears
                    ' txt완료 for index 1. Reversing these two lines would lose the stored percent.
                    cmb상태.SelectedIndex = 1
                    txt완료.Text = rdr("f_상태")
                Else
                    cmb상태.SelectedIndex = 1
                End If

                ' Reverses the save encoding. "9" becomes index 0, while "03" becomes index 3 and
                ' "09" becomes index 9, because Val ignores the leading zero.
                If rdr("f_우선순위") = "9" Then
                    cmb우선순위.SelectedIndex = 0
                Else
                    cmb우선순위.SelectedIndex = Val(rdr("f_우선순위"))
                End If

                ' Shows the stored insertion time with Korean unit suffixes. Save수정저장 never
                ' updates f_입력일시, so this keeps the original creation time.
                lbl입력일시.Text = "입력 일시 : " & Mid(rdr("f_입력일시"), 1, 4) & "년 " & Mid(rdr("f_입력일시"), 5, 2) & "월 " & Mid(rdr("f_입력일시"), 7, 2) & "일 " &
                                    Mid(rdr("f_입력일시"), 9, 2) & "시 " & Mid(rdr("f_입력일시"), 11, 2) & "분 " & Mid(rdr("f_입력일시"), 13, 2) & "초"
                lbl입력일시.Visible = True

                txt추진내용.Text = rdr("f_추진내용")
                ' This holds the category code. It is turned into a display name after the reader
                ' is closed.
                strCategori = rdr("f_카테고리")

                If Trim(rdr("f_글자굵게")) = "1" Then
                    chk글자굵게.Checked = True
                Else
                    chk글자굵게.Checked = False
                End If

                ' f_글자색 holds a ToArgb integer stored as text. If the value cannot be converted,
                ' the exception is swallowed and the label keeps its current colour.
                Try
                    Lbl글자색.BackColor = Color.FromArgb(rdr("f_글자색"))
                Catch ex As Exception
                    Exit Try
                End Try

                ' strLink is reused here for the colour-enabled flag. A DBNull value counts as
                ' "0".
                If IsDBNull(rdr("f_글자색여부")) Then
                    strLink = "0"
                Else
                    strLink = rdr("f_글자색여부")
                End If


                If strLink <> "0" Then
                    Chk글자색.Checked = True
                    Lbl글자색.Visible = True
                Else
                    Chk글자색.Checked = False
                    Lbl글자색.Visible = False
                End If
            End If

            rdr.Close()

            ' Looks up the name for the stored code, then searches the combo from index 1, because
            ' index 0 is the "없음" entry. If there is no match or no row, i stays 0 and "없음" is
            ' selected.
            rdr = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" & Replace(strCategori, "'", "''") & "'")
            If rdr.Read Then
                For iCategoriCount = 1 To cmb카테고리.Items.Count - 1
                    If Trim(cmb카테고리.Items(iCategoriCount)) = rdr("f_이름") Then
                        i = iCategoriCount
                        Exit For
                    End If
                Next
            Else
                i = 0
            End If
            rdr.Close()

            ' Setting SelectedIndex runs cmb카테고리_SelectedIndexChanged, which stores the category
            ' code in the combo's Tag.
            cmb카테고리.SelectedIndex = i

            ' Link rows are read in f_순서 order into labels 1–5, and any rows past the fifth are
            ' ignored. For the tooltip, a local path contributes its last backslash segment (for
            ' example, "C:\a\b.txt" gives "b.txt") and an HTTP link contributes its full text.
            ' Entries are joined with newlines.
            i = 0
            rdr = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(SujungiD) & "' and  f_구분 = '추진'" & " order by f_순서")
            Do While (rdr.Read)
                i += 1
                If i = 1 Then
                    lbl링크1.Text = Trim(rdr("f_링크"))
                    txt링크1.Text = Trim(rdr("f_링크"))
                    If lbl링크1.Text <> "" Then
                        If UCase(Strings.Left(lbl링크1.Text, 4)) <> "HTTP" Then
                            sConf = Split(Trim(lbl링크1.Text), "\")
                            Str링크명 = sConf(UBound(sConf))
                        Else
                            Str링크명 = Trim(lbl링크1.Text)
                        End If
                    Else
                        Str링크명 = ""
                    End If
                ElseIf i = 2 Then
                    lbl링크2.Text = Trim(rdr("f_링크"))
                    If lbl링크2.Text <> "" Then
                        If UCase(Strings.Left(lbl링크2.Text, 4)) <> "HTTP" Then
                            sConf = Split(Trim(lbl링크2.Text), "\")
                            Str링크명 = Str링크명 & vbNewLine & sConf(UBound(sConf))
                        Else
                            Str링크명 = Str링크명 & vbNewLine & Trim(lbl링크2.Text)
                        End If
                    Else
                        Str링크명 = Str링크명 & ""
                    End If
                ElseIf i = 3 Then
                    lbl링크3.Text = Trim(rdr("f_링크"))
                    If lbl링크3.Text <> "" Then
                        If UCase(Strings.Left(lbl링크3.Text, 4)) <> "HTTP" Then
                            sConf = Split(Trim(lbl링크3.Text), "\")
                            Str링크명 = Str링크명 & vbNewLine & sConf(UBound(sConf))
                        Else
                            Str링크명 = Str링크명 & vbNewLine & Trim(lbl링크3.Text)
                        End If
                    Else
                        Str링크명 = Str링크명 & ""
                    End If
                ElseIf i = 4 Then
                    lbl링크4.Text = Trim(rdr("f_링크"))
                    If lbl링크4.Text <> "" Then
                        If UCase(Strings.Left(lbl링크4.Text, 4)) <> "HTTP" Then
                            sConf = Split(Trim(lbl링크4.Text), "\")
                            Str링크명 = Str링크명 & vbNewLine & sConf(UBound(sConf))
                        Else
                            Str링크명 = Str링크명 & vbNewLine & Trim(lbl링크4.Text)
                        End If
                    Else
                        Str링크명 = Str링크명 & ""
                    End If
                ElseIf i = 5 Then
                    lbl링크5.Text = Trim(rdr("f_링크"))
                    If lbl링크5.Text <> "" Then
                        If UCase(Strings.Left(lbl링크5.Text, 4)) <> "HTTP" Then
                            sConf = Split(Trim(lbl링크5.Text), "\")
                            Str링크명 = Str링크명 & vbNewLine & sConf(UBound(sConf))
                        Else
                            Str링크명 = Str링크명 & vbNewLine & Trim(lbl링크5.Text)
                        End If
                    Else
                        Str링크명 = Str링크명 & ""
                    End If
                End If
            Loop
            ' The tooltip on btn파일링크 lists every loaded link, not only the one in txt링크1.
            tt1.SetToolTip(btn파일링크, Str링크명)
            rdr.Close()

            Me.Text = "추진사항 수정"
        Else
            ' In add mode, the default colour and the starting content come from the first
            ' T_Option row.
            rdr = db.ExecuteReader("Select f_추진기본글자색, f_추진기본내용 from T_Option")
            If rdr.Read Then
                Lbl글자색.BackColor = Color.FromArgb(rdr("f_추진기본글자색"))
                txt추진내용.Text = rdr("f_추진기본내용")
            End If
            rdr.Close()
            ' Index 0 is the "없음" entry that cmb카테고리조회 always puts first.
            cmb카테고리.SelectedIndex = 0
        End If

        txt추진내용.SelectionStart = 0
        txt추진내용.SelectionLength = 0

        ' Set last so that handlers triggered during Load still see False.
        Todoadd_FormLoad = True
    End Sub

    ''' <summary>
    ''' Rebuilds the category combo from the '일정' categories in f_카테고리순서 order. The two arrays are
    ''' parallel and grow by one with each ReDim Preserve. Slot 0 is filled once with colour -1 and
    ''' name "없음". The row with code "i0" is skipped because "i0" is the code the saves use when no
    ''' category name matches, and slot 0 already stands for it.
    ''' </summary>
    Public Sub cmb카테고리조회()
        Dim rdr As OleDbDataReader

        If Db_Open_Plag = False Then DbOpen()
        rdr = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")

        ' Clearing first means repeated calls replace the list instead of appending to it.
        cmb카테고리.Items.Clear()
        Dim i As Short = 0

        Dim ColorBar(1) As String
        Dim ColorName(1) As String
        Do While (rdr.Read)
            If i = 0 Then
                ReDim Preserve ColorBar(i)
                ReDim Preserve ColorName(i)
                ColorBar(i) = -1
                ColorName(i) = "없음"
                i = i + 1
            End If

            If rdr("f_코드") <> "i0" Then
                ReDim Preserve ColorBar(i)
                ReDim Preserve ColorName(i)
                ColorBar(i) = rdr("f_카테고리색")
                ColorName(i) = rdr("f_이름")
                i = i + 1
            End If
        Loop
        rdr.Close()

        acmb.cmbLoad(ColorBar, ColorName, cmb카테고리)
    End Sub

    ''' <summary>
    ''' Only a local path in txt링크1 is checked; text starting with HTTP or WWW is saved unchecked.
    ''' The path is trimmed and one trailing backslash is removed, so "C:\docs\" becomes "C:\docs".
    ''' Dir then tries it as a file and, failing that, as a directory. If it is found as neither,
    ''' the user is asked whether to continue.
    ''' </summary>
    Private Sub btn저장_Click(sender As Object, e As EventArgs) Handles btn저장.Click
        Dim sRet As Integer
        Dim strpath As String = ""

        SpaceDel(txt추진내용)

        If Trim(txt링크1.Text) <> "" Then
            If (Strings.Left(UCase(txt링크1.Text), 4) = "HTTP") Or (Strings.Left(UCase(txt링크1.Text), 3) = "WWW") Then
                '하이퍼 링크 $가 param에 저장 패스
            Else
                strpath = ""
                txt링크1.Text = Trim(txt링크1.Text)
                If Strings.Right(txt링크1.Text, 1) = "\" Then txt링크1.Text = Mid(txt링크1.Text, 1, Len(txt링크1.Text) - 1) '맨 뒤에 \붙은 경우 제거
                strpath = Dir(txt링크1.Text, vbNormal)
                If strpath = "" Then strpath = Dir(txt링크1.Text, vbDirectory)
                If txt링크1.Text = "" Then strpath = ""

                If (txt링크1.Text <> "") And (strpath = "") Then
                    sRet = MsgBox("입력된 파일링크의 주소가 현재 컴퓨터에서 정확하지 않습니다." & vbNewLine & vbNewLine & "그래도 저장을 진행하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    ' Answering No leaves the form open with nothing written. Yes saves the path
                    ' as typed.
                    If sRet = vbNo Then Exit Sub
                End If
            End If
        End If

        ' The Tag set in Load selects the routine. Any other Tag value saves nothing.
        If btn저장.Tag = "추가" Then
            Save한번저장()
        ElseIf btn저장.Tag = "수정" Then
            Save수정저장()
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new task. Any runtime error jumps to L0, which shows the message and leaves the
    ''' form open. Rows already written by then are not undone.
    ''' </summary>
    Private Sub Save한번저장()
        On Error GoTo L0

        Dim InsertQuery As String
        Dim Slink2timedate As String
        Dim Stg_링크유무 As String
        Dim Stg_시작일시 As String
        Dim Stg_예정일시 As String
        Dim Stg_완료일시 As String
        Dim Stg_입력일시 As String
        Dim Stg_글자굵게 As String
        Dim Stg_글자색 As String
        Dim Stg_글자색여부 As String
        Dim Stg_우선순위 As String
        Dim Stg_상태 As String
        Dim Stg_완료 As String
        Dim rdr As OleDbDataReader
        Dim Stg_카테고리 As String

        Stg_우선순위 = ""
        Stg_상태 = ""
        Stg_완료 = ""

        ' Content that is empty or only spaces is rejected before anything is written.
        If Len(Trim(txt추진내용.Text)) = 0 Then
            MsgBox("추진사항의 내용을 입력하지 않았습니다.",, )
            Exit Sub
        End If

        ' Builds the 14-character stamp that Load parses. Each part is zero-padded, so month 3
        ' becomes "03". An unchecked box stores an empty string.
        If chk시작.Checked = True Then
            Stg_시작일시 = Format(Dtp시작일시.Value.Year, "0000") & Format(Dtp시작일시.Value.Month, "00") & Format(Dtp시작일시.Value.Day, "00") & _
                                  Format(Dtp시작일시.Value.Hour, "00") & Format(Dtp시작일시.Value.Minute, "00") & Format(Dtp시작일시.Value.Second, "00")
        Else
            Stg_시작일시 = ""
        End If

        If chk예정.Checked = True Then
            Stg_예정일시 = Format(Dtp예정일시.Value.Year, "0000") & Format(Dtp예정일시.Value.Month, "00") & Format(Dtp예정일시.Value.Day, "00") & _
                                  Format(Dtp예정일시.Value.Hour, "00") & Format(Dtp예정일시.Value.Minute, "00") & Format(Dtp예정일시.Value.Second, "00")
        Else
            Stg_예정일시 = ""
        End If

        ' A completion time is stored only when the state is "완료됨" (index 2).
        If cmb상태.SelectedIndex = 2 Then
            Stg_완료일시 = Format(Dtp완료일시.Value.Year, "0000") & Format(Dtp완료일시.Value.Month, "00") & Format(Dtp완료일시.Value.Day, "00") & _
                                  Format(Dtp완료일시.Value.Hour, "00") & Format(Dtp완료일시.Value.Minute, "00") & Format(Dtp완료일시.Value.Second, "00")
        Else
            Stg_완료일시 = ""
        End If

        Stg_입력일시 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & Format(Now.TimeOfDay.Hours, "00") &
                            Format(Now.TimeOfDay.Minutes, "00") & Format(Now.TimeOfDay.Seconds, "00")

        ' The link flag is "1" if any of the five labels is non-empty. Load and the link inserts
        ' below both depend on it.
        If lbl링크1.Text = "" And lbl링크2.Text = "" And lbl링크3.Text = "" And lbl링크4.Text = "" And lbl링크5.Text = "" Then
            Stg_링크유무 = "0"
        Else
            Stg_링크유무 = "1"
        End If

        If chk글자굵게.Checked = True Then
            Stg_글자굵게 = "1"
        Else
            Stg_글자굵게 = "0"
        End If

        ' The ARGB integer is stored as text. For example, opaque black becomes "-16777216".
        Stg_글자색 = Lbl글자색.BackColor.ToArgb

        If Chk글자색.Checked = True Then
            Stg_글자색여부 = "1"
        Else
            Stg_글자색여부 = "0"
        End If

        ' Index 0 becomes "9" and any other index becomes two digits, so "9" means "not set" and
        ' "09" means priority 9.
        If cmb우선순위.SelectedIndex = 0 Then
            Stg_우선순위 = "9"
        Else
            Stg_우선순위 = String.Format("{0:D2}", cmb우선순위.SelectedIndex)
        End If

        ' For index 1, Val reads the leading number of txt완료, and Str/Trim turn it back into text.
        ' "45" stays "45", and an empty box becomes "0".
        If cmb상태.SelectedIndex = 0 Then
            Stg_상태 = "999"
            Stg_완료 = "0"
        ElseIf cmb상태.SelectedIndex = 1 Then
            Stg_상태 = Trim(Str(Val(txt완료.Text)))
            Stg_완료 = "0"
        ElseIf cmb상태.SelectedIndex = 2 Then
            Stg_상태 = "100"
            Stg_완료 = "1"
        ElseIf cmb상태.SelectedIndex = 3 Then
            Stg_상태 = "998"
            Stg_완료 = "0"
        End If

        If Db_Open_Plag = False Then DbOpen()

        ' The category is saved by code, looked up from the visible name. "i0" is used when no
        ' name matches, which includes the "없음" entry.
        rdr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '일정'" & " and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")

        If rdr.Read Then
            Stg_카테고리 = rdr("f_코드")
        Else
            Stg_카테고리 = "i0"
        End If
        rdr.Close()

        ' Single quotes in the content and the code are doubled. Every other value here is built
        ' from digits or fixed text. f_삭제여부 always starts as "0".
        InsertQuery="insert into T_TodoTask (" & "f_추진내용," & "f_카테고리," & "f_시작일시," & "f_예정일시," & "f_완료일시," & "f_입력일시," & "f_글자굵게," & "f_글자색,"&"f_글자색여부,"&"f_우선순위," & "f_상태," & "f_완료," & "f_링크유무" & ",f_삭제여부"& ")values" & " ('" & Replace(txt추진내용.Text, "'", "''") & "','" & Replace(Stg_카테고리, "'", "''") & "','" & Stg_시작일시 &
                    "','" & Stg_예정일시 & "','" & Stg_완료일시 & "','" & Stg_입력일시 & "','" & Stg_글자굵게 & "','" & Stg_글자색 & "','" & Stg_글자색여부 & "','" & Stg_우선순위 & "','" & Stg_상태 &
                    "','" & Stg_완료 & "','" & Stg_링크유무 & "','" & "0" & "')"

        db.ExecuteNonQuery(InsertQuery)

        ' The largest f_id is taken as the id of the row just inserted and used as f_코드 for its
        ' links. f_순서 follows the label slot, so an empty slot leaves a gap in the numbering.
        If Stg_링크유무 = "1" Then
            Slink2timedate = "select max(f_id) from T_TodoTask"
            Dim NewID As Integer = db.ExecuteScalar(Slink2timedate)
            If lbl링크1.Text <> "" Then
                InsertQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')",
                    NewID, Replace(lbl링크1.Text, "'", "''"), "1", "추진")
                db.ExecuteNonQuery(InsertQuery)
            End If
            If lbl링크2.Text <> "" Then
                InsertQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')",
                    NewID, Replace(lbl링크2.Text, "'", "''"), "2", "추진")
                db.ExecuteNonQuery(InsertQuery)
            End If
            If lbl링크3.Text <> "" Then
                InsertQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')",
                    NewID, Replace(lbl링크3.Text, "'", "''"), "3", "추진")
                db.ExecuteNonQuery(InsertQuery)
            End If
            If lbl링크4.Text <> "" Then
                InsertQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')",
                    NewID, Replace(lbl링크4.Text, "'", "''"), "4", "추진")
                db.ExecuteNonQuery(InsertQuery)
            End If
            If lbl링크5.Text <> "" Then
                InsertQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')",
                    NewID, Replace(lbl링크5.Text, "'", "''"), "5", "추진")
                db.ExecuteNonQuery(InsertQuery)
            End If
        End If

        Call Save_DateHourUpdate()

        ' Refreshes whichever of the four known MDI children is active. FrmMonthly and FrmWeekly
        ' are refreshed only when their left view is shown.
        Dim act As Form
        act = FrmMain.ActiveMdiChild
        If act.Name = "FrmDaily" Then
            FrmDaily.Grd추진사항조회()
        ElseIf act.Name = "frmFind" Then
            frmFind.Grd통합검색()
        ElseIf act.Name = "FrmMonthly" Then
            If FrmMonthly.blnLeftView = True Then
                FrmMonthly.GrdTodoQuery()
            End If
        ElseIf act.Name = "FrmWeekly" Then
            If FrmWeekly.blnLeftView = True Then
                FrmWeekly.GrdTodoQuery()
            End If
        End If

        ' Close runs FormClosing, which disposes the form. Exit Sub keeps a successful save from
        ' falling into L0.
        Me.Close()
        Exit Sub
L0:
        MsgBox(Err.Description, , Err.Number)
    End Sub

    ''' <summary>
    ''' Updates the record identified by SujungiD using the same encodings as Save한번저장, but without
    ''' an On Error handler, so failures go back to the caller. f_입력일시 is left unchanged.
    ''' </summary>
    Private Sub Save수정저장()
        Dim Slink4수정 As String
        Dim Stg_링크유무 As String
        Dim Stg_시작일시 As String
        Dim Stg_예정일시 As String
        Dim Stg_완료일시 As String
        Dim Stg_글자굵게 As String
        Dim Stg_글자색 As String
        Dim Stg_글자색여부 As String
        Dim Stg_우선순위 As String = ""
        Dim Stg_상태 As String = ""
        Dim Stg_완료 As String = ""
        Dim rdr As OleDbDataReader
        Dim Stg_카테고리 As String

        If Len(Trim(txt추진내용.Text)) = 0 Then
            MsgBox("추진사항의 내용을 입력하지 않았습니다.",, )
            Exit Sub
        End If

        If chk시작.Checked = True Then
            Stg_시작일시 = Format(Dtp시작일시.Value.Year, "0000") & Format(Dtp시작일시.Value.Month, "00") & Format(Dtp시작일시.Value.Day, "00") & _
                                  Format(Dtp시작일시.Value.Hour, "00") & Format(Dtp시작일시.Value.Minute, "00") & Format(Dtp시작일시.Value.Second, "00")
        Else
            Stg_시작일시 = ""
        End If

        If chk예정.Checked = True Then
            Stg_예정일시 = Format(Dtp예정일시.Value.Year, "0000") & Format(Dtp예정일시.Value.Month, "00") & Format(Dtp예정일시.Value.Day, "00") & _
                                  Format(Dtp예정일시.Value.Hour, "00") & Format(Dtp예정일시.Value.Minute, "00") & Format(Dtp예정일시.Value.Second, "00")
        Else
            Stg_예정일시 = ""
        End If

        If cmb상태.SelectedIndex = 2 Then
            Stg_완료일시 = Format(Dtp완료일시.Value.Year, "0000") & Format(Dtp완료일시.Value.Month, "00") & Format(Dtp완료일시.Value.Day, "00") & _
                                  Format(Dtp완료일시.Value.Hour, "00") & Format(Dtp완료일시.Value.Minute, "00") & Format(Dtp완료일시.Value.Second, "00")
        Else
            Stg_완료일시 = ""
        End If

        If lbl링크1.Text = "" And lbl링크2.Text = "" And lbl링크3.Text = "" And lbl링크4.Text = "" And lbl링크5.Text = "" Then
            Stg_링크유무 = "0"
        Else
            Stg_링크유무 = "1"
        End If

        If chk글자굵게.Checked = True Then
            Stg_글자굵게 = "1"
        Else
            Stg_글자굵게 = "0"
        End If

        Stg_글자색 = Lbl글자색.BackColor.ToArgb

        If Chk글자색.Checked = True Then
            Stg_글자색여부 = "1"
        Else
            Stg_글자색여부 = "0"
        End If

        If cmb우선순위.SelectedIndex = 0 Then
            Stg_우선순위 = "9"
        Else
            Stg_우선순위 = String.Format("{0:D2}", cmb우선순위.SelectedIndex)
        End If

        If cmb상태.SelectedIndex = 0 Then
            Stg_상태 = "999"
            Stg_완료 = "0"
        ElseIf cmb상태.SelectedIndex = 1 Then
            Stg_상태 = Trim(Str(Val(txt완료.Text)))
            Stg_완료 = "0"
        ElseIf cmb상태.SelectedIndex = 2 Then
            Stg_상태 = "100"
            Stg_완료 = "1"
        ElseIf cmb상태.SelectedIndex = 3 Then
            Stg_상태 = "998"
            Stg_완료 = "0"
        End If

        If Db_Open_Plag = False Then DbOpen()

        rdr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")

        If rdr.Read Then
            Stg_카테고리 = rdr("f_코드")
        Else
            Stg_카테고리 = "i0"
        End If
        rdr.Close()

        ' Links are replaced rather than merged. All '추진' rows for this id are deleted, then one
        ' row is reinserted for each non-empty label, numbered by its slot.
        Dim LinkdeleteQuery = "delete from T_Link where str(f_코드) = '" & Str(SujungiD) & "' and f_구분 = '추진'"
        Dim Update추진수정 = "Update T_TodoTask set f_추진내용 = '" & Replace(txt추진내용.Text, "'", "''") & "',f_카테고리 = '" & Replace(Stg_카테고리, "'", "''") & "',f_시작일시 = '" & Stg_시작일시 &
                              "',f_예정일시 = '" & Stg_예정일시 & "',f_완료일시 = '" & Stg_완료일시 & "',f_글자굵게 = '" & Stg_글자굵게 & "',f_글자색 = '" & Stg_글자색 &
                              "',f_글자색여부 = '" & Stg_글자색여부 & "',f_우선순위 = '" & Stg_우선순위 & "',f_상태 = '" & Stg_상태 & "',f_완료 = '" & Stg_완료 & "',f_링크유무 = '" & Stg_링크유무 &
                              "'where str(f_id) = '" & Str(SujungiD) & "'"
        db.ExecuteNonQuery(Update추진수정)

        db.ExecuteNonQuery(LinkdeleteQuery)

        If Stg_링크유무 = "1" Then
            If lbl링크1.Text <> "" Then
                Slink4수정 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크1.Text, "'", "''"), "1", "추진")
                db.ExecuteNonQuery(Slink4수정)
            End If
            If lbl링크2.Text <> "" Then
                Slink4수정 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크2.Text, "'", "''"), "2", "추진")
                db.ExecuteNonQuery(Slink4수정)
            End If
            If lbl링크3.Text <> "" Then
                Slink4수정 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크3.Text, "'", "''"), "3", "추진")
                db.ExecuteNonQuery(Slink4수정)
            End If
            If lbl링크4.Text <> "" Then
                Slink4수정 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크4.Text, "'", "''"), "4", "추진")
                db.ExecuteNonQuery(Slink4수정)
            End If
            If lbl링크5.Text <> "" Then
                Slink4수정 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크5.Text, "'", "''"), "5", "추진")
                db.ExecuteNonQuery(Slink4수정)
            End If
        End If

        Me.Cursor = Cursors.Default

        Call Save_DateHourUpdate()

        Dim act As Form
        act = FrmMain.ActiveMdiChild
        If act.Name = "FrmDaily" Then
            FrmDaily.Grd추진사항조회()
        ElseIf act.Name = "frmFind" Then
            frmFind.Grd통합검색()
        ElseIf act.Name = "FrmMonthly" Then
            If FrmMonthly.blnLeftView = True Then
                FrmMonthly.GrdTodoQuery()
            End If
        ElseIf act.Name = "FrmWeekly" Then
            If FrmWeekly.blnLeftView = True Then
                FrmWeekly.GrdTodoQuery()
            End If
        End If
        Me.Close()
    End Sub

    Private Sub btn닫기_Click(sender As Object, e As EventArgs) Handles btn닫기.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the percent between 0 and 100; for example, "150" becomes "100". Assigning the text
    ''' raises this handler again, and that second pass is already in range. Only exactly 100
    ''' enables the completion time picker.
    ''' </summary>
    Private Sub txt완료_TextChanged(sender As Object, e As EventArgs) Handles txt완료.TextChanged
        If Val(txt완료.Text) > 100 Then
            txt완료.Text = 100
        ElseIf Val(txt완료.Text) < 0 Then
            txt완료.Text = 0
        End If

        If Val(txt완료.Text) = 100 Then
            Dtp완료일시.Enabled = True
        Else
            Dtp완료일시.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the colour label lets the user pick a colour again without toggling Chk글자색.
    ''' </summary>
    Private Sub Lbl글자색_Click(sender As Object, e As EventArgs) Handles Lbl글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl글자색.BackColor = colordialog.Color
        End If
    End Sub

    ''' <summary>
    ''' The picker is enabled only while its checkbox is ticked. The saves store an empty string
    ''' when the box is clear, whatever the picker shows.
    ''' </summary>
    Private Sub chk시작_CheckedChanged(sender As Object, e As EventArgs) Handles chk시작.CheckedChanged
        If chk시작.Checked = True Then
            Dtp시작일시.Enabled = True
        Else
            Dtp시작일시.Enabled = False
        End If
    End Sub

    Private Sub chk예정_CheckedChanged(sender As Object, e As EventArgs) Handles chk예정.CheckedChanged
        If chk예정.Checked = True Then
            Dtp예정일시.Enabled = True
        Else
            Dtp예정일시.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Index 2 enables the picker before setting "100", and txt완료_TextChanged then keeps it
    ''' enabled. The other indices clear the percent, and only index 1 lets the user type one.
    ''' </summary>
    Private Sub cmb상태_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb상태.SelectedIndexChanged
        If cmb상태.SelectedIndex = 0 Then
            txt완료.Text = ""
            txt완료.Enabled = False
            Dtp완료일시.Enabled = False
        ElseIf cmb상태.SelectedIndex = 1 Then
            txt완료.Text = ""
            txt완료.Enabled = True
            Dtp완료일시.Enabled = False
        ElseIf cmb상태.SelectedIndex = 2 Then
            Dtp완료일시.Enabled = True
            txt완료.Enabled = True
            txt완료.Text = "100"
        ElseIf cmb상태.SelectedIndex = 3 Then '취소됨
            txt완료.Text = ""
            txt완료.Enabled = False
            Dtp완료일시.Enabled = False
        End If
    End Sub

    Private Sub btn카테고리변경_Click(sender As Object, e As EventArgs) Handles btn카테고리변경.Click
        frmCategori.ShowDialog(Me, "추진추가")
    End Sub

    ''' <summary>
    ''' The code stored in Tag is not read in this form. Both save routines query the code again
    ''' from the combo text.
    ''' </summary>
    Private Sub cmb카테고리_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb카테고리.SelectedIndexChanged
        Dim rdr As OleDbDataReader

        If Db_Open_Plag = False Then DbOpen()
        rdr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '일정'" & " and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "'")

        If rdr.Read Then
            cmb카테고리.Tag = rdr("f_코드")
        Else
            cmb카테고리.Tag = "i0"
        End If
        rdr.Close()
    End Sub

    ''' <summary>
    ''' The dialog starts in the last folder stored in the INI, or in the application folder if none
    ''' is stored. Null characters are stripped from the stored value. If txt링크1 already holds a
    ''' local path, the dialog starts there instead.
    ''' </summary>
    Private Sub btn파일찾기_Click(sender As Object, e As EventArgs) Handles btn파일찾기.Click
        Dim sLinkLastFolder As String = ""


        Try
            sLinkLastFolder = IIf(Trim(ReadIni(IniFileName, "fsched", "LinkLastFolder", "")) = "", My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "LinkLastFolder", "").Replace(vbNullChar, ""))

            With OFDial
                .Reset()
                If (txt링크1.Text = "") Or (UCase(Strings.Left(txt링크1.Text, 4)) = "HTTP") Or (UCase(Strings.Left(txt링크1.Text, 3)) = "WWW") Then
                    .InitialDirectory = sLinkLastFolder
                Else
                    .InitialDirectory = txt링크1.Text
                End If
                .AddExtension = False '확장자를 자동으로 붙임
                .CheckFileExists = True '존재하는 파일만 선택가능함
                .CheckPathExists = True '존재하는 경로만 선택가능함
                .DefaultExt = ""
                .DereferenceLinks = True '링크된 파일을 선택하면 링크된 파일로 찾아감. 젇가면 바로가기로 파일 선택
                .Filter = "All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True '파일 선택후 디렉토리 원상 복귀
                .ShowReadOnly = False
                .Title = "Select a file"
                .ValidateNames = True '유효한 파일명만 받아들임
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txt링크1.Text = .FileName
                Else
                    ' Cancelling leaves both the link and the stored folder unchanged.
                    Return
                End If
            End With


            If txt링크1.Text <> "" Then
                lbl링크1.Text = txt링크1.Text

                Dim sConf() As String
                ' The folder is the path minus its last segment and the separator. For example,
                ' for "C:\a\b.txt" (10 characters), the segment "b.txt" is 5 characters, so Left
                ' takes 10 − 6 = 4, giving "C:\a".
                sConf = Split(Trim(txt링크1.Text), "\")
                sLinkLastFolder = sConf(UBound(sConf))
                sLinkLastFolder = Strings.Left(txt링크1.Text, Len(txt링크1.Text) - (Len(sLinkLastFolder) + 1))
                WriteIni(IniFileName, "fsched", "LinkLastFolder", sLinkLastFolder)
            End If
        Catch exx As Exception
            MsgBox(exx.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Try
        End Try
    End Sub

    Private Sub btn파일링크_Click(sender As Object, e As EventArgs) Handles btn파일링크.Click
        frmLink.ShowDialog(Me, "추진", btn파일링크)
    End Sub

    Private Sub btn메모장_Click(sender As Object, e As EventArgs) Handles btn메모장.Click
        frmTxtmemo.ShowDialog(Me, "추진메인")
    End Sub

    ''' <summary>
    ''' Together with lbl링크1_TextChanged, this keeps the text box and label equal. The saves read
    ''' the label, so typing in the box reaches the database through this mirror.
    ''' </summary>
    Private Sub txt링크1_TextChanged(sender As Object, e As EventArgs) Handles txt링크1.TextChanged
        lbl링크1.Text = txt링크1.Text
    End Sub

    Private Sub lbl링크1_Click(sender As Object, e As EventArgs) Handles lbl링크1.Click

    End Sub

    Private Sub lbl링크1_TextChanged(sender As Object, e As EventArgs) Handles lbl링크1.TextChanged
        txt링크1.Text = lbl링크1.Text
    End Sub

    ''' <summary>
    ''' Keeps the due time from being earlier than the start time. Moving the due time does not move
    ''' the start.
    ''' </summary>
    Private Sub Dtp시작일시_ValueChanged(sender As Object, e As EventArgs) Handles Dtp시작일시.ValueChanged
        If Dtp시작일시.Value > Dtp예정일시.Value Then
            Dtp예정일시.Value = Dtp시작일시.Value
        End If
    End Sub

    Private Sub btn기호_Click(sender As Object, e As EventArgs) Handles btn기호.Click
        Try
            frmGiho.ShowDialog(Me, "추진추가")
        Catch exx As Exception
            MsgBox(exx.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Try
        End Try

    End Sub

    ''' <summary>
    ''' While the multi-line content box has focus, Enter must not press btn저장. LostFocus restores
    ''' btn저장 as the accept button.
    ''' </summary>
    Private Sub txt추진내용_GotFocus(sender As Object, e As EventArgs) Handles txt추진내용.GotFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txt추진내용_LostFocus(sender As Object, e As EventArgs) Handles txt추진내용.LostFocus
        Me.AcceptButton = btn저장
    End Sub

    Private Sub txt추진내용_TextChanged(sender As Object, e As EventArgs) Handles txt추진내용.TextChanged

    End Sub

    ''' <summary>
    ''' Lays out the rows from the bottom up. The buttons sit 70 px above the form's bottom edge,
    ''' and each row label is placed 15 px above the row below it. The content panel takes whatever
    ''' height is left above Label1.
    ''' </summary>
    Private Sub frmTodoadd_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        btn저장.Top = Me.Height - 70
        btn닫기.Top = Me.Height - 70
        lbl입력일시.Top = Me.Height - 70

        ChkMainOp.Top = lbl입력일시.Top + lbl입력일시.Height + 3

        Label5.Top = lbl입력일시.Top - Label5.Height - 15
        txt링크1.Top = Label5.Top - 4
        btn파일찾기.Top = Label5.Top - 4
        btn파일링크.Top = Label5.Top - 4
        btn메모장.Top = Label5.Top - 4
        btnLinkOpen.Top = Label5.Top - 4


        Label4.Top = Label5.Top - Label4.Height - 15
        cmb상태.Top = Label4.Top - 4
        txt완료.Top = Label4.Top - 4
        lbl완료.Top = Label4.Top - 0
        Dtp완료일시.Top = Label4.Top - 4

        Label3.Top = Label4.Top - Label3.Height - 15
        cmb우선순위.Top = Label3.Top - 4

        Label1.Top = Label3.Top - Label1.Height - 15
        chk시작.Top = Label1.Top - 0
        Dtp시작일시.Top = Label1.Top - 4
        Label2.Top = Label1.Top
        chk예정.Top = chk시작.Top
        Dtp예정일시.Top = Dtp시작일시.Top

        Pnl추진내용.Width = Me.Width - Pnl추진내용.Left - 40
        Pnl추진내용.Height = Label1.Top - Pnl추진내용.Top - 20
    End Sub

    ''' <summary>
    ''' Writes the size only after Load has finished and only in the normal window state, so the
    ''' stored width and height are the restored size, not the maximized or minimized size.
    ''' </summary>
    Private Sub frmTodoadd_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        If Todoadd_FormLoad = False Then Exit Sub

        If Me.WindowState <> FormWindowState.Minimized Then
            If Me.WindowState <> FormWindowState.Maximized Then
                WriteIni(IniFileName, "fsched", "intTodoaddWidth", Me.Width)
                WriteIni(IniFileName, "fsched", "intTodoaddHeight", Me.Height)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The label's visibility always follows the checkbox. The colour dialog opens only when the
    ''' user ticks the box after Load has finished.
    ''' </summary>
    Private Sub Chk글자색_CheckedChanged(sender As Object, e As EventArgs) Handles Chk글자색.CheckedChanged
        If Chk글자색.Checked = True Then
            Lbl글자색.Visible = True

            If Todoadd_FormLoad = False Then Exit Sub
            If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Lbl글자색.BackColor = colordialog.Color
            End If
        Else
            Lbl글자색.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hides the main window while this form is open. FormClosing sets it back to 1.0.
    ''' </summary>
    Private Sub ChkMainOp_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMainOp.CheckedChanged
        If ChkMainOp.Checked = True Then
            FrmMain.Opacity = 0.0
        Else
            FrmMain.Opacity = 1.0
        End If
    End Sub

    Private Sub btnLinkOpen_Click(sender As Object, e As EventArgs) Handles btnLinkOpen.Click
        If Trim(txt링크1.Text) <> "" Then
            Process_Start_Link(Trim(txt링크1.Text))
        End If
    End Sub

    Private Sub 잘라내기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 잘라내기ToolStripMenuItem.Click
        Try
            txt추진내용.Cut()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 복사ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 복사ToolStripMenuItem.Click
        Try
            My.Computer.Clipboard.SetText(txt추진내용.SelectedText, TextDataFormat.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The round trip through GetText replaces the clipboard with its plain text, and the
    ''' replacement stays on the clipboard after the paste.
    ''' </summary>
    Private Sub 붙여넣기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        Try
            Clipboard.SetText(My.Computer.Clipboard.GetText) '그림은 붙여넣기 안됨. 그래서 말짱 문자로 한번 변환하면 붙는 다는... 즉 그림제외 전 영역 붙여넣기됨
            txt추진내용.Paste()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the current date and time at the caret, converted to text by the default
    ''' Date-to-string conversion.
    ''' </summary>
    Private Sub btn시간_Click(sender As Object, e As EventArgs) Handles btn시간.Click
        txt추진내용.SelectedText = Date.Now
    End Sub
End Class
