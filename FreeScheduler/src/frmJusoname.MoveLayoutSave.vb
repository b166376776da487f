' Saves per-field settings from the form's combo boxes and check boxes into T_JusoName, then
' reloads those settings here and on frmJusoMain. Save위치 opens the shared connection when
' Db_Open_Plag is False and runs three UPDATE statements keyed on the f_구분 values 위치, 길이 and 탭순서.
' All three statements set the same list of columns, each filled from a different property of the
' matching controls. The two reload routines are called only after all three updates have run
' without an exception.
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The statements run one after another, so an exception stops the remaining updates and both
    ''' reloads, and nothing here undoes updates that already ran.
    ''' </summary>
    Private Sub Save위치()
        Try
            ' DbOpen is skipped when the flag already reads True, so the existing db connection is
            ' reused.
            If Db_Open_Plag = False Then DbOpen()
            ' The 위치 row takes each combo box's displayed text. Single quotes are doubled so the
            ' text stays inside its SQL literal; for example, O'Neil is written as 'O''Neil'. The
            ' only filter is f_구분, so every row carrying that value is updated.
            Dim strSQL As String = "Update T_JusoName set f_그룹 = '" & cmb그룹.Text.Replace("'", "''") _
                & "',f_성명 = '" & cmb성명.Text.Replace("'", "''") _
                & "',f_직책 = '" & cmb직책.Text.Replace("'", "''") _
                & "',f_회사명 = '" & cmb회사명.Text.Replace("'", "''") _
                & "',f_부서 = '" & cmb부서.Text.Replace("'", "''") _
                & "',f_회사전화 = '" & cmb회사전화.Text.Replace("'", "''") _
                & "',f_자택전화 = '" & cmb자택전화.Text.Replace("'", "''") _
                & "',f_휴대폰 = '" & cmb휴대폰.Text.Replace("'", "''") _
                & "',f_팩스 = '" & cmb팩스.Text.Replace("'", "''") _
                & "',f_홈페이지 = '" & cmb홈페이지.Text.Replace("'", "''") _
                & "',f_이메일 = '" & cmb이메일.Text.Replace("'", "''") _
                & "',f_생일 = '" & cmb생일.Text.Replace("'", "''") _
                & "',f_기념일 = '" & cmb기념일.Text.Replace("'", "''") _
                & "',f_회사우편 = '" & cmb우편.Text.Replace("'", "''") _
                & "',f_회사주소 = '" & cmb주소.Text.Replace("'", "''") _
                & "',f_자택우편 = '" & cmb우편.Text.Replace("'", "''") _
                & "',f_자택주소 = '" & cmb주소b.Text.Replace("'", "''") _
                & "',f_라벨인쇄 = '" & cmb라벨인쇄.Text.Replace("'", "''") _
                & "',f_사용자1 = '" & cmb사용자1.Text.Replace("'", "''") _
                & "',f_사용자2 = '" & cmb사용자2.Text.Replace("'", "''") _
                & "',f_사용자3 = '" & cmb사용자3.Text.Replace("'", "''") _
                & "',f_사용자4 = '" & cmb사용자4.Text.Replace("'", "''") _
                & "',f_사용자5 = '" & cmb사용자5.Text.Replace("'", "''") _
                & "',f_사용자6 = '" & cmb사용자6.Text.Replace("'", "''") _
                & "'where f_구분 = '" & "위치" & "'"
            ' This runs first, so the 길이 and 탭순서 rows are left unchanged if this update fails.
            db.ExecuteNonQuery(strSQL)

            ' The 길이 row stores one flag per field. IIf gives "0" when the matching 짧게 check box
            ' is checked and "1" when it is not, so a checked chk짧게성명 writes f_성명 = '0'.
            strSQL = "Update T_JusoName set f_그룹 = '" + IIf(chk짧게그룹.Checked, "0", "1") + "'," _
                & "f_성명 = '" + IIf(chk짧게성명.Checked, "0", "1") + "'," _
                & "f_직책 = '" + IIf(chk짧게직책.Checked, "0", "1") + "'," _
                & "f_회사명 = '" + IIf(chk짧게회사명.Checked, "0", "1") + "'," _
                & "f_부서 = '" + IIf(chk짧게부서.Checked, "0", "1") + "'," _
                & "f_회사전화 = '" + IIf(chk짧게회사전화.Checked, "0", "1") + "'," _
                & "f_자택전화 = '" + IIf(chk짧게자택전화.Checked, "0", "1") + "'," _
                & "f_휴대폰 = '" + IIf(chk짧게휴대폰.Checked, "0", "1") + "'," _
                & "f_팩스 = '" + IIf(chk짧게팩스.Checked, "0", "1") + "'," _
                & "f_홈페이지 = '" + IIf(chk짧게홈페이지.Checked, "0", "1") + "'," _
                & "f_이메일 = '" + IIf(chk짧게이메일.Checked, "0", "1") + "'," _
                & "f_생일 = '" + IIf(chk짧게생일.Checked, "0", "1") + "'," _
                & "f_기념일 = '" + IIf(chk짧게기념일.Checked, "0", "1") + "'," _
                & "f_회사우편 = '" + IIf(chk짧게우편.Checked, "0", "1") + "'," _
                & "f_회사주소 = '" + IIf(chk짧게주소.Checked, "0", "1") + "'," _
                & "f_자택우편 = '" + IIf(chk짧게우편.Checked, "0", "1") + "'," _
                & "f_자택주소 = '" + IIf(chk짧게주소.Checked, "0", "1") + "'," _
                & "f_라벨인쇄 = '" + IIf(chk짧게라벨인쇄.Checked, "0", "1") + "'," _
                & "f_사용자1 = '" + IIf(chk짧게사용자1.Checked, "0", "1") + "'," _
                & "f_사용자2 = '" + IIf(chk짧게사용자2.Checked, "0", "1") + "'," _
                & "f_사용자3 = '" + IIf(chk짧게사용자3.Checked, "0", "1") + "'," _
                & "f_사용자4 = '" + IIf(chk짧게사용자4.Checked, "0", "1") + "'," _
                & "f_사용자5 = '" + IIf(chk짧게사용자5.Checked, "0", "1") + "'," _
                & "f_사용자6 = '" + IIf(chk짧게사용자6.Checked, "0", "1") + "'" _
                & "where f_구분 = '" & "길이" & "'"
            db.ExecuteNonQuery(strSQL)

            ' The 탭순서 row copies each combo box's Tag into the matching column, in the same column
            ' order as the two statements above.
            strSQL = "Update T_JusoName set f_그룹 = '" + cmb그룹.Tag + "'," _
                & "f_성명 = '" + cmb성명.Tag + "'," _
                & "f_직책 = '" + cmb직책.Tag + "'," _
                & "f_회사명 = '" + cmb회사명.Tag + "'," _
                & "f_부서 = '" + cmb부서.Tag + "'," _
                & "f_회사전화 = '" + cmb회사전화.Tag + "'," _
                & "f_자택전화 = '" + cmb자택전화.Tag + "'," _
                & "f_휴대폰 = '" + cmb휴대폰.Tag + "'," _
                & "f_팩스 = '" + cmb팩스.Tag + "'," _
                & "f_홈페이지 = '" + cmb홈페이지.Tag + "'," _
                & "f_이메일 = '" + cmb이메일.Tag + "'," _
                & "f_생일 = '" + cmb생일.Tag + "'," _
                & "f_기념일 = '" + cmb기념일.Tag + "'," _
                & "f_회사우편 = '" + cmb우편.Tag + "'," _
                & "f_회사주소 = '" + cmb주소.Tag + "'," _
                & "f_자택우편 = '" + cmb우편.Tag + "'," _
                & "f_자택주소 = '" + cmb주소b.Tag + "'," _
                & "f_라벨인쇄 = '" + cmb라벨인쇄.Tag + "'," _
                & "f_사용자1 = '" + cmb사용자1.Tag + "'," _
                & "f_사용자2 = '" + cmb사용자2.Tag + "'," _
                & "f_사용자3 = '" + cmb사용자3.Tag + "'," _
                & "f_사용자4 = '" + cmb사용자4.Tag + "'," _
                & "f_사용자5 = '" + cmb사용자5.Tag + "'," _
                & "f_사용자6 = '" + cmb사용자6.Tag + "'" _
                & "where f_구분 = '" & "탭순서" & "'"
            db.ExecuteNonQuery(strSQL)

            ' The reloads run only after all three updates have finished, so both forms reload
            ' once the table holds the new values.
            frm이름색깔로드()
            frmJusoMain.frm이름색깔위치로드()
        Catch ex As Exception
            ' Shows the error text under the form's caption and returns without rethrowing, so
            ' callers are not told that saving failed.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

End Class
