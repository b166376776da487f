' Saves the alarm-settings form, which holds 34 numbered rows, to the T_Mailalarm table. Each row
' has an enable box, message text, seven weekday boxes, a sound button and five optional times.
' The save click sends every row whose edit flag is set through AlarmSave. AlarmSave checks the
' row, then updates or inserts its record. Any failed check sets the shared NotExit_Plag flag,
' which keeps the form open after the loop, while a clean run finishes the save, refreshes the
' main form's grid and closes.
Imports System.Data.OleDb
Imports System.Net.Mail

Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are handled one after another, and a failed check in one row does not stop the later
    ''' rows. Rows that pass are written even when another row fails, and NotExit_Plag is only read
    ''' after every edited row has been tried.
    ''' </summary>
    Private Sub btn저장_Click(sender As Object, e As EventArgs) Handles btn저장.Click
        Try
            ' Sujung_Plag is indexed from zero while the row number passed on is counted from one,
            ' so Sujung_Plag(0) goes with "1" and the controls ending in 1.
            If Sujung_Plag(0) Then AlarmSave("1", chk사용1, txt내용1, chk일1, chk월1, chk화1, chk수1, chk목1, chk금1, chk토1, btn소리1, dtp시간a1, dtp시간b1, dtp시간c1, dtp시간d1, dtp시간e1) '저장버튼을 눌렀는데 수정했으면
            If Sujung_Plag(1) Then AlarmSave("2", chk사용2, txt내용2, chk일2, chk월2, chk화2, chk수2, chk목2, chk금2, chk토2, btn소리2, dtp시간a2, dtp시간b2, dtp시간c2, dtp시간d2, dtp시간e2)
            If Sujung_Plag(2) Then AlarmSave("3", chk사용3, txt내용3, chk일3, chk월3, chk화3, chk수3, chk목3, chk금3, chk토3, btn소리3, dtp시간a3, dtp시간b3, dtp시간c3, dtp시간d3, dtp시간e3)
            If Sujung_Plag(3) Then AlarmSave("4", chk사용4, txt내용4, chk일4, chk월4, chk화4, chk수4, chk목4, chk금4, chk토4, btn소리4, dtp시간a4, dtp시간b4, dtp시간c4, dtp시간d4, dtp시간e4) '저장버튼을 눌렀는데 수정했으면
            If Sujung_Plag(4) Then AlarmSave("5", chk사용5, txt내용5, chk일5, chk월5, chk화5, chk수5, chk목5, chk금5, chk토5, btn소리5, dtp시간a5, dtp시간b5, dtp시간c5, dtp시간d5, dtp시간e5)
            If Sujung_Plag(5) Then AlarmSave("6", chk사용6, txt내용6, chk일6, chk월6, chk화6, chk수6, chk목6, chk금6, chk토6, btn소리6, dtp시간a6, dtp시간b6, dtp시간c6, dtp시간d6, dtp시간e6)
            If Sujung_Plag(6) Then AlarmSave("7", chk사용7, txt내용7, chk일7, chk월7, chk화7, chk수7, chk목7, chk금7, chk토7, btn소리7, dtp시간a7, dtp시간b7, dtp시간c7, dtp시간d7, dtp시간e7)
            If Sujung_Plag(7) Then AlarmSave("8", chk사용8, txt내용8, chk일8, chk월8, chk화8, chk수8, chk목8, chk금8, chk토8, btn소리8, dtp시간a8, dtp시간b8, dtp시간c8, dtp시간d8, dtp시간e8)
            If Sujung_Plag(8) Then AlarmSave("9", chk사용9, txt내용9, chk일9, chk월9, chk화9, chk수9, chk목9, chk금9, chk토9, btn소리9, dtp시간a9, dtp시간b9, dtp시간c9, dtp시간d9, dtp시간e9)
            If Sujung_Plag(9) Then AlarmSave("10", chk사용10, txt내용10, chk일10, chk월10, chk화10, chk수10, chk목10, chk금10, chk토10, btn소리10, dtp시간a10, dtp시간b10, dtp시간c10, dtp시간d10, dtp시간e10)
            If Sujung_Plag(10) Then AlarmSave("11", chk사용11, txt내용11, chk일11, chk월11, chk화11, chk수11, chk목11, chk금11, chk토11, btn소리11, dtp시간a11, dtp시간b11, dtp시간c11, dtp시간d11, dtp시간e11)
            If Sujung_Plag(11) Then AlarmSave("12", chk사용12, txt내용12, chk일12, chk월12, chk화12, chk수12, chk목12, chk금12, chk토12, btn소리12, dtp시간a12, dtp시간b12, dtp시간c12, dtp시간d12, dtp시간e12)
            If Sujung_Plag(12) Then AlarmSave("13", chk사용13, txt내용13, chk일13, chk월13, chk화13, chk수13, chk목13, chk금13, chk토13, btn소리13, dtp시간a13, dtp시간b13, dtp시간c13, dtp시간d13, dtp시간e13)
            If Sujung_Plag(13) Then AlarmSave("14", chk사용14, txt내용14, chk일14, chk월14, chk화14, chk수14, chk목14, chk금14, chk토14, btn소리14, dtp시간a14, dtp시간b14, dtp시간c14, dtp시간d14, dtp시간e14)
            If Sujung_Plag(14) Then AlarmSave("15", chk사용15, txt내용15, chk일15, chk월15, chk화15, chk수15, chk목15, chk금15, chk토15, btn소리15, dtp시간a15, dtp시간b15, dtp시간c15, dtp시간d15, dtp시간e15)
            If Sujung_Plag(15) Then AlarmSave("16", chk사용16, txt내용16, chk일16, chk월16, chk화16, chk수16, chk목16, chk금16, chk토16, btn소리16, dtp시간a16, dtp시간b16, dtp시간c16, dtp시간d16, dtp시간e16)
            If Sujung_Plag(16) Then AlarmSave("17", chk사용17, txt내용17, chk일17, chk월17, chk화17, chk수17, chk목17, chk금17, chk토17, btn소리17, dtp시간a17, dtp시간b17, dtp시간c17, dtp시간d17, dtp시간e17)
            ' Rows 18 to 34 are saved only when the second page was opened. The flag is reset
            ' after they are saved with no failed check, so later saves skip them until that page is opened again.
            If Page2Click Then '단독 팝업창에서 24 버튼 클릭한 경우
                If Sujung_Plag(17) Then AlarmSave("18", chk사용18, txt내용18, chk일18, chk월18, chk화18, chk수18, chk목18, chk금18, chk토18, btn소리18, dtp시간a18, dtp시간b18, dtp시간c18, dtp시간d18, dtp시간e18)
                If Sujung_Plag(18) Then AlarmSave("19", chk사용19, txt내용19, chk일19, chk월19, chk화19, chk수19, chk목19, chk금19, chk토19, btn소리19, dtp시간a19, dtp시간b19, dtp시간c19, dtp시간d19, dtp시간e19)
                If Sujung_Plag(19) Then AlarmSave("20", chk사용20, txt내용20, chk일20, chk월20, chk화20, chk수20, chk목20, chk금20, chk토20, btn소리20, dtp시간a20, dtp시간b20, dtp시간c20, dtp시간d20, dtp시간e20)
                If Sujung_Plag(20) Then AlarmSave("21", chk사용21, txt내용21, chk일21, chk월21, chk화21, chk수21, chk목21, chk금21, chk토21, btn소리21, dtp시간a21, dtp시간b21, dtp시간c21, dtp시간d21, dtp시간e21)
                If Sujung_Plag(21) Then AlarmSave("22", chk사용22, txt내용22, chk일22, chk월22, chk화22, chk수22, chk목22, chk금22, chk토22, btn소리22, dtp시간a22, dtp시간b22, dtp시간c22, dtp시간d22, dtp시간e22)
                If Sujung_Plag(22) Then AlarmSave("23", chk사용23, txt내용23, chk일23, chk월23, chk화23, chk수23, chk목23, chk금23, chk토23, btn소리23, dtp시간a23, dtp시간b23, dtp시간c23, dtp시간d23, dtp시간e23)
                If Sujung_Plag(23) Then AlarmSave("24", chk사용24, txt내용24, chk일24, chk월24, chk화24, chk수24, chk목24, chk금24, chk토24, btn소리24, dtp시간a24, dtp시간b24, dtp시간c24, dtp시간d24, dtp시간e24)
                If Sujung_Plag(24) Then AlarmSave("25", chk사용25, txt내용25, chk일25, chk월25, chk화25, chk수25, chk목25, chk금25, chk토25, btn소리25, dtp시간a25, dtp시간b25, dtp시간c25, dtp시간d25, dtp시간e25)
                If Sujung_Plag(25) Then AlarmSave("26", chk사용26, txt내용26, chk일26, chk월26, chk화26, chk수26, chk목26, chk금26, chk토26, btn소리26, dtp시간a26, dtp시간b26, dtp시간c26, dtp시간d26, dtp시간e26)
                If Sujung_Plag(26) Then AlarmSave("27", chk사용27, txt내용27, chk일27, chk월27, chk화27, chk수27, chk목27, chk금27, chk토27, btn소리27, dtp시간a27, dtp시간b27, dtp시간c27, dtp시간d27, dtp시간e27)
                If Sujung_Plag(27) Then AlarmSave("28", chk사용28, txt내용28, chk일28, chk월28, chk화28, chk수28, chk목28, chk금28, chk토28, btn소리28, dtp시간a28, dtp시간b28, dtp시간c28, dtp시간d28, dtp시간e28)
                If Sujung_Plag(28) Then AlarmSave("29", chk사용29, txt내용29, chk일29, chk월29, chk화29, chk수29, chk목29, chk금29, chk토29, btn소리29, dtp시간a29, dtp시간b29, dtp시간c29, dtp시간d29, dtp시간e29)
                If Sujung_Plag(29) Then AlarmSave("30", chk사용30, txt내용30, chk일30, chk월30, chk화30, chk수30, chk목30, chk금30, chk토30, btn소리30, dtp시간a30, dtp시간b30, dtp시간c30, dtp시간d30, dtp시간e30)
                If Sujung_Plag(30) Then AlarmSave("31", chk사용31, txt내용31, chk일31, chk월31, chk화31, chk수31, chk목31, chk금31, chk토31, btn소리31, dtp시간a31, dtp시간b31, dtp시간c31, dtp시간d31, dtp시간e31)
                If Sujung_Plag(31) Then AlarmSave("32", chk사용32, txt내용32, chk일32, chk월32, chk화32, chk수32, chk목32, chk금32, chk토32, btn소리32, dtp시간a32, dtp시간b32, dtp시간c32, dtp시간d32, dtp시간e32)
                If Sujung_Plag(32) Then AlarmSave("33", chk사용33, txt내용33, chk일33, chk월33, chk화33, chk수33, chk목33, chk금33, chk토33, btn소리33, dtp시간a33, dtp시간b33, dtp시간c33, dtp시간d33, dtp시간e33)
                If Sujung_Plag(33) Then AlarmSave("34", chk사용34, txt내용34, chk일34, chk월34, chk화34, chk수34, chk목34, chk금34, chk토34, btn소리34, dtp시간a34, dtp시간b34, dtp시간c34, dtp시간d34, dtp시간e34)
                ' NotExit_Plag may have been set by any row, including rows 1 to 17, and in that
                ' case Page2Click stays True so rows 18 to 34 are tried again on the next click.
                If Not NotExit_Plag Then Page2Click = False
            End If

            ' Clearing the flag first lets the next click start without a stale failure, and
            ' leaving here keeps the form open so the user can fix the row whose message was just
            ' shown.
            If NotExit_Plag Then
                NotExit_Plag = False
                Exit Sub
            End If

            ' Reached only when every edited row passed its checks, so the finishing steps and the
            ' grid refresh never run on a partial save; the form closes last.
            Save_DateHourUpdate()
            FrmMain.Grd오늘알람조회()
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Checks one row and writes it, keyed by the row number text in f_순서. The checks apply only
    ''' when the enable box is ticked, so a disabled row is saved as it stands, even with empty
    ''' text, no days or no times.
    ''' </summary>
    Private Sub AlarmSave(iM순서 As String, Chk사용 As CheckBox, Txt내용 As TextBox, chk일 As CheckBox, chk월 As CheckBox, chk화 As CheckBox,
                          chk수 As CheckBox, chk목 As CheckBox, chk금 As CheckBox, chk토 As CheckBox, btn소리 As Button,
                          dtp시간1 As DateTimePicker, dtp시간2 As DateTimePicker, dtp시간3 As DateTimePicker, dtp시간4 As DateTimePicker, dtp시간5 As DateTimePicker)
        ' The checks run in a fixed order: text, then weekdays, then times. Only the first failing
        ' check gives a message; it sets NotExit_Plag and returns before any database work.
        If Chk사용.Checked Then
            ' Trim makes text that is only spaces count as empty.
            If Trim(Txt내용.Text) = "" Then
                MsgBox("사용에 체크했으면서 " & iM순서 & "번째줄의 내용을 입력하지 않았습니다.")
                Txt내용.Focus()
                NotExit_Plag = True
                Exit Sub
            End If

            ' Passes if at least one of the seven day boxes is ticked.
            If chk일.Checked = False And chk월.Checked = False And chk화.Checked = False And chk수.Checked = False And chk목.Checked = False And chk금.Checked = False And chk토.Checked = False Then
                MsgBox("사용에 체크했으면서 " & iM순서 & "번째줄의 요일이 하나도 선택되지 않았습니다.")
                NotExit_Plag = True
                Exit Sub
            End If

            ' A DateTimePicker's Checked is its own check box, so a time counts only when that box
            ' is ticked, whatever value the picker shows.
            If dtp시간1.Checked = False And dtp시간2.Checked = False And dtp시간3.Checked = False And dtp시간4.Checked = False And dtp시간5.Checked = False Then
                MsgBox("사용에 체크했으면서 " & iM순서 & "번째줄의 시간이 하나도 선택되지 않았습니다.")
                NotExit_Plag = True
                Exit Sub
            End If
        End If

        ' Each flag is stored as the text "1" or "0", not as a boolean.
        Dim m사용 As String = IIf(Chk사용.Checked, "1", "0")
        Dim m일 As String = IIf(chk일.Checked, "1", "0") : Dim m월 As String = IIf(chk월.Checked, "1", "0") : Dim m화 As String = IIf(chk화.Checked, "1", "0")
        Dim m수 As String = IIf(chk수.Checked, "1", "0") : Dim m목 As String = IIf(chk목.Checked, "1", "0") : Dim m금 As String = IIf(chk금.Checked, "1", "0")
        Dim m토 As String = IIf(chk토.Checked, "1", "0")
        Dim M시분초1 As String
        Dim M시분초2 As String
        Dim M시분초3 As String
        Dim M시분초4 As String
        Dim M시분초5 As String
        ' A ticked time becomes six digits HHmmss, for example 7:05:09 gives "070509". An unticked
        ' time is stored as "00000n", which ends in a letter and so can never equal a real time
        ' string.
        If dtp시간1.Checked Then
            M시분초1 = Format(dtp시간1.Value.Hour, "00") & Format(dtp시간1.Value.Minute, "00") & Format(dtp시간1.Value.Second, "00")
        Else : M시분초1 = "00000n"
        End If

        If dtp시간2.Checked Then
            M시분초2 = Format(dtp시간2.Value.Hour, "00") & Format(dtp시간2.Value.Minute, "00") & Format(dtp시간2.Value.Second, "00")
        Else : M시분초2 = "00000n"
        End If

        If dtp시간3.Checked Then
            M시분초3 = Format(dtp시간3.Value.Hour, "00") & Format(dtp시간3.Value.Minute, "00") & Format(dtp시간3.Value.Second, "00")
        Else : M시분초3 = "00000n"
        End If

        If dtp시간4.Checked Then
            M시분초4 = Format(dtp시간4.Value.Hour, "00") & Format(dtp시간4.Value.Minute, "00") & Format(dtp시간4.Value.Second, "00")
        Else : M시분초4 = "00000n"
        End If

        If dtp시간5.Checked Then
            M시분초5 = Format(dtp시간5.Value.Hour, "00") & Format(dtp시간5.Value.Minute, "00") & Format(dtp시간5.Value.Second, "00")
        Else : M시분초5 = "00000n"
        End If

        If Db_Open_Plag = False Then DbOpen() '열려 있는 상태가 아니면 DB 연다.
        ' mID takes f_id from the row that is found and is then used to clear the delay records
        ' linked to that alarm.
        Dim Dr As OleDbDataReader, Sql As String : Dim mID As Integer
        ' A row with the same f_순서 is updated and otherwise a new row is inserted, so each row
        ' number keeps a single record as long as this lookup is the only writer.
        Dr = db.ExecuteReader("Select f_id, f_순서 from T_Mailalarm where f_순서 = '" & iM순서 & "'")
        If Dr.Read = True Then
            mID = Dr("f_id")
            ' The reader is closed before ExecuteNonQuery runs, because an open data reader keeps
            ' its OleDb connection busy for other commands.
            Dr.Close()
            ' The message text and the sound path, read from the sound button's tooltip, have each
            ' single quote doubled so an apostrophe cannot end the SQL string literal early. The
            ' other values are built only from "1", "0", digits or the unticked marker.
            Sql = "Update T_Mailalarm set f_사용 = '" & m사용 & "',f_내용 = '" & Replace(Txt내용.Text, "'", "''") & "',f_일 = '" & m일 & "',f_월 = '" & m월 & "'," &
"f_화 = '" & m화 & "',f_수 = '" & m수 & "',f_목 = '" & m목 & "',f_금 = '" & m금 & "',f_토 = '" & m토 & "',f_소리 = '" & Replace(ToolTip1.GetToolTip(btn소리), "'", "''") & "'," &
"f_시분초1 = '" & M시분초1 & "',f_시분초2 = '" & M시분초2 & "',f_시분초3 = '" & M시분초3 & "',f_시분초4 = '" & M시분초4 & "',f_시분초5 = '" & M시분초5 & "'where f_순서 = '" & iM순서 & "'"
            db.ExecuteNonQuery(Sql)

            '내용 바뀌면 해당 항목의 마지막 매일알람 완료처리에 대한DB를 지운다.
            Sql = "delete from T_Mailalarmdelay where str(f_매일알람코드) = '" & Str(mID) & "'"
            db.ExecuteNonQuery(Sql)
        Else
            Dr.Close()
            ' The columns and the values list follow the same order, so adding a field means
            ' changing both lists in the same place. f_id is not supplied here.
            Sql = "insert into T_Mailalarm (f_순서, f_사용, f_내용, f_일, f_월, f_화, f_수, f_목, f_금, f_토, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5)" &
"values ('" & iM순서 & "','" & m사용 & "','" & Replace(Txt내용.Text, "'", "''") & "','" & m일 & "','" & m월 & "','" & m화 & "','" & m수 & "'," &
"'" & m목 & "','" & m금 & "','" & m토 & "','" & Replace(ToolTip1.GetToolTip(btn소리), "'", "''") & "','" & M시분초1 & "','" & M시분초2 & "','" & M시분초3 & "','" & M시분초4 & "','" & M시분초5 & "')"
            db.ExecuteNonQuery(Sql)
        End If
    End Sub
End Class
