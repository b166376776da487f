Imports System.Data.OleDb

''' <summary>
''' Dialog for adding or editing one task (일정) in T_Task, with advance and overdue notice, repeat,
''' an alarm kept in T_Halalarm and up to five links kept in T_Link under f_구분 '일정'.
''' </summary>
Public Class frmTaskadd
    Dim Task연결문자 As String      ' f_연결문자 of the task being edited; "0" or "" for a single task
    Dim Task수정구분 As String      ' "" new, "0" single task, "1" this repeat only, "2" this and later repeats
    Dim SujungiD As String
    Dim Task날짜 As Date
    Dim Str원래년월일 As String = ""
    Dim acmb As clsColorCombo 'colour combo of the categories
    Dim Taskadd_FormLoad As Boolean = False

    ' Values shared by every row one save writes.
    Dim Stg_시분초, Stg_종료시간, Stg_하루종일, Stg_카테고리, Stg_완료, Stg_글자굵게, Stg_글자색, Stg_글자색여부 As String
    Dim Stg_우선순위, Stg_링크유무, Stg_알람유무, Stg_알람몇분전, Stg_알람소리 As String

    ''' <summary>
    ''' All fields must be set before MyBase.ShowDialog, because the Load handler reads them. An
    ''' empty iMid opens a new task on imDate; otherwise task iMid is edited, and imGubun says how a
    ''' repeated task is edited: "1" this one only, "2" this one and the later repeats.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal im연결문자 As String,
                                   ByVal imGubun As String, ByVal iMid As String, ByVal imDate As Date)
        Task연결문자 = Trim(im연결문자)
        Task수정구분 = Trim(imGubun)
        SujungiD = Trim(iMid)
        Task날짜 = imDate
        MyBase.ShowDialog(parent)
    End Sub

    ''' <summary>
    ''' The dates a task is written on. int반복 is 0 none, 1 daily, 2 weekly, 3 monthly, 4 yearly;
    ''' every int간격 units from dtStart up to dtEnd. Each date is counted from dtStart, so a task on
    ''' the 31st falls on the last day of a shorter month and is back on the 31st after it. With no
    ''' repeat only dtStart is returned; a repeat ending before dtStart gives no date.
    ''' </summary>
    Public Shared Function fun반복일자(ByVal dtStart As Date, ByVal int반복 As Integer, ByVal int간격 As Integer, ByVal dtEnd As Date) As List(Of Date)
        Dim lst As New List(Of Date)
        Dim dt As Date = dtStart.Date
        Dim k As Integer = 0

        If int반복 = 0 Then
            lst.Add(dt)
            Return lst
        End If
        If int간격 < 1 Then int간격 = 1

        Do While dt <= dtEnd.Date
            lst.Add(dt)
            k = k + 1
            Select Case int반복
                Case 1
                    dt = DateAdd(DateInterval.Day, k * int간격, dtStart.Date)
                Case 2
                    dt = DateAdd(DateInterval.Day, k * int간격 * 7, dtStart.Date)
                Case 3
                    dt = DateAdd(DateInterval.Month, k * int간격, dtStart.Date)
                Case Else
                    dt = DateAdd(DateInterval.Year, k * int간격, dtStart.Date)
            End Select
        Loop
        Return lst
    End Function

    ''' <summary>
    ''' The key shared by the rows of one repeat: 20 characters of its own and the yyyyMMdd of the
    ''' last row, which the views show as the end of the repeat.
    ''' </summary>
    Private Function fun연결문자(ByVal dt마지막 As Date) As String
        Return Format(Now, "yyyyMMddHHmmss") & Format(Now.Millisecond, "000") & Format(Environment.TickCount And 511, "000") & Format(dt마지막, "yyyyMMdd")
    End Function

    ' Selects the name of a task category code in cmb카테고리; index 0 ("없음") when there is none.
    Private Sub 카테고리선택(ByVal strCategori As String)
        Dim rdr As OleDbDataReader
        Dim i, iCategoriCount As Short
        rdr = SqlCommand("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = ?", strCategori).ExecuteReader()
        If rdr.Read Then
            For iCategoriCount = 1 To cmb카테고리.Items.Count - 1
                If Trim(cmb카테고리.Items(iCategoriCount)) = rdr("f_이름") Then
                    i = iCategoriCount
                    Exit For
                End If
            Next
        End If
        rdr.Close()
        If cmb카테고리.Items.Count > 0 Then cmb카테고리.SelectedIndex = i
    End Sub

    Private Function SqlCommand(ByVal strSql As String, ByVal ParamArray values() As Object) As OleDbCommand
        Dim cmd As New OleDbCommand(strSql, db.Conn)
        Dim i As Integer
        For i = 0 To UBound(values)
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return cmd
    End Function

    Private Sub frmTaskadd_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        txt일정내용.Focus()
    End Sub

    Private Sub frmTaskadd_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Taskadd_FormLoad = False
        ' Disposes on every close, so the next call gets a fresh form.
        Me.Dispose()
    End Sub

    Private Sub frmTaskadd_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.Control = True And e.KeyCode = Keys.S Then
            btn저장.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Resets the controls to add-mode defaults, then fills them from the stored row (edit) or from
    ''' T_Option (add).
    ''' </summary>
    Private Sub frmTaskadd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Short = 0
        Dim rdr As OleDbDataReader
        Dim strCategori As String = ""
        Dim strValue As String = ""
        Dim Str링크명 As String = ""
        Dim sConf() As String
        Dim dt시작 As Date

        Try
            acmb = New clsColorCombo(cmb카테고리)
            Cmb카테고리조회()

            cmb우선순위.Items.Add("지정안함")
            For i = 1 To 10
                cmb우선순위.Items.Add(CStr(i))
            Next
            cmb우선순위.SelectedIndex = 0

            cmb반복.Items.Add("없음")
            cmb반복.Items.Add("매일")
            cmb반복.Items.Add("매주")
            cmb반복.Items.Add("매월")
            cmb반복.Items.Add("매년")
            cmb반복.SelectedIndex = 0

            Me.Text = "일정 추가"
            btn저장.Tag = "추가"

            lbl링크1.Text = ""
            lbl링크2.Text = ""
            lbl링크3.Text = ""
            lbl링크4.Text = ""
            lbl링크5.Text = ""

            ' The start time is now, on the minute, on the date asked for; the end an hour later.
            dt시작 = Task날짜.Date.AddHours(Now.Hour).AddMinutes(Now.Minute)
            Dtp일자.Value = Task날짜.Date
            Dtp시작시간.Value = dt시작
            Dtp종료시간.Value = dt시작.AddHours(1)
            Dtp완료일.Value = Now.Date
            Dtp반복종료.Value = Task날짜.Date.AddMonths(1)
            Lbl글자색.Visible = False
            tt1.SetToolTip(btn알람소리, "기본소리")

            If Db_Open_Plag = False Then DbOpen()

            If SujungiD <> "" Then
                Me.Text = "일정 수정"
                btn저장.Text = "수정(&O)"
                btn저장.Tag = "수정"
                btn삭제.Visible = True
                ' A repeat is made when a task is added; an edit changes the rows as they stand.
                cmb반복.Enabled = False

                rdr = SqlCommand("Select * from T_Task where f_id = ?", CInt(Val(SujungiD))).ExecuteReader()
                If rdr.Read Then
                    ' f_년월일 is yyyyMMdd, f_시분초 and f_종료시간 HHmmss.
                    Str원래년월일 = Trim(rdr("f_년월일"))
                    Dtp일자.Value = New DateTime(Val(Mid(Str원래년월일, 1, 4)), Val(Mid(Str원래년월일, 5, 2)), Val(Mid(Str원래년월일, 7, 2)))
                    Dtp시작시간.Value = Dtp일자.Value.Date.AddHours(Val(Mid(rdr("f_시분초"), 1, 2))).AddMinutes(Val(Mid(rdr("f_시분초"), 3, 2)))
                    Dtp종료시간.Value = Dtp일자.Value.Date.AddHours(Val(Mid(rdr("f_종료시간"), 1, 2))).AddMinutes(Val(Mid(rdr("f_종료시간"), 3, 2)))
                    chk하루종일.Checked = (Trim(rdr("f_하루종일")) = "1")

                    txt일정내용.Text = rdr("f_일정내용")
                    strCategori = rdr("f_카테고리")
                    chk글자굵게.Checked = (Trim(rdr("f_글자굵게")) = "1")
                    Try
                        Lbl글자색.BackColor = Color.FromArgb(rdr("f_글자색"))
                    Catch ex As Exception
                        Exit Try
                    End Try
                    If IsDBNull(rdr("f_글자색여부")) Then
                        strValue = "0"
                    Else
                        strValue = Trim(rdr("f_글자색여부"))
                    End If
                    Chk글자색.Checked = (strValue = "1")
                    Lbl글자색.Visible = Chk글자색.Checked

                    ' "9" means no priority; set priorities are "01" to "10".
                    If Trim(rdr("f_우선순위")) = "9" Then
                        cmb우선순위.SelectedIndex = 0
                    ElseIf Val(rdr("f_우선순위")) >= 1 And Val(rdr("f_우선순위")) <= 10 Then
                        cmb우선순위.SelectedIndex = Val(rdr("f_우선순위"))
                    End If

                    ' f_완료 is "0" while open, else the yyyyMMdd it was done.
                    strValue = Trim(rdr("f_완료"))
                    If strValue <> "0" And strValue <> "" Then
                        chk완료.Checked = True
                        If Len(strValue) >= 8 Then Dtp완료일.Value = New DateTime(Val(Mid(strValue, 1, 4)), Val(Mid(strValue, 5, 2)), Val(Mid(strValue, 7, 2)))
                    End If

                    ' The notice fields hold the yyyyMMdd the notice starts (before) or ends (after),
                    ' or "0"; the dialog shows them as days from the task.
                    strValue = Trim(rdr("f_이전예고일"))
                    If strValue <> "0" And Len(strValue) >= 8 Then
                        chk이전예고.Checked = True
                        num이전예고.Value = Math.Min(num이전예고.Maximum, Math.Max(num이전예고.Minimum, DateDiff(DateInterval.Day, New DateTime(Val(Mid(strValue, 1, 4)), Val(Mid(strValue, 5, 2)), Val(Mid(strValue, 7, 2))), Dtp일자.Value.Date)))
                    End If
                    strValue = Trim(rdr("f_이후예고일"))
                    If strValue <> "0" And Len(strValue) >= 8 Then
                        chk이후예고.Checked = True
                        num이후예고.Value = Math.Min(num이후예고.Maximum, Math.Max(num이후예고.Minimum, DateDiff(DateInterval.Day, Dtp일자.Value.Date, New DateTime(Val(Mid(strValue, 1, 4)), Val(Mid(strValue, 5, 2)), Val(Mid(strValue, 7, 2))))))
                    End If

                    lbl입력일시.Text = "입력 일시 : " & Mid(rdr("f_입력일시"), 1, 4) & "년 " & Mid(rdr("f_입력일시"), 5, 2) & "월 " & Mid(rdr("f_입력일시"), 7, 2) & "일 " &
                                        Mid(rdr("f_입력일시"), 9, 2) & "시 " & Mid(rdr("f_입력일시"), 11, 2) & "분 " & Mid(rdr("f_입력일시"), 13, 2) & "초"
                    lbl입력일시.Visible = True
                End If
                rdr.Close()

                ' The category code is turned into its name; index 0 is "없음".
                Call 카테고리선택(strCategori)

                ' The alarm row of the task; "000n" rows are not alarms.
                rdr = SqlCommand("Select f_알람몇분전, f_알람소리 from T_Halalarm where f_일정코드 = ? and f_알람몇분전 <> '000n'", CInt(Val(SujungiD))).ExecuteReader()
                If rdr.Read Then
                    chk알람.Checked = True
                    num알람분.Value = Math.Min(num알람분.Maximum, Math.Max(num알람분.Minimum, Val(Mid(rdr("f_알람몇분전"), 1, 2)) * 60 + Val(Mid(rdr("f_알람몇분전"), 3, 2))))
                    tt1.SetToolTip(btn알람소리, IIf(Trim(rdr("f_알람소리") & "") = "", "기본소리", Trim(rdr("f_알람소리") & "")))
                End If
                rdr.Close()

                ' Links in f_순서 order fill slots 1 to 5; the tooltip shows the file names.
                i = 0
                rdr = SqlCommand("Select f_링크 from T_Link where f_코드 = ? and f_구분 = '일정' order by f_순서", CInt(Val(SujungiD))).ExecuteReader()
                Do While (rdr.Read)
                    i += 1
                    If i > 5 Then Exit Do
                    strValue = IIf(IsDBNull(rdr("f_링크")), "", Trim(rdr("f_링크") & ""))
                    Select Case i
                        Case 1
                            lbl링크1.Text = strValue
                            txt링크1.Text = strValue
                        Case 2
                            lbl링크2.Text = strValue
                        Case 3
                            lbl링크3.Text = strValue
                        Case 4
                            lbl링크4.Text = strValue
                        Case 5
                            lbl링크5.Text = strValue
                    End Select
                    If strValue <> "" Then
                        If UCase(Strings.Left(strValue, 4)) <> "HTTP" Then
                            sConf = Split(strValue, "\")
                            strValue = sConf(UBound(sConf))
                        End If
                        Str링크명 = IIf(Str링크명 = "", strValue, Str링크명 & vbNewLine & strValue)
                    End If
                Loop
                rdr.Close()
                If Str링크명 <> "" Then tt1.SetToolTip(btn파일링크, Str링크명)

                If Task수정구분 = "1" Then
                    Me.Text = "반복일정 수정 (선택한 일정 한건)"
                ElseIf Task수정구분 = "2" Then
                    ' Every later repeat keeps its own date.
                    Me.Text = "반복일정 수정 (선택한 일정과 이후 반복일정)"
                    Dtp일자.Enabled = False
                End If
            Else
                ' A new task starts from the task defaults of the options (f_일추…): all day, bold,
                ' colour, notice days (0 for none), alarm lead time (HHmm, "000n" for none),
                ' category code, and the default text.
                rdr = db.ExecuteReader("Select f_일정기본내용, f_일추하루종일, f_일추글자굵게, f_일추글자색, f_일추이전예고일, f_일추이후예고일, f_일추알람, f_일추카테고리 from T_Option")
                If rdr.Read Then
                    If Not IsDBNull(rdr("f_일정기본내용")) Then txt일정내용.Text = rdr("f_일정기본내용")
                    chk하루종일.Checked = (Trim(rdr("f_일추하루종일") & "") = "1")
                    chk글자굵게.Checked = (Trim(rdr("f_일추글자굵게") & "") = "1")
                    Try
                        Lbl글자색.BackColor = Color.FromArgb(CInt(rdr("f_일추글자색")))
                    Catch ex As Exception
                        Exit Try
                    End Try
                    If Val(rdr("f_일추이전예고일") & "") > 0 Then
                        chk이전예고.Checked = True
                        num이전예고.Value = Math.Min(num이전예고.Maximum, Val(rdr("f_일추이전예고일") & ""))
                    End If
                    If Val(rdr("f_일추이후예고일") & "") > 0 Then
                        chk이후예고.Checked = True
                        num이후예고.Value = Math.Min(num이후예고.Maximum, Val(rdr("f_일추이후예고일") & ""))
                    End If
                    strValue = Trim(rdr("f_일추알람") & "")
                    If strValue <> "000n" And strValue <> "" Then
                        chk알람.Checked = True
                        num알람분.Value = Math.Min(num알람분.Maximum, Val(Mid(strValue, 1, 2)) * 60 + Val(Mid(strValue, 3, 2)))
                    End If
                    strCategori = Trim(rdr("f_일추카테고리") & "")
                End If
                rdr.Close()

                Call 카테고리선택(strCategori)
            End If

            txt일정내용.SelectionStart = 0
            txt일정내용.SelectionLength = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

        Taskadd_FormLoad = True
    End Sub

    ''' <summary>
    ''' Fills the colour combo with the task categories. Index 0 is "없음" with colour -1; code "i0"
    ''' is left out because it is the code saved when no category matches.
    ''' </summary>
    Public Sub Cmb카테고리조회()
        Dim rdr As OleDbDataReader

        If Db_Open_Plag = False Then DbOpen()
        rdr = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")

        cmb카테고리.Items.Clear()
        Dim i As Short = 0

        Dim ColorBar(0) As String
        Dim ColorName(0) As String
        ColorBar(0) = -1
        ColorName(0) = "없음"
        i = 1
        Do While (rdr.Read)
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
    ''' Tag keeps the selected category's code, or "i0" when the name is not found.
    ''' </summary>
    Private Sub cmb카테고리_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb카테고리.SelectedIndexChanged
        Dim rdr As OleDbDataReader

        If Db_Open_Plag = False Then DbOpen()
        rdr = SqlCommand("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = ?", Trim(cmb카테고리.Text)).ExecuteReader()
        If rdr.Read Then
            cmb카테고리.Tag = rdr("f_코드")
        Else
            cmb카테고리.Tag = "i0"
        End If
        rdr.Close()
    End Sub

    ''' <summary>
    ''' Checks the typed link first, then chooses insert or update from the Tag set in Load.
    ''' </summary>
    Private Sub btn저장_Click(sender As Object, e As EventArgs) Handles btn저장.Click
        Dim sRet As Integer
        Dim strpath As String = ""

        SpaceDel(txt일정내용)

        If Trim(txt링크1.Text) <> "" Then
            If (Strings.Left(UCase(txt링크1.Text), 4) = "HTTP") Or (Strings.Left(UCase(txt링크1.Text), 3) = "WWW") Then
                'hyperlinks are not checked
            Else
                txt링크1.Text = Trim(txt링크1.Text)
                If Strings.Right(txt링크1.Text, 1) = "\" Then txt링크1.Text = Mid(txt링크1.Text, 1, Len(txt링크1.Text) - 1) 'drops a trailing \
                strpath = Dir(txt링크1.Text, vbNormal)
                If strpath = "" Then strpath = Dir(txt링크1.Text, vbDirectory)
                If txt링크1.Text = "" Then strpath = ""

                If (txt링크1.Text <> "") And (strpath = "") Then
                    sRet = MsgBox("입력된 파일링크의 주소가 현재 컴퓨터에서 정확하지 않습니다." & vbNewLine & vbNewLine & "그래도 저장을 진행하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "저장")
                    If sRet = vbNo Then Exit Sub
                End If
            End If
        End If

        If btn저장.Tag = "추가" Then
            Save한번저장()
        ElseIf btn저장.Tag = "수정" Then
            Save수정저장()
        End If
    End Sub

    ''' <summary>
    ''' Turns the controls into the stored text of the fields every row of one save shares.
    ''' </summary>
    Private Sub Stg값설정()
        Dim rdr As OleDbDataReader

        Stg_시분초 = Format(Dtp시작시간.Value.Hour, "00") & Format(Dtp시작시간.Value.Minute, "00") & "00"
        Stg_종료시간 = Format(Dtp종료시간.Value.Hour, "00") & Format(Dtp종료시간.Value.Minute, "00") & "00"
        Stg_하루종일 = IIf(chk하루종일.Checked, "1", "0")
        Stg_완료 = IIf(chk완료.Checked, Format(Dtp완료일.Value, "yyyyMMdd"), "0")
        Stg_글자굵게 = IIf(chk글자굵게.Checked, "1", "0")
        ' Stored as a signed ARGB integer string, e.g. opaque black is -16777216.
        Stg_글자색 = Lbl글자색.BackColor.ToArgb
        Stg_글자색여부 = IIf(Chk글자색.Checked, "1", "0")
        If cmb우선순위.SelectedIndex <= 0 Then
            Stg_우선순위 = "9"
        Else
            Stg_우선순위 = String.Format("{0:D2}", cmb우선순위.SelectedIndex)
        End If
        If lbl링크1.Text = "" And lbl링크2.Text = "" And lbl링크3.Text = "" And lbl링크4.Text = "" And lbl링크5.Text = "" Then
            Stg_링크유무 = "0"
        Else
            Stg_링크유무 = "1"
        End If
        Stg_알람유무 = IIf(chk알람.Checked, "1", "0")
        ' The lead time is kept as hours and minutes, HHmm: 90 minutes is "0130", a day "2400".
        Stg_알람몇분전 = Format(num알람분.Value \ 60, "00") & Format(num알람분.Value Mod 60, "00")
        Stg_알람소리 = Trim(tt1.GetToolTip(btn알람소리))
        If Stg_알람소리 = "" Then Stg_알람소리 = "기본소리"

        ' The category code is looked up by its display name; with no match "i0" is used.
        rdr = SqlCommand("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = ?", Trim(cmb카테고리.Text)).ExecuteReader()
        If rdr.Read Then
            Stg_카테고리 = rdr("f_코드")
        Else
            Stg_카테고리 = "i0"
        End If
        rdr.Close()
    End Sub

    ''' <summary>
    ''' Writes the links and the alarm of task lngId on date dt, after removing the old ones.
    ''' </summary>
    Private Sub Save링크와알람(ByVal lngId As Integer, ByVal dt As Date)
        Dim strLinks() As String = {lbl링크1.Text, lbl링크2.Text, lbl링크3.Text, lbl링크4.Text, lbl링크5.Text}
        Dim i As Integer
        Dim dt알람 As Date

        SqlCommand("delete from T_Link where f_코드 = ? and f_구분 = '일정'", lngId).ExecuteNonQuery()
        If Stg_링크유무 = "1" Then
            ' Each link keeps its slot number as f_순서, as the views read them.
            For i = 0 To 4
                If strLinks(i) <> "" Then
                    SqlCommand("insert into T_Link (f_코드,f_링크,f_순서,f_구분) values (?,?,?,?)", CStr(lngId), strLinks(i), CStr(i + 1), "일정").ExecuteNonQuery()
                End If
            Next
        End If

        SqlCommand("delete from T_Halalarm where f_일정코드 = ?", lngId).ExecuteNonQuery()
        If Stg_알람유무 = "1" Then
            ' The alarm rings num알람분 minutes before the start time, kept as yyyyMMddHHmmss.
            dt알람 = dt.Date.AddHours(Dtp시작시간.Value.Hour).AddMinutes(Dtp시작시간.Value.Minute - num알람분.Value)
            SqlCommand("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리) values (?,?,?,?)", CStr(lngId), Format(dt알람, "yyyyMMddHHmmss"), Stg_알람몇분전, Stg_알람소리).ExecuteNonQuery()
        End If
    End Sub

    Private Function Stg이전예고일(ByVal dt As Date) As String
        If chk이전예고.Checked Then Return Format(dt.AddDays(-num이전예고.Value), "yyyyMMdd")
        Return "0"
    End Function

    Private Function Stg이후예고일(ByVal dt As Date) As String
        If chk이후예고.Checked Then Return Format(dt.AddDays(num이후예고.Value), "yyyyMMdd")
        Return "0"
    End Function

    ''' <summary>
    ''' Inserts the new task, one row per date of its repeat. The rows of a repeat share one
    ''' f_연결문자; a single task has " ".
    ''' </summary>
    Private Sub Save한번저장()
        Dim lstDate As List(Of Date)
        Dim Str연결 As String = " "
        Dim Stg_입력일시 As String
        Dim NewID As Integer

        Try
            If Len(Trim(txt일정내용.Text)) = 0 Then
                MsgBox("일정의 내용을 입력하지 않았습니다.",, )
                Exit Sub
            End If

            lstDate = fun반복일자(Dtp일자.Value.Date, cmb반복.SelectedIndex, num반복간격.Value, Dtp반복종료.Value.Date)
            If lstDate.Count = 0 Then
                MsgBox("반복 종료일자가 일정 일자보다 앞에 있습니다.",, )
                Exit Sub
            End If
            If lstDate.Count > 1 Then Str연결 = fun연결문자(lstDate(lstDate.Count - 1))

            If Db_Open_Plag = False Then DbOpen()
            Me.Cursor = Cursors.WaitCursor
            Stg값설정()
            Stg_입력일시 = Format(Now, "yyyyMMddHHmmss")

            For Each dt As Date In lstDate
                SqlCommand("insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)",
                           Format(dt, "yyyyMMdd"), Stg_시분초, txt일정내용.Text, Stg_카테고리, Str연결, Stg_완료, Stg이전예고일(dt), Stg이후예고일(dt), Stg_글자굵게, Stg_글자색, Stg_글자색여부,
                           Stg_알람유무, Stg_링크유무, Stg_종료시간, Stg_하루종일, Stg_우선순위, Stg_입력일시, "0", "0").ExecuteNonQuery()
                ' The new row's id is the highest f_id, read straight after its insert.
                NewID = db.ExecuteScalar("select max(f_id) from T_Task")
                Save링크와알람(NewID, dt)
            Next

            Call Save_DateHourUpdate()
            Me.Cursor = Cursors.Default
            화면갱신()
            Me.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the task; in mode "2" also the later live rows of its repeat, each on its own date.
    ''' The completion mark is written to the chosen row only.
    ''' </summary>
    Private Sub Save수정저장()
        Dim rdr As OleDbDataReader
        Dim lstId As New List(Of Integer)
        Dim lstDate As New List(Of Date)
        Dim i As Integer
        Dim str마지막 As String

        Try
            If Len(Trim(txt일정내용.Text)) = 0 Then
                MsgBox("일정의 내용을 입력하지 않았습니다.",, )
                Exit Sub
            End If

            If Db_Open_Plag = False Then DbOpen()
            Me.Cursor = Cursors.WaitCursor
            Stg값설정()

            If Task수정구분 = "2" And Task연결문자 <> "" And Task연결문자 <> "0" Then
                rdr = SqlCommand("Select f_id, f_년월일 from T_Task where f_연결문자 = ? and f_년월일 >= ? and f_삭제여부 = '0' order by f_년월일", Task연결문자, Str원래년월일).ExecuteReader()
                Do While rdr.Read
                    lstId.Add(CInt(rdr("f_id")))
                    lstDate.Add(New DateTime(Val(Mid(rdr("f_년월일"), 1, 4)), Val(Mid(rdr("f_년월일"), 5, 2)), Val(Mid(rdr("f_년월일"), 7, 2))))
                Loop
                rdr.Close()
            Else
                lstId.Add(CInt(Val(SujungiD)))
                lstDate.Add(Dtp일자.Value.Date)
            End If

            For i = 0 To lstId.Count - 1
                SqlCommand("Update T_Task set f_년월일 = ?,f_시분초 = ?,f_일정내용 = ?,f_카테고리 = ?,f_이전예고일 = ?,f_이후예고일 = ?,f_글자굵게 = ?,f_글자색 = ?,f_글자색여부 = ?,f_알람유무 = ?,f_링크유무 = ?,f_종료시간 = ?,f_하루종일 = ?,f_우선순위 = ? where f_id = ?",
                           Format(lstDate(i), "yyyyMMdd"), Stg_시분초, txt일정내용.Text, Stg_카테고리, Stg이전예고일(lstDate(i)), Stg이후예고일(lstDate(i)), Stg_글자굵게, Stg_글자색, Stg_글자색여부,
                           Stg_알람유무, Stg_링크유무, Stg_종료시간, Stg_하루종일, Stg_우선순위, lstId(i)).ExecuteNonQuery()
                Save링크와알람(lstId(i), lstDate(i))
            Next
            SqlCommand("Update T_Task set f_완료 = ? where f_id = ?", Stg_완료, CInt(Val(SujungiD))).ExecuteNonQuery()

            ' A repeated row moved to another date may change the last date of its repeat, which
            ' the key carries after its first 20 characters.
            If Task연결문자 <> "" And Task연결문자 <> "0" And Format(Dtp일자.Value, "yyyyMMdd") <> Str원래년월일 Then
                str마지막 = SqlCommand("select max(f_년월일) from T_Task where f_연결문자 = ? and f_삭제여부 = '0'", Task연결문자).ExecuteScalar() & ""
                If str마지막 <> "" Then
                    SqlCommand("Update T_Task set f_연결문자 = ? where f_연결문자 = ?", Mid(Task연결문자, 1, 20) & Mid(str마지막, 1, 8), Task연결문자).ExecuteNonQuery()
                End If
            End If

            Call Save_DateHourUpdate()
            Me.Cursor = Cursors.Default
            화면갱신()
            Me.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the task in the recycle bin. A repeated task goes through frmdeletemove, which asks
    ''' which rows of the repeat go with it.
    ''' </summary>
    Private Sub btn삭제_Click(sender As Object, e As EventArgs) Handles btn삭제.Click
        Dim strnow As String

        Try
            If SujungiD = "" Then Exit Sub
            If Db_Open_Plag = False Then DbOpen()

            If Task연결문자 <> "" And Task연결문자 <> "0" Then
                frmdeletemove.ShowDialog(Me, Task연결문자, "일정삭제", Strings.Left(txt일정내용.Text, 20), SujungiD, Dtp일자.Value.Date)
                Me.Close()
            Else
                If MsgBox("선택한 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "삭제") = vbYes Then
                    ' The trash keeps the yyyyMMddHHmmss it was thrown away in f_삭제여부.
                    strnow = Format(Now, "yyyyMMddHHmmss")
                    SqlCommand("Update T_Task set f_삭제여부 = ? where f_id = ?", strnow, CInt(Val(SujungiD))).ExecuteNonQuery()
                    Call Save_DateHourUpdate()
                    화면갱신()
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes today's alarms and the active view after a save or delete.
    ''' </summary>
    Private Sub 화면갱신()
        Dim act As Form

        FrmMain.Grd오늘알람조회()
        act = FrmMain.ActiveMdiChild
        If act Is Nothing Then Exit Sub
        If act.Name = "FrmDaily" Then
            FrmDaily.Grd할일조회()
            FrmDaily.Grd특기사항조회()
            Try
                FrmDaily.BackgroundWorker2.RunWorkerAsync()
            Catch ex As Exception
            End Try
        ElseIf act.Name = "FrmMonthly" Then
            FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
        ElseIf act.Name = "FrmWeekly" Then
            FrmWeekly.Calender_build()
        ElseIf act.Name = "frmFind" Then
            frmFind.Grd통합검색()
        End If
    End Sub

    Private Sub btn닫기_Click(sender As Object, e As EventArgs) Handles btn닫기.Click
        Me.Close()
    End Sub

    Private Sub Lbl글자색_Click(sender As Object, e As EventArgs) Handles Lbl글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl글자색.BackColor = colordialog.Color
        End If
    End Sub

    ''' <summary>
    ''' The colour picker opens only for a user click. A check set during loading just shows the
    ''' swatch.
    ''' </summary>
    Private Sub Chk글자색_CheckedChanged(sender As Object, e As EventArgs) Handles Chk글자색.CheckedChanged
        If Chk글자색.Checked = True Then
            Lbl글자색.Visible = True
            If Taskadd_FormLoad = False Then Exit Sub
            If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Lbl글자색.BackColor = colordialog.Color
            End If
        Else
            Lbl글자색.Visible = False
        End If
    End Sub

    Private Sub chk하루종일_CheckedChanged(sender As Object, e As EventArgs) Handles chk하루종일.CheckedChanged
        Dtp시작시간.Enabled = Not chk하루종일.Checked
        Dtp종료시간.Enabled = Not chk하루종일.Checked
    End Sub

    ''' <summary>
    ''' Keeps the end time from falling before the start time.
    ''' </summary>
    Private Sub Dtp시작시간_ValueChanged(sender As Object, e As EventArgs) Handles Dtp시작시간.ValueChanged
        If Dtp시작시간.Value.TimeOfDay > Dtp종료시간.Value.TimeOfDay Then
            Dtp종료시간.Value = Dtp시작시간.Value
        End If
    End Sub

    Private Sub chk완료_CheckedChanged(sender As Object, e As EventArgs) Handles chk완료.CheckedChanged
        Dtp완료일.Enabled = chk완료.Checked
    End Sub

    Private Sub chk이전예고_CheckedChanged(sender As Object, e As EventArgs) Handles chk이전예고.CheckedChanged
        num이전예고.Enabled = chk이전예고.Checked
    End Sub

    Private Sub chk이후예고_CheckedChanged(sender As Object, e As EventArgs) Handles chk이후예고.CheckedChanged
        num이후예고.Enabled = chk이후예고.Checked
    End Sub

    Private Sub chk알람_CheckedChanged(sender As Object, e As EventArgs) Handles chk알람.CheckedChanged
        num알람분.Enabled = chk알람.Checked
        btn알람소리.Enabled = chk알람.Checked
    End Sub

    Private Sub cmb반복_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb반복.SelectedIndexChanged
        num반복간격.Enabled = (cmb반복.SelectedIndex > 0)
        Dtp반복종료.Enabled = (cmb반복.SelectedIndex > 0)
        Select Case cmb반복.SelectedIndex
            Case 2
                lbl반복단위.Text = "주마다"
            Case 3
                lbl반복단위.Text = "개월마다"
            Case 4
                lbl반복단위.Text = "년마다"
            Case Else
                lbl반복단위.Text = "일마다"
        End Select
    End Sub

    Private Sub btn카테고리변경_Click(sender As Object, e As EventArgs) Handles btn카테고리변경.Click
        frmCategori.ShowDialog(Me, "일정추가")
    End Sub

    Private Sub btn기호_Click(sender As Object, e As EventArgs) Handles btn기호.Click
        Try
            frmGiho.ShowDialog(Me, "일정추가")
        Catch exx As Exception
            MsgBox(exx.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btn시간_Click(sender As Object, e As EventArgs) Handles btn시간.Click
        txt일정내용.SelectedText = Date.Now
    End Sub

    Private Sub btn알람소리_Click(sender As Object, e As EventArgs) Handles btn알람소리.Click
        frmLink.ShowDialog(Me, "일정알람", btn알람소리)
    End Sub

    Private Sub btn파일링크_Click(sender As Object, e As EventArgs) Handles btn파일링크.Click
        frmLink.ShowDialog(Me, "일정", btn파일링크)
    End Sub

    Private Sub btn메모장_Click(sender As Object, e As EventArgs) Handles btn메모장.Click
        frmTxtmemo.ShowDialog(Me, "일정추가메인")
    End Sub

    Private Sub btnLinkOpen_Click(sender As Object, e As EventArgs) Handles btnLinkOpen.Click
        If Trim(txt링크1.Text) <> "" Then
            Process_Start_Link(Trim(txt링크1.Text))
        End If
    End Sub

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
                .AddExtension = False
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = ""
                .DereferenceLinks = True
                .Filter = "All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowReadOnly = False
                .Title = "Select a file"
                .ValidateNames = True
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txt링크1.Text = .FileName
                Else
                    Return
                End If
            End With

            If txt링크1.Text <> "" Then
                ' Stores the parent folder of the chosen file.
                sLinkLastFolder = IO.Path.GetDirectoryName(txt링크1.Text)
                WriteIni(IniFileName, "fsched", "LinkLastFolder", sLinkLastFolder)
            End If
        Catch exx As Exception
            MsgBox(exx.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' txt링크1 and lbl링크1 copy each other; the return copy sets an equal value, so the pair
    ''' settles after one round.
    ''' </summary>
    Private Sub txt링크1_TextChanged(sender As Object, e As EventArgs) Handles txt링크1.TextChanged
        lbl링크1.Text = txt링크1.Text
    End Sub

    Private Sub lbl링크1_TextChanged(sender As Object, e As EventArgs) Handles lbl링크1.TextChanged
        txt링크1.Text = lbl링크1.Text
    End Sub

    ''' <summary>
    ''' Enter adds a line in the text instead of saving.
    ''' </summary>
    Private Sub txt일정내용_GotFocus(sender As Object, e As EventArgs) Handles txt일정내용.GotFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txt일정내용_LostFocus(sender As Object, e As EventArgs) Handles txt일정내용.LostFocus
        Me.AcceptButton = btn저장
    End Sub
End Class
