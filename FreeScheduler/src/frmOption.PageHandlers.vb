Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the phrase settings from this form onto FrmMain.Lbl경구 right away. Colour labels on
    ''' this form hold their chosen colour in BackColor, so even the text colour is read from
    ''' Lbl경구글자색.BackColor. Any exception is swallowed, and properties set before the failing step
    ''' stay applied.
    ''' </summary>
    Private Sub Sub_Phrase_change()
        Try
            FrmMain.Lbl경구.BackColor = Lbl경구배경색.BackColor
            FrmMain.Lbl경구.ForeColor = Lbl경구글자색.BackColor
            ' Val, then Str$, then Trim turn the entry into a plain number string. "3" gives Val
            ' 3, Str$ " 3", Trim "3", so the height is 47. A fraction such as "2.5", or a
            ' non-numeric entry (Val 0), matches no case and gets 21.
            If Trim(Str$(Val(txt경구높이.Text))) = "1" Then
                FrmMain.Lbl경구.Height = 22
            ElseIf Trim(Str$(Val(txt경구높이.Text))) = "2" Then
                FrmMain.Lbl경구.Height = 35
            ElseIf Trim(Str$(Val(txt경구높이.Text))) = "3" Then
                FrmMain.Lbl경구.Height = 47
            ElseIf Trim(Str$(Val(txt경구높이.Text))) = "4" Then
                FrmMain.Lbl경구.Height = 60
            Else
                FrmMain.Lbl경구.Height = 21
            End If
            If Chk화면상단경구.Checked = True Then
                FrmMain.Lbl경구.Visible = True
            Else
                FrmMain.Lbl경구.Visible = False
            End If
            ' Only the weight changes. The family is taken from the label's current font, and the
            ' size is always set to 9.5.
            If Chk경구글자굵게.Checked = True Then
                FrmMain.Lbl경구.Font = New Font(FrmMain.Lbl경구.Font.FontFamily, 9.5, FontStyle.Bold)
            Else
                FrmMain.Lbl경구.Font = New Font(FrmMain.Lbl경구.Font.FontFamily, 9.5, FontStyle.Regular)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes without ChangeSave, so edits not yet applied with btn적용 are dropped. Anything already
    ''' applied stays saved.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Close()
    End Sub
    ''' <summary>
    ''' Lets the user pick the normal alarm sound. OFDial is shared with btn특기Bell_Click, so Reset
    ''' clears that handler's filter and settings before this one sets its own.
    ''' </summary>
    Private Sub btnBell_Click(sender As Object, e As EventArgs) Handles btnBell.Click
        Try

            With OFDial
                .Reset()
                If txtAlarm.Text = "" Then
                    .InitialDirectory = My.Application.Info.DirectoryPath
                Else
                    .InitialDirectory = txtAlarm.Text
                End If
                .AddExtension = False
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = ""
                .DereferenceLinks = True
                .Filter = "음악파일(mp3,wav)|*.mp3;*.wav|All Files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowReadOnly = False
                .Title = "Select a file"
                .ValidateNames = True

                ' Cancelling leaves txtAlarm unchanged. The click itself is in the shared change
                ' handler's list, so Apply becomes enabled either way.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtAlarm.Text = .FileName
                Else
                    Exit Sub
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), Me.Text)

        End Try
    End Sub

    ''' <summary>
    ''' Only the user-file option makes the path box editable. Load fills txtAlarm in both modes, so
    ''' its text is kept while the box is disabled.
    ''' </summary>
    Private Sub rbtn사용자파일_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn사용자파일.CheckedChanged
        If rbtn사용자파일.Checked = True Then
            txtAlarm.Enabled = True
        Else
            txtAlarm.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Works like rbtn사용자파일_CheckedChanged: the default-file label is enabled only while the
    ''' default option is chosen.
    ''' </summary>
    Private Sub rbtn기본파일_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn기본파일.CheckedChanged
        If rbtn기본파일.Checked = True Then
            Lbl기본파일.Enabled = True
        Else
            Lbl기본파일.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The picked colour is stored in the label's BackColor, where Load also puts the saved colour.
    ''' The dialog's Color is not set from the label first, so the dialog opens on whatever was
    ''' chosen last in any colour handler.
    ''' </summary>
    Private Sub Lbl글자색_Click(sender As Object, e As EventArgs) Handles Lbl글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl글자색.BackColor = colordialog.Color
        End If
    End Sub

    ''' <summary>
    ''' Index 9 is the last item Load adds, the user-defined entry. Only that entry shows the hour
    ''' and minute boxes, which Load fills from a user-defined alarm code.
    ''' </summary>
    Private Sub cmb알람_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb알람.SelectedIndexChanged
        If cmb알람.SelectedIndex = 9 Then
            txt알람시.Visible = True
            lbl알람시.Visible = True
            txt알람분.Visible = True
            lbl알람분.Visible = True
        Else
            txt알람시.Visible = False
            lbl알람시.Visible = False
            txt알람분.Visible = False
            lbl알람분.Visible = False
        End If
    End Sub

    Private Sub frmOption_LostFocus(sender As Object, e As EventArgs) Handles MyBase.LostFocus
    End Sub

    ''' <summary>
    ''' Shown fires after Load. Load's assignments to checkboxes, radio buttons and text boxes raise
    ''' the events of the shared change handler and set Change_Plag. The flag is cleared here so the
    ''' form opens with no pending change and with Apply disabled.
    ''' </summary>
    Private Sub frmOption_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Change_Plag = False
        btn적용.Enabled = False


    End Sub


    ''' <summary>
    ''' One handler for every edit that should enable Apply. It sets Change_Plag and enables btn적용,
    ''' and btn적용_Click clears both again. Colour-label clicks and button clicks are listed too, so
    ''' a cancelled dialog still counts as a change. A new control needs its event added here to
    ''' enable Apply, while BtnOk saves whatever the flag says.
    ''' </summary>
    Private Sub Chk일정내용한줄_CheckedChanged(sender As Object, e As EventArgs) Handles _
                            cmb웹실행.SelectedIndexChanged, txt일메모.TextChanged, txt월메모.TextChanged,
                            Chk메모비번.CheckedChanged, Chk주소록비번.CheckedChanged, chk트레이비번.CheckedChanged,
                            chk트레이종료.CheckedChanged, txtPgmName.TextChanged, rbtn월별시작.CheckedChanged,
                            rbtn주별시작.CheckedChanged, rbtn일별시작.CheckedChanged, txt자동백업폴더.TextChanged,
                            lbl배경색다른달날짜.Click, lbl배경색홀수줄.Click, lbl배경색주월오늘.Click,
                            lbl배경색마지막일정.Click, lbl배경색일월메모.Click, lbl배경색일일메모.Click,
                            lbl배경색일추진.Click, lbl배경색일일정.Click, lbl배경색일특기.Click,
                            lbl배경색주월평일.Click, lbl배경색주월휴일.Click, rbtn사용자파일.CheckedChanged,
                            rbtn기본파일.CheckedChanged, btnBell.Click, rbtnAlarm9.CheckedChanged,
                            rbtnAlarm1.CheckedChanged, chk글자에맞춤.CheckedChanged, cmb경구변경주기.SelectedIndexChanged,
                            chk경구배경색바뀜.CheckedChanged, Lbl경구글자색3.Click, Lbl경구배경색3.Click,
                            Lbl경구글자색2.Click, Lbl경구배경색2.Click, txt경구높이.ValueChanged,
                            Lbl경구글자색.Click, Lbl경구배경색.Click, Chk화면상단경구.CheckedChanged,
                            Chk경구글자굵게.CheckedChanged, Chk추진내용한줄.CheckedChanged, Chk일정내용한줄.CheckedChanged,
                            chk일간주번호.CheckedChanged, chk월간일정한줄.CheckedChanged, chk월간시간표시.CheckedChanged,
                            chk주간일정한줄.CheckedChanged, chk주간주번호.CheckedChanged, chk주간시간표시.CheckedChanged,
                            rbtn주간월일.CheckedChanged, rbtn주간일토.CheckedChanged, Lbl추진글자색.Click,
                            rbtn숨기지않음.CheckedChanged, rbtn숨김.CheckedChanged, rbtn추진정렬내용.CheckedChanged,
                            rbtn추진정렬입력일시.CheckedChanged, rbtn추진정렬시작일시.CheckedChanged, rbtn추진정렬우선순위.CheckedChanged,
                            Rbtn일정정렬내용.CheckedChanged, Rbtn일정정렬시간내용.CheckedChanged, rbtn일정정렬우선순위.CheckedChanged,
                            rbtn일정정렬시간.CheckedChanged, chk일정추가커서위치내용.CheckedChanged, chk일정초표시.CheckedChanged,
                            cmb카테고리.SelectedIndexChanged, Lbl글자색.Click, txt알람분.TextChanged,
                            txt알람시.TextChanged, cmb알람.SelectedIndexChanged, Txt예고일2.ValueChanged,
                            Txt예고일1.ValueChanged, chk글자굵게.CheckedChanged, chk하루종일.CheckedChanged,
                            Rbtn완료색.CheckedChanged, Rbtn완료줄.CheckedChanged, Lbl특기글자색.Click,
                            Txt추진기본내용.TextChanged, Txt일정기본내용.TextChanged, Rbtn월별토일칸_숨김.CheckedChanged,
                            Rbtn월별토일칸1_3.CheckedChanged, Rbtn월별토일칸1_2.CheckedChanged, Rbtn주별토일칸_숨김.CheckedChanged,
                            Rbtn주별토일칸1_3.CheckedChanged, Rbtn주별토일칸1_2.CheckedChanged, Rbtn월별토일칸_동일.CheckedChanged,
                            Rbtn주별토일칸_동일.CheckedChanged, chkFtp종료시자동전송.CheckedChanged, chkFtp화면띄움.CheckedChanged,
                            BtnFontChange.Click, BtnBasicFont.Click, Chk네트워크자료갱신.CheckedChanged,
                            rbtnHolidayUser.CheckedChanged, rbtnHolidayKorea.CheckedChanged

        Change_Plag = True
        btn적용.Enabled = True
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets retyping replace the old text. txtpass2 and txtpass3 do the same
    ''' below.
    ''' </summary>
    Private Sub txtpass1_GotFocus(sender As Object, e As EventArgs) Handles txtpass1.GotFocus
        txtpass1.SelectAll()
    End Sub
    ''' <summary>
    ''' Opens the database only when Db_Open_Plag shows it closed. The other database handlers use
    ''' the same guard inline.
    ''' </summary>
    Private Sub DbPassCon()
        If Db_Open_Plag = False Then Call DbOpen()
    End Sub
    Private Sub txtpass2_GotFocus(sender As Object, e As EventArgs) Handles txtpass2.GotFocus
        txtpass2.SelectAll()
    End Sub
    Private Sub txtpass3_GotFocus(sender As Object, e As EventArgs) Handles txtpass3.GotFocus
        txtpass3.SelectAll()
    End Sub
    ''' <summary>
    ''' Changes the program password stored in f_비번 of T_Option. The steps run in this order:
    ''' confirm, check the current password when one is stored, check that both new entries match,
    ''' then write. Each failed step shows a message and leaves without writing. Any exception is
    ''' shown by the Catch and also skips the write.
    ''' </summary>
    Private Sub btnPass_Click(sender As Object, e As EventArgs) Handles btnPass.Click
        Dim sSql As String
        Dim RsTemp As OleDbDataReader

        Try
            Dim pass As String = ""
            Dim buf As String


            ' Answering No leaves without touching the database.
            buf = CStr(MsgBox("비밀번호를 변경하시겠습니까?" & vbCrLf & vbCrLf &
                                "비밀번호를 분실하면 프로그램을 실행할 수 없습니다. 주의하십시오", MsgBoxStyle.YesNo))
            If buf = vbNo Then Exit Sub
            If Db_Open_Plag = False Then Call DbOpen()

            ' One DesPr instance both unprotects the stored value and protects the new one.
            Dim de As New Protects.DesPr("YOUR_DES_KEY")

            sSql = "Select f_비번 from T_Option"
            ' Only the first row's f_비번 is read. With no row, pass stays "" and the
            ' current-password check is skipped.
            RsTemp = db.ExecuteReader2(sSql)
            If RsTemp.Read = True Then
                pass = Trim(RsTemp.Item("f_비번"))
            End If
            RsTemp.Close()

            ' An empty stored password means none is set, so txtpass1 is not checked. Otherwise
            ' the comparison with the unprotected value is exact and untrimmed, so a trailing
            ' space in txtpass1 fails it.
            If pass <> "" Then
                pass = de.UnProtectSt(pass, "YOUR_PROTECT_KEY")
                If txtpass1.Text <> pass Then
                    MsgBox("입력하신 현재 비밀번호가 정확하지 않습니다. 다시 입력해 주세요.")
                    Call txtpass1.Focus()
                    Exit Sub
                End If
            End If
            ' The two new entries are compared before the blank check. Differing entries are
            ' rejected even when one is blank, and both boxes are cleared for retyping.
            If txtpass2.Text <> txtpass3.Text Then
                Call MsgBox("[새비밀번호]와 [새비밀번호 확인]이 일치하지 않습니다.", MsgBoxStyle.Information)
                txtpass2.Text = ""
                txtpass3.Text = ""
                Call txtpass2.Focus()
                Exit Sub
            End If
            ' A new password made only of spaces, entered the same way twice, stores "" and so
            ' removes the password. Otherwise the untrimmed text is protected and stored.
            If Trim(txtpass2.Text) = "" Then
                pass = ""
            Else
                pass = de.ProtectSt(txtpass2.Text, "YOUR_PROTECT_KEY")
            End If

            ' The statement has no WHERE clause, so every row of T_Option gets the value.
            ' Apostrophes are doubled to keep the SQL literal valid.
            buf = "Update T_Option set f_비번 = '" & Replace(pass, "'", "''") & "'"
            db.ExecuteNonQuery(buf)
            ' Reached only when the update did not throw.
            Call Save_DateHourUpdate()

        Catch ex As Exception
            MsgBox(ex.Message, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), Me.Text)

        End Try
    End Sub
    ''' <summary>
    ''' Tests whether txtPgmName can be part of a file name. It copies phrase.txt to
    ''' report\test&lt;name&gt;.tst and then deletes the copy. It runs on every keystroke and also
    ''' when Load fills the box.
    ''' </summary>
    Private Sub txtPgmName_TextChanged(sender As Object, e As EventArgs) Handles txtPgmName.TextChanged
        Try
            ' The report folder is created on demand. If that fails, the message is shown, and the
            ' copy below then fails too and is reported as a bad name.
            If Not IO.Directory.Exists(My.Application.Info.DirectoryPath + "\report") Then
                Try
                    IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\report")
                Catch err As Exception
                    MsgBox(err.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
            Try
                Dim fileCopy As String
                Dim delFile As String

                '주소를 갖고있는다
                fileCopy = My.Application.Info.DirectoryPath + "\phrase.txt"

                ' For the name "ab" the probe file is ...\report\testab.tst. A name containing a
                ' character such as ? makes File.Copy throw.
                delFile = My.Application.Info.DirectoryPath + "\report\test" + txtPgmName.Text + ".tst"

                ' Overwriting is allowed so that a leftover probe file does not make a valid name
                ' fail.
                File.Copy(fileCopy, delFile, True)
                File.Delete((delFile))
                lblPgmName.Text = txtPgmName.Text + "프리스케줄러"
            Catch ef As Exception
                ' Clearing the text raises TextChanged again and reruns the probe with an empty
                ' name, "test.tst". Any failure of the copy, including a missing phrase.txt, ends
                ' here.
                MsgBox("입력하신 " + txtPgmName.Text + "는 잘못된 이름입니다. 특수문자 등을 빼고 다시 입력하세요")
                txtPgmName.Text = ""
            End Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both hide radios set the same state: the day-count box is enabled only while completed items
    ''' are to be hidden. Because both handlers agree, the state is right whichever radio raises its
    ''' event first.
    ''' </summary>
    Private Sub rbtn숨기지않음_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn숨기지않음.CheckedChanged
        If rbtn숨기지않음.Checked = True Then
            txt완료일.Enabled = False
        Else
            txt완료일.Enabled = True
        End If
    End Sub

    Private Sub rbtn숨김_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn숨김.CheckedChanged

        If rbtn숨김.Checked = True Then
            txt완료일.Enabled = True
        Else
            txt완료일.Enabled = False
        End If
    End Sub

    Private Sub txt완료일_GotFocus(sender As Object, e As EventArgs) Handles txt완료일.GotFocus
        txt완료일.SelectAll()
    End Sub

    ''' <summary>
    ''' Normalizes the day count when focus leaves the box. Val drops trailing text and the result
    ''' is clamped to 0 through 10000. "12abc" becomes "12", "-5" becomes "0", and "1e5" gives Val
    ''' 100000 and so "10000".
    ''' </summary>
    Private Sub txt완료일_LostFocus(sender As Object, e As EventArgs) Handles txt완료일.LostFocus
        txt완료일.Text = CStr(Val(txt완료일.Text))
        If Val(txt완료일.Text) < 0 Then
            txt완료일.Text = CStr(0)
        ElseIf Val(txt완료일.Text) > 10000 Then
            txt완료일.Text = CStr(10000)
        End If
    End Sub

    ''' <summary>
    ''' Resets the eleven background-colour labels to fixed RGB defaults. The three-argument
    ''' FromArgb makes each colour fully opaque. Only the labels change; this handler writes nothing
    ''' to the database.
    ''' </summary>
    Private Sub btn배경색초기화_Click(sender As Object, e As EventArgs) Handles btn배경색초기화.Click
        If Db_Open_Plag = False Then Call DbOpen()
        lbl배경색마지막일정.BackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer),
                                                                       CType(CType(173, Byte), Integer),
                                                                       CType(CType(255, Byte), Integer))
        lbl배경색주월평일.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer),
                                                                     CType(CType(255, Byte), Integer),
                                                                     CType(CType(255, Byte), Integer))
        lbl배경색주월오늘.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer),
                                                                     CType(CType(251, Byte), Integer),
                                                                     CType(CType(245, Byte), Integer))
        lbl배경색주월휴일.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer),
                                                                     CType(CType(201, Byte), Integer),
                                                                     CType(CType(181, Byte), Integer))
        lbl배경색일특기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer),
                                                                   CType(CType(255, Byte), Integer),
                                                                   CType(CType(255, Byte), Integer))
        lbl배경색일일정.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer),
                                                                   CType(CType(255, Byte), Integer),
                                                                   CType(CType(255, Byte), Integer))
        lbl배경색일추진.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer),
                                                                   CType(CType(255, Byte), Integer),
                                                                   CType(CType(255, Byte), Integer))
        lbl배경색일일메모.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer),
                                                                     CType(CType(255, Byte), Integer),
                                                                     CType(CType(255, Byte), Integer))
        lbl배경색일월메모.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer),
                                                                     CType(CType(255, Byte), Integer),
                                                                     CType(CType(255, Byte), Integer))
        lbl배경색홀수줄.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer),
                                                                   CType(CType(255, Byte), Integer),
                                                                   CType(CType(230, Byte), Integer))
        lbl배경색다른달날짜.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer),
                                                                     CType(CType(211, Byte), Integer),
                                                                     CType(CType(211, Byte), Integer))
        ' This button is not in the shared change handler's list, so it marks the change itself.
        Change_Plag = True
        btn적용.Enabled = True
    End Sub

    ''' <summary>
    ''' In this and the other colour-label handlers below, only OK replaces the label's BackColor.
    ''' Cancel keeps the current colour.
    ''' </summary>
    Private Sub Lbl배경색일특기_Click(sender As Object, e As EventArgs) Handles lbl배경색일특기.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일특기.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색일일정_Click(sender As Object, e As EventArgs) Handles lbl배경색일일정.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일일정.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색일추진_Click(sender As Object, e As EventArgs) Handles lbl배경색일추진.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일추진.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색일일메모_Click(sender As Object, e As EventArgs) Handles lbl배경색일일메모.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일일메모.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색일월메모_Click(sender As Object, e As EventArgs) Handles lbl배경색일월메모.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일월메모.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색마지막일정_Click(sender As Object, e As EventArgs) Handles lbl배경색마지막일정.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색마지막일정.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색주월오늘_Click(sender As Object, e As EventArgs) Handles lbl배경색주월오늘.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색주월오늘.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색주월평일_Click(sender As Object, e As EventArgs) Handles lbl배경색주월평일.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색주월평일.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색주월휴일_Click(sender As Object, e As EventArgs) Handles lbl배경색주월휴일.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색주월휴일.BackColor = colordialog.Color
        End If
    End Sub

    ''' <summary>
    ''' While chk배경색홀수줄 is unchecked, this label is disabled and gets no clicks, so its colour stays
    ''' fixed until the option is turned on again.
    ''' </summary>
    Private Sub lbl배경색홀수줄_Click(sender As Object, e As EventArgs) Handles lbl배경색홀수줄.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색홀수줄.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub lbl배경색다른달날짜_Click(sender As Object, e As EventArgs) Handles lbl배경색다른달날짜.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색다른달날짜.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl특기글자색_Click(sender As Object, e As EventArgs) Handles Lbl특기글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl특기글자색.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl추진글자색_Click(sender As Object, e As EventArgs) Handles Lbl추진글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl추진글자색.BackColor = colordialog.Color
        End If
    End Sub

    ''' <summary>
    ''' Sub_Phrase_change copies this label's colour onto FrmMain.Lbl경구 as its background, and
    ''' copies Lbl경구글자색's colour as its text colour.
    ''' </summary>
    Private Sub Lbl경구배경색_Click(sender As Object, e As EventArgs) Handles Lbl경구배경색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구배경색.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구글자색_Click(sender As Object, e As EventArgs) Handles Lbl경구글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구글자색.BackColor = colordialog.Color
        End If
    End Sub
    ''' <summary>
    ''' The second and third colour pairs are loaded from MaximBackColor2/3 and MaximForeColor2/3 in
    ''' Load. Sub_Phrase_change does not use them.
    ''' </summary>
    Private Sub Lbl경구배경색2_Click(sender As Object, e As EventArgs) Handles Lbl경구배경색2.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구배경색2.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구글자색2_Click(sender As Object, e As EventArgs) Handles Lbl경구글자색2.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구글자색2.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구배경색3_Click(sender As Object, e As EventArgs) Handles Lbl경구배경색3.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구배경색3.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구글자색3_Click(sender As Object, e As EventArgs) Handles Lbl경구글자색3.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구글자색3.BackColor = colordialog.Color
        End If
    End Sub

    ''' <summary>
    ''' Handles CheckStateChanged despite its name. Turning the option off needs the program
    ''' password when one is stored. frmLogin is shown with the stored f_비번 value as read, and
    ''' unless blnPass_Plag comes back True the box is checked again. That re-check raises this
    ''' event once more, but with Checked True it does nothing. Turning the option on never asks.
    ''' </summary>
    Private Sub Chk주소록비번_Click(sender As Object, e As EventArgs) Handles Chk주소록비번.CheckStateChanged
        Dim RsTemp As OleDbDataReader
        Dim sSql As String
        Dim pass As String = ""


        If Chk주소록비번.Checked = False Then
            If Db_Open_Plag = False Then Call DbOpen()
            sSql = "Select f_비번 from T_Option"
            RsTemp = db.ExecuteReader(sSql)
            If RsTemp.Read = True Then
                pass = Trim(RsTemp.Item("f_비번"))
            End If
            RsTemp.Close()
            ' An empty stored password lets the option be turned off with no prompt.
            If Trim(pass) <> "" Then
                blnPass_Plag = False
                frmLogin.ShowDialog(Me, pass, "tray")
                If blnPass_Plag = False Then
                    Chk주소록비번.Checked = True
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as Chk주소록비번_Click, for the memo password option.
    ''' </summary>
    Private Sub Chk메모비번_CheckStateChanged(sender As Object, e As EventArgs) Handles Chk메모비번.CheckStateChanged
        Dim RsTemp As OleDbDataReader
        Dim sSql As String
        Dim pass As String = ""


        If Chk메모비번.Checked = False Then
            If Db_Open_Plag = False Then Call DbOpen()
            sSql = "Select f_비번 from T_Option"
            RsTemp = db.ExecuteReader(sSql)
            If RsTemp.Read = True Then
                pass = Trim(RsTemp.Item("f_비번"))
            End If
            RsTemp.Close()
            If Trim(pass) <> "" Then
                blnPass_Plag = False
                frmLogin.ShowDialog(Me, pass, "tray")
                If blnPass_Plag = False Then
                    Chk메모비번.Checked = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the phrase height follows the text, the manual height value is disabled. Load sets this
    ''' box from blnMaximHeightLetter.
    ''' </summary>
    Private Sub chk글자에맞춤_CheckedChanged(sender As Object, e As EventArgs) Handles chk글자에맞춤.CheckedChanged
        If chk글자에맞춤.Checked = True Then
            txt경구높이.Enabled = False
        Else
            txt경구높이.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Picks the auto-backup folder. FBDial.Reset clears earlier state before the start path is set
    ''' from the current text or the program folder.
    ''' </summary>
    Private Sub cmd찾기_Click(sender As Object, e As EventArgs) Handles cmd찾기.Click
        Try
            With FBDial
                .Reset()
                If txt자동백업폴더.Text = "" Then
                    .SelectedPath = My.Application.Info.DirectoryPath
                Else
                    .SelectedPath = txt자동백업폴더.Text
                End If

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txt자동백업폴더.Text = .SelectedPath
                    ' A folder picked here exists, so the warning that Load shows for a missing
                    ' folder is cleared.
                    lbl백업폴더.Text = ""
                Else
                    Exit Sub
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), Me.Text)

        End Try
    End Sub

    ''' <summary>
    ''' The colour label follows the checkbox. Load sets both from f_홀수줄배경색여부 and f_홀수줄배경색.
    ''' </summary>
    Private Sub chk배경색홀수줄_CheckedChanged(sender As Object, e As EventArgs) Handles chk배경색홀수줄.CheckedChanged
        If chk배경색홀수줄.Checked = True Then
            lbl배경색홀수줄.Enabled = True
        Else
            lbl배경색홀수줄.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Works like btnBell_Click but for the special alarm sound. Its filter allows only .wav files,
    ''' unlike the mp3 and wav filter there.
    ''' </summary>
    Private Sub btn특기Bell_Click(sender As Object, e As EventArgs) Handles btn특기Bell.Click
        Try

            With OFDial
                .Reset()
                If txt특기알람.Text = "" Then
                    .InitialDirectory = My.Application.Info.DirectoryPath
                Else
                    .InitialDirectory = txt특기알람.Text
                End If
                .AddExtension = False
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = ""
                .DereferenceLinks = True
                .Filter = "wav파일(wav)|*.wav"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowReadOnly = False
                .Title = "Select a file"
                .ValidateNames = True

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txt특기알람.Text = .FileName
                Else
                    Exit Sub
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), Me.Text)

        End Try
    End Sub

    ''' <summary>
    ''' Works like rbtn사용자파일_CheckedChanged, for the special alarm path box.
    ''' </summary>
    Private Sub rbtn특기사용자파일_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn특기사용자파일.CheckedChanged
        If rbtn특기사용자파일.Checked = True Then
            txt특기알람.Enabled = True

        Else
            txt특기알람.Enabled = False
        End If
    End Sub

    Private Sub rbtn특기기본파일_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn특기기본파일.CheckedChanged
        If rbtn특기기본파일.Checked = True Then
            Lbl특기기본파일.Enabled = True
        Else
            Lbl특기기본파일.Enabled = False
        End If
    End Sub

    Private Sub rbtn프로그램실행_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn프로그램실행.CheckedChanged

    End Sub

    Private Sub rbtn프로그램실행안함_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn프로그램실행안함.CheckedChanged

    End Sub

    Private Sub Rbtn일정정렬시간내용_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn일정정렬시간내용.CheckedChanged

    End Sub

    Private Sub Rbtn일정정렬내용_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn일정정렬내용.CheckedChanged

    End Sub

    Private Sub rbtn추진정렬내용_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn추진정렬내용.CheckedChanged

    End Sub


    ''' <summary>
    ''' Owner-draws each option entry. Load prefixes every entry with four spaces and the text is
    ''' drawn as stored, so the indent comes from those spaces. The rectangle starts at x = 1 rather
    ''' than at e.Bounds.X.
    ''' </summary>
    Private Sub LstOption_DrawItem(sender As Object, e As DrawItemEventArgs) Handles LstOption.DrawItem
        Dim lb As ListBox = DirectCast(sender, ListBox)

        ' ListBox에 Item이 없으면 종료
        If lb.Items.Count = 0 Then Exit Sub

        ' String을 출력하기 위한 포맷 초기화
        Dim sf As New StringFormat

        '선택된 아이템이름을 출력할 영역
        Dim rect As New Rectangle(1, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)


        ' 가로, 세로 정렬 지정
        sf.Alignment = StringAlignment.Near
        sf.LineAlignment = StringAlignment.Center

        ' DrawBackground paints the selection highlight for a selected item, and e.ForeColor
        ' follows the same state, so the text stays readable on it.
        e.DrawBackground()

        ' 선택된 아이템의 문자열을 출력
        e.Graphics.DrawString(lb.Items(e.Index).ToString(), e.Font, New SolidBrush(e.ForeColor), rect, sf)

        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' Trim strips Load's four-space prefix, so the case labels must match Load's texts exactly. An
    ''' entry renamed in only one place falls to Case Else and shows Panel1. In list order, the
    ''' first entry shows Panel1 and the tenth shows Panel10.
    ''' </summary>
    Private Sub LstOption_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstOption.SelectedIndexChanged
        Dim strSel As String = Trim(LstOption.Text)
        Select Case strSel
            Case "일반 설정"
                Panel1.BringToFront()
            Case "일정관련 설정"
                Panel2.BringToFront()
            Case "추진사항 설정"
                Panel3.BringToFront()
            Case "일별,주별,월별보기 설정"
                Panel4.BringToFront()
            Case "화면상단 경구 설정"
                Panel5.BringToFront()
            Case "알람 설정"
                Panel6.BringToFront()
            Case "색상 및 글꼴 설정"
                Panel7.BringToFront()
            Case "네트워크 관련 설정"
                Panel8.BringToFront()
            Case "백업 및 FTP 설정"
                Panel9.BringToFront()
            Case "비밀번호 변경"
                Panel10.BringToFront()
            Case Else
                Panel1.BringToFront()
        End Select
    End Sub

    Private Sub Rbtn주별토일칸_동일_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn주별토일칸_동일.CheckedChanged

    End Sub

    ''' <summary>
    ''' Applies a picked font to the three font labels, as Load does from the INI. Tag gets the same
    ''' 0 to 3 style codes that Load reads. Any style with underline or strikeout, such as bold plus
    ''' underline, matches none of them and falls back to regular.
    ''' </summary>
    Private Sub BtnFontChange_Click(sender As Object, e As EventArgs) Handles BtnFontChange.Click

        Dim TempSize As Short
        Dim TempStyle As System.Drawing.FontStyle

        ' Cancelling leaves all three labels as they were. The click is still in the shared change
        ' list, so it still enables Apply.
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LblFontName.Text = FontDialog1.Font.Name
            LblFontSize.Text = FontDialog1.Font.Size
            ' TempSize is a Short, so the size is rounded, with ties going to the even number.
            ' 10.5 becomes 10 and 9.75 becomes 10, while LblFontSize.Text still shows 10.5.
            TempSize = FontDialog1.Font.Size
            If FontDialog1.Font.Style = FontStyle.Regular Then
                LblFontStyle.Text = "보통"
                LblFontStyle.Tag = "0"
                TempStyle = System.Drawing.FontStyle.Regular
            ElseIf FontDialog1.Font.Style = FontStyle.Bold Then
                LblFontStyle.Text = "굵게"
                LblFontStyle.Tag = "1"
                TempStyle = System.Drawing.FontStyle.Bold
            ElseIf FontDialog1.Font.Style = FontStyle.Italic Then
                LblFontStyle.Text = "기울임"
                LblFontStyle.Tag = "2"
                TempStyle = System.Drawing.FontStyle.Italic

            ElseIf FontDialog1.Font.Style = (FontStyle.Bold Or FontStyle.Italic) Then
                LblFontStyle.Text = "굵게기울임"
                LblFontStyle.Tag = "3"
                TempStyle = (System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
            Else
                LblFontStyle.Text = "보통"
                LblFontStyle.Tag = "0"
                TempStyle = System.Drawing.FontStyle.Regular
            End If
            Dim tempFont As New Font(FontDialog1.Font.Name, TempSize, TempStyle)
            LblFontName.Font = tempFont
            LblFontStyle.Font = tempFont
            LblFontSize.Font = tempFont
        End If

    End Sub

End Class
