' Saves one row of per-field text values and two rows of per-field colors to table T_JusoName,
' telling the rows apart by the f_구분 column. Two shared click handlers let the user pick a color
' for any of 24 buttons in each color set. The chosen color is kept only in that button's
' BackColor until Save이름색깔 reads it. Save이름색깔 writes the three rows in turn, then calls the reload
' routines of this form and of frmJusoMain.
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Issues three separate UPDATE statements, one for each f_구분 row ('이름', '배경색', '글자색'), each
    ''' setting the same 24 per-field columns plus f_메모. They are not grouped together, so if a
    ''' later statement fails, the earlier ones have already been executed.
    ''' </summary>
    Private Sub Save이름색깔()
        Try

            ' Opens the connection only when the flag says it is not open, so db is ready before
            ' the first ExecuteNonQuery.
            If Db_Open_Plag = False Then DbOpen()

            ' Each text box value is trimmed and every single quote is doubled, which is the SQL
            ' string-literal escape. A value such as it's is therefore sent as 'it''s' rather than
            ' ending the literal early. The checkbox becomes '1' or '0' in f_테두리옵션, and f_메모
            ' always gets the fixed text '메모' in this row.
            Dim strSQL As String = "Update T_JusoName set f_그룹 = '" & Replace(Trim(txt그룹.Text), "'", "''") & _
                                   "',f_성명 = '" & Replace(Trim(txt성명.Text), "'", "''") & _
                                   "',f_직책 = '" & Replace(Trim(txt직책.Text), "'", "''") & _
                                   "',f_회사명 = '" & Replace(Trim(txt회사명.Text), "'", "''") & _
                                   "',f_부서 = '" & Replace(Trim(txt부서.Text), "'", "''") & _
                                   "',f_회사전화 = '" & Replace(Trim(txt회사전화.Text), "'", "''") & _
                                   "',f_자택전화 = '" & Replace(Trim(txt자택전화.Text), "'", "''") & _
                                   "',f_휴대폰 = '" & Replace(Trim(txt휴대폰.Text), "'", "''") & _
                                   "',f_팩스 = '" & Replace(Trim(txt팩스.Text), "'", "''") & _
                                   "',f_홈페이지 = '" & Replace(Trim(txt홈페이지.Text), "'", "''") & _
                                   "',f_이메일 = '" & Replace(Trim(txt이메일.Text), "'", "''") & _
                                   "',f_생일 = '" & Replace(Trim(txt생일.Text), "'", "''") & _
                                   "',f_기념일 = '" & Replace(Trim(txt기념일.Text), "'", "''") & _
                                   "',f_회사우편 = '" & Replace(Trim(txt회사우편.Text), "'", "''") & _
                                   "',f_회사주소 = '" & Replace(Trim(txt회사주소.Text), "'", "''") & _
                                   "',f_자택우편 = '" & Replace(Trim(txt자택우편.Text), "'", "''") & _
                                   "',f_자택주소 = '" & Replace(Trim(txt자택주소.Text), "'", "''") & _
                                   "',f_라벨인쇄 = '" & Replace(Trim(txt라벨인쇄.Text), "'", "''") & _
                                   "',f_사용자1 = '" & Replace(Trim(txt사용자1.Text), "'", "''") & _
                                   "',f_사용자2 = '" & Replace(Trim(txt사용자2.Text), "'", "''") & _
                                   "',f_사용자3 = '" & Replace(Trim(txt사용자3.Text), "'", "''") & _
                                   "',f_사용자4 = '" & Replace(Trim(txt사용자4.Text), "'", "''") & _
                                   "',f_사용자5 = '" & Replace(Trim(txt사용자5.Text), "'", "''") & _
                                   "',f_사용자6 = '" & Replace(Trim(txt사용자6.Text), "'", "''") & _
                                   "'," & ("f_테두리옵션 = '" & (IIf(chk테두리.Checked = True, "1", "0"))) & "'," & _
                                   "f_메모 = '메모'" & _
                                   "where f_구분 = '이름'"

            db.ExecuteNonQuery(strSQL)

            ' Colors are stored as the text of the signed ARGB integer. Str pads non-negative
            ' numbers with a leading space, which Trim removes: Color.Transparent gives 16777215,
            ' Str yields " 16777215", and the stored text is "16777215". An opaque color has alpha
            ' 255 and so is negative; opaque red gives -65536, which Str returns without padding.
            strSQL = "Update T_JusoName set f_그룹 = '" & Trim(Str(btn배경그룹.BackColor.ToArgb)) & _
                                   "',f_성명 = '" & Trim(Str(btn배경성명.BackColor.ToArgb)) & _
                                   "',f_직책 = '" & Trim(Str(btn배경직책.BackColor.ToArgb)) & _
                                   "',f_회사명 = '" & Trim(Str(btn배경회사명.BackColor.ToArgb)) & _
                                   "',f_부서 = '" & Trim(Str(btn배경부서.BackColor.ToArgb)) & _
                                   "',f_회사전화 = '" & Trim(Str(btn배경회사전화.BackColor.ToArgb)) & _
                                   "',f_자택전화 = '" & Trim(Str(btn배경자택전화.BackColor.ToArgb)) & _
                                   "',f_휴대폰 = '" & Trim(Str(btn배경휴대폰.BackColor.ToArgb)) & _
                                   "',f_팩스 = '" & Trim(Str(btn배경팩스.BackColor.ToArgb)) & _
                                   "',f_홈페이지 = '" & Trim(Str(btn배경홈페이지.BackColor.ToArgb)) & _
                                   "',f_이메일 = '" & Trim(Str(btn배경이메일.BackColor.ToArgb)) & _
                                   "',f_생일 = '" & Trim(Str(btn배경생일.BackColor.ToArgb)) & _
                                   "',f_기념일 = '" & Trim(Str(btn배경기념일.BackColor.ToArgb)) & _
                                   "',f_회사우편 = '" & Trim(Str(btn배경회사우편.BackColor.ToArgb)) & _
                                   "',f_회사주소 = '" & Trim(Str(btn배경회사주소.BackColor.ToArgb)) & _
                                   "',f_자택우편 = '" & Trim(Str(btn배경자택우편.BackColor.ToArgb)) & _
                                   "',f_자택주소 = '" & Trim(Str(btn배경자택주소.BackColor.ToArgb)) & _
                                   "',f_라벨인쇄 = '" & Trim(Str(btn배경라벨인쇄.BackColor.ToArgb)) & _
                                   "',f_사용자1 = '" & Trim(Str(btn배경사용자1.BackColor.ToArgb)) & _
                                   "',f_사용자2 = '" & Trim(Str(btn배경사용자2.BackColor.ToArgb)) & _
                                   "',f_사용자3 = '" & Trim(Str(btn배경사용자3.BackColor.ToArgb)) & _
                                   "',f_사용자4 = '" & Trim(Str(btn배경사용자4.BackColor.ToArgb)) & _
                                   "',f_사용자5 = '" & Trim(Str(btn배경사용자5.BackColor.ToArgb)) & _
                                   "',f_사용자6 = '" & Trim(Str(btn배경사용자6.BackColor.ToArgb)) & _
                                   "',f_메모 = '" & Trim(Str(btn배경사용자6.BackColor.ToArgb)) & _
                                   "'where f_구분 = '배경색'"

            db.ExecuteNonQuery(strSQL)

            ' Uses the same encoding as the background row, but reads the 글자 buttons and writes
            ' the row whose f_구분 is '글자색'. These buttons also keep their pick in BackColor, not
            ' ForeColor, so BackColor is what is read here.
            strSQL = "Update T_JusoName set f_그룹 = '" & Trim(Str(btn글자그룹.BackColor.ToArgb)) & _
                                   "',f_성명 = '" & Trim(Str(btn글자성명.BackColor.ToArgb)) & _
                                   "',f_직책 = '" & Trim(Str(btn글자직책.BackColor.ToArgb)) & _
                                   "',f_회사명 = '" & Trim(Str(btn글자회사명.BackColor.ToArgb)) & _
                                   "',f_부서 = '" & Trim(Str(btn글자부서.BackColor.ToArgb)) & _
                                   "',f_회사전화 = '" & Trim(Str(btn글자회사전화.BackColor.ToArgb)) & _
                                   "',f_자택전화 = '" & Trim(Str(btn글자자택전화.BackColor.ToArgb)) & _
                                   "',f_휴대폰 = '" & Trim(Str(btn글자휴대폰.BackColor.ToArgb)) & _
                                   "',f_팩스 = '" & Trim(Str(btn글자팩스.BackColor.ToArgb)) & _
                                   "',f_홈페이지 = '" & Trim(Str(btn글자홈페이지.BackColor.ToArgb)) & _
                                   "',f_이메일 = '" & Trim(Str(btn글자이메일.BackColor.ToArgb)) & _
                                   "',f_생일 = '" & Trim(Str(btn글자생일.BackColor.ToArgb)) & _
                                   "',f_기념일 = '" & Trim(Str(btn글자기념일.BackColor.ToArgb)) & _
                                   "',f_회사우편 = '" & Trim(Str(btn글자회사우편.BackColor.ToArgb)) & _
                                   "',f_회사주소 = '" & Trim(Str(btn글자회사주소.BackColor.ToArgb)) & _
                                   "',f_자택우편 = '" & Trim(Str(btn글자자택우편.BackColor.ToArgb)) & _
                                   "',f_자택주소 = '" & Trim(Str(btn글자자택주소.BackColor.ToArgb)) & _
                                   "',f_라벨인쇄 = '" & Trim(Str(btn글자라벨인쇄.BackColor.ToArgb)) & _
                                   "',f_사용자1 = '" & Trim(Str(btn글자사용자1.BackColor.ToArgb)) & _
                                   "',f_사용자2 = '" & Trim(Str(btn글자사용자2.BackColor.ToArgb)) & _
                                   "',f_사용자3 = '" & Trim(Str(btn글자사용자3.BackColor.ToArgb)) & _
                                   "',f_사용자4 = '" & Trim(Str(btn글자사용자4.BackColor.ToArgb)) & _
                                   "',f_사용자5 = '" & Trim(Str(btn글자사용자5.BackColor.ToArgb)) & _
                                   "',f_사용자6 = '" & Trim(Str(btn글자사용자6.BackColor.ToArgb)) & _
                                   "',f_메모 = '" & Trim(Str(btn글자사용자6.BackColor.ToArgb)) & _
                                   "'where f_구분 = '글자색'"

            db.ExecuteNonQuery(strSQL)


            ' The reloads run only after all three updates have succeeded. If any update throws,
            ' control jumps to the Catch and none of these calls are made.
            Call frm이름색깔로드()
            frmJusoMain.frm이름색깔위치로드()
            frmJusoMain.cmb검색조회()

        Catch ex As Exception
            ' Any failure, including one from DbOpen or from the reload calls, is shown in a
            ' message box titled with the form's caption. The method then returns without
            ' rethrowing.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Shared handler for all 24 background-color buttons. The sender identifies which button was
    ''' clicked, and that button's own BackColor is where the pick is kept until Save이름색깔 writes it.
    ''' </summary>
    Private Sub btn배경그룹_Click(sender As Object, e As EventArgs) _
        Handles btn배경사용자6.Click, btn배경사용자5.Click, btn배경사용자4.Click, btn배경사용자3.Click, btn배경사용자2.Click,
                btn배경사용자1.Click, btn배경라벨인쇄.Click, btn배경회사주소.Click, btn배경회사우편.Click, btn배경자택주소.Click,
                btn배경자택우편.Click, btn배경기념일.Click, btn배경생일.Click, btn배경이메일.Click, btn배경홈페이지.Click, btn배경팩스.Click,
                btn배경휴대폰.Click, btn배경자택전화.Click, btn배경회사전화.Click, btn배경부서.Click, btn배경회사명.Click, btn배경직책.Click,
                btn배경성명.Click, btn배경그룹.Click
        Try
            ' Cancelling the dialog leaves the button unchanged. The same colordialog instance
            ' serves both handlers, and a ColorDialog keeps its Color between showings. It
            ' therefore opens on the last color picked, not on the clicked button's current color.
            If colordialog.ShowDialog = DialogResult.OK Then CType(sender, Button).BackColor = colordialog.Color

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the 24 text-color buttons, whose picks are later written to the '글자색' row.
    ''' </summary>
    Private Sub btn글자그룹_Click(sender As Object, e As EventArgs) _
        Handles btn글자사용자6.Click, btn글자사용자5.Click, btn글자사용자4.Click, btn글자사용자3.Click, btn글자사용자2.Click,
                btn글자사용자1.Click, btn글자라벨인쇄.Click, btn글자회사주소.Click, btn글자회사우편.Click, btn글자자택주소.Click,
                btn글자자택우편.Click, btn글자기념일.Click, btn글자생일.Click, btn글자이메일.Click, btn글자홈페이지.Click, btn글자팩스.Click,
                btn글자휴대폰.Click, btn글자자택전화.Click, btn글자회사전화.Click, btn글자부서.Click, btn글자회사명.Click, btn글자직책.Click,
                btn글자성명.Click, btn글자그룹.Click
        Try
            If colordialog.ShowDialog = DialogResult.OK Then CType(sender, Button).BackColor = colordialog.Color

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

End Class
