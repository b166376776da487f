' Fills label, combo box and check box controls on frmJusoname from the T_JusoName table, reading
' every row once through one data reader. Each row is routed by its f_구분 value. The "이름" row
' supplies caption text for two parallel label sets. The "위치" row is handed field by field to
' sub위치조정 together with each label and its matching combo box. The "길이" row sets a check state and
' a width for one check box per field. Rows are applied in the order the reader returns them, so
' when several rows share a kind, the last one read decides the result.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing

Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effects are on the form's controls. Nothing
    ''' is reset first, so controls for a kind that has no row keep whatever state they had before
    ''' the call.
    ''' </summary>
    Private Sub frm이동위치로드()
        ' When Db_Open_Plag is False, DbOpen is called first so that the query below runs on an
        ' opened connection; otherwise the existing one is reused.
        If Db_Open_Plag = False Then Call DbOpen()
        ' The query has no WHERE or ORDER BY, so every row of T_JusoName is read and the row order
        ' is whatever the provider returns.
        Dim RS As OleDbDataReader = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName")
        ' Read returns False once the rows run out, so an empty table skips the loop and leaves
        ' every control unchanged. A row whose f_구분 matches none of the three literals falls
        ' through every branch and is ignored.
        Do Until RS.Read = False
            ' The first label set (Lbl이동…) and the second set (lbl이동…2) receive the same column
            ' values, so both show identical text except for the address labels.
            If RS("f_구분") = "이름" Then
                Lbl이동그룹.Text = RS("f_그룹")
                Lbl이동성명.Text = RS("f_성명")
                Lbl이동직책.Text = RS("f_직책")
                Lbl이동회사명.Text = RS("f_회사명")
                Lbl이동부서.Text = RS("f_부서")
                Lbl이동회사전화.Text = RS("f_회사전화")
                Lbl이동자택전화.Text = RS("f_자택전화")
                Lbl이동휴대폰.Text = RS("f_휴대폰")
                Lbl이동팩스.Text = RS("f_팩스")
                Lbl이동홈페이지.Text = RS("f_홈페이지")
                Lbl이동이메일.Text = RS("f_이메일")
                Lbl이동생일.Text = RS("f_생일")
                Lbl이동기념일.Text = RS("f_기념일")
                Lbl이동우편.Text = RS("f_회사우편")
                ' Both first-set address labels read f_회사주소, and the appended digit keeps the two
                ' captions apart: for example, a stored value of "Addr" shows as "Addr1" here and
                ' "Addr2" on the next line.
                Lbl이동주소a.Text = RS("f_회사주소") & "1"
                Lbl이동주소b.Text = RS("f_회사주소") & "2"
                Lbl이동라벨인쇄.Text = RS("f_라벨인쇄")
                Lbl이동사용자1.Text = RS("f_사용자1")
                Lbl이동사용자2.Text = RS("f_사용자2")
                Lbl이동사용자3.Text = RS("f_사용자3")
                Lbl이동사용자4.Text = RS("f_사용자4")
                Lbl이동사용자5.Text = RS("f_사용자5")
                Lbl이동사용자6.Text = RS("f_사용자6")

                ' The second set repeats the assignments above field for field. Any field added to
                ' the first set must also be added here, or the two sets will drift apart.
                lbl이동그룹2.Text = RS("f_그룹")
                lbl이동성명2.Text = RS("f_성명")
                lbl이동직책2.Text = RS("f_직책")
                lbl이동회사명2.Text = RS("f_회사명")
                lbl이동부서2.Text = RS("f_부서")
                lbl이동회사전화2.Text = RS("f_회사전화")
                lbl이동자택전화2.Text = RS("f_자택전화")
                lbl이동휴대폰2.Text = RS("f_휴대폰")
                lbl이동팩스2.Text = RS("f_팩스")
                lbl이동홈페이지2.Text = RS("f_홈페이지")
                lbl이동이메일2.Text = RS("f_이메일")
                lbl이동생일2.Text = RS("f_생일")
                lbl이동기념일2.Text = RS("f_기념일")
                lbl이동우편2.Text = RS("f_회사우편")
                ' The second set has a single address label, so it only gets the "1" suffix and
                ' has no counterpart to Lbl이동주소b.
                lbl이동주소2.Text = RS("f_회사주소") & "1"
                lbl이동라벨인쇄2.Text = RS("f_라벨인쇄")
                lbl이동사용자12.Text = RS("f_사용자1")
                lbl이동사용자22.Text = RS("f_사용자2")
                lbl이동사용자32.Text = RS("f_사용자3")
                lbl이동사용자42.Text = RS("f_사용자4")
                lbl이동사용자52.Text = RS("f_사용자5")
                lbl이동사용자62.Text = RS("f_사용자6")

            ElseIf RS("f_구분") = "위치" Then
                ' Each call passes a first-set label, its combo box and this row's value for that
                ' field. The second label set and the check boxes are not touched in this branch.
                sub위치조정(Lbl이동그룹, cmb그룹, RS("f_그룹"))
                sub위치조정(Lbl이동성명, cmb성명, RS("f_성명"))
                sub위치조정(Lbl이동직책, cmb직책, RS("f_직책"))
                sub위치조정(Lbl이동회사명, cmb회사명, RS("f_회사명"))
                sub위치조정(Lbl이동부서, cmb부서, RS("f_부서"))
                sub위치조정(Lbl이동회사전화, cmb회사전화, RS("f_회사전화"))
                sub위치조정(Lbl이동자택전화, cmb자택전화, RS("f_자택전화"))
                sub위치조정(Lbl이동휴대폰, cmb휴대폰, RS("f_휴대폰"))
                sub위치조정(Lbl이동팩스, cmb팩스, RS("f_팩스"))
                sub위치조정(Lbl이동홈페이지, cmb홈페이지, RS("f_홈페이지"))
                sub위치조정(Lbl이동이메일, cmb이메일, RS("f_이메일"))
                sub위치조정(Lbl이동생일, cmb생일, RS("f_생일"))
                sub위치조정(Lbl이동기념일, cmb기념일, RS("f_기념일"))
                sub위치조정(Lbl이동우편, cmb우편, RS("f_회사우편"))
                ' The combo box names do not always mirror the column names: cmb우편 pairs with
                ' f_회사우편 and cmb주소 with f_회사주소.
                sub위치조정(Lbl이동주소a, cmb주소, RS("f_회사주소"))
                ' Lbl이동주소b is paired with cmb주소b and takes f_자택주소 here, whereas the "이름" branch
                ' filled the same label's text from f_회사주소.
                sub위치조정(Lbl이동주소b, cmb주소b, RS("f_자택주소"))
                sub위치조정(Lbl이동라벨인쇄, cmb라벨인쇄, RS("f_라벨인쇄"))
                sub위치조정(Lbl이동사용자1, cmb사용자1, RS("f_사용자1"))
                sub위치조정(Lbl이동사용자2, cmb사용자2, RS("f_사용자2"))
                sub위치조정(Lbl이동사용자3, cmb사용자3, RS("f_사용자3"))
                sub위치조정(Lbl이동사용자4, cmb사용자4, RS("f_사용자4"))
                sub위치조정(Lbl이동사용자5, cmb사용자5, RS("f_사용자5"))
                sub위치조정(Lbl이동사용자6, cmb사용자6, RS("f_사용자6"))
            ElseIf RS("f_구분") = "길이" Then
                ' Every field below follows one rule. After Trim, a value of exactly "0" checks
                ' the box and sets its width to W_1; anything else unchecks it and sets W_2. For
                ' example, " 0 " trims to "0" and checks, while "00" or "1" unchecks.
                If Trim(RS("f_그룹")) = "0" Then
                    chk짧게그룹.Checked = True
                    chk짧게그룹.Width = W_1
                Else
                    chk짧게그룹.Checked = False
                    chk짧게그룹.Width = W_2
                End If

                If Trim(RS("f_성명")) = "0" Then
                    chk짧게성명.Checked = True
                    chk짧게성명.Width = W_1
                Else
                    chk짧게성명.Checked = False
                    chk짧게성명.Width = W_2
                End If

                If Trim(RS("f_직책")) = "0" Then
                    chk짧게직책.Checked = True
                    chk짧게직책.Width = W_1
                Else
                    chk짧게직책.Checked = False
                    chk짧게직책.Width = W_2
                End If

                If Trim(RS("f_회사명")) = "0" Then
                    chk짧게회사명.Checked = True
                    chk짧게회사명.Width = W_1
                Else
                    chk짧게회사명.Checked = False
                    chk짧게회사명.Width = W_2
                End If

                If Trim(RS("f_부서")) = "0" Then
                    chk짧게부서.Checked = True
                    chk짧게부서.Width = W_1
                Else
                    chk짧게부서.Checked = False
                    chk짧게부서.Width = W_2
                End If

                If Trim(RS("f_회사전화")) = "0" Then
                    chk짧게회사전화.Checked = True
                    chk짧게회사전화.Width = W_1
                Else
                    chk짧게회사전화.Checked = False
                    chk짧게회사전화.Width = W_2
                End If

                If Trim(RS("f_자택전화")) = "0" Then
                    chk짧게자택전화.Checked = True
                    chk짧게자택전화.Width = W_1
                Else
                    chk짧게자택전화.Checked = False
                    chk짧게자택전화.Width = W_2
                End If

                If Trim(RS("f_휴대폰")) = "0" Then
                    chk짧게휴대폰.Checked = True
                    chk짧게휴대폰.Width = W_1
                Else
                    chk짧게휴대폰.Checked = False
                    chk짧게휴대폰.Width = W_2
                End If

                If Trim(RS("f_팩스")) = "0" Then
                    chk짧게팩스.Checked = True
                    chk짧게팩스.Width = W_1
                Else
                    chk짧게팩스.Checked = False
                    chk짧게팩스.Width = W_2
                End If

                If Trim(RS("f_홈페이지")) = "0" Then
                    chk짧게홈페이지.Checked = True
                    chk짧게홈페이지.Width = W_1
                Else
                    chk짧게홈페이지.Checked = False
                    chk짧게홈페이지.Width = W_2
                End If

                If Trim(RS("f_이메일")) = "0" Then
                    chk짧게이메일.Checked = True
                    chk짧게이메일.Width = W_1
                Else
                    chk짧게이메일.Checked = False
                    chk짧게이메일.Width = W_2
                End If

                If Trim(RS("f_생일")) = "0" Then
                    chk짧게생일.Checked = True
                    chk짧게생일.Width = W_1
                Else
                    chk짧게생일.Checked = False
                    chk짧게생일.Width = W_2
                End If

                If Trim(RS("f_기념일")) = "0" Then
                    chk짧게기념일.Checked = True
                    chk짧게기념일.Width = W_1
                Else
                    chk짧게기념일.Checked = False
                    chk짧게기념일.Width = W_2
                End If

                If Trim(RS("f_회사우편")) = "0" Then
                    chk짧게우편.Checked = True
                    chk짧게우편.Width = W_1
                Else
                    chk짧게우편.Checked = False
                    chk짧게우편.Width = W_2
                End If

                ' Only f_회사주소 drives the single address check box. f_자택주소 is not tested in this
                ' branch, so Lbl이동주소b gets no separate length setting.
                If Trim(RS("f_회사주소")) = "0" Then
                    chk짧게주소.Checked = True
                    chk짧게주소.Width = W_1
                Else
                    chk짧게주소.Checked = False
                    chk짧게주소.Width = W_2
                End If

                ' The label-print field uses the same "0" test, so it gets a check box and width
                ' like the data fields.
                If Trim(RS("f_라벨인쇄")) = "0" Then
                    chk짧게라벨인쇄.Checked = True
                    chk짧게라벨인쇄.Width = W_1
                Else
                    chk짧게라벨인쇄.Checked = False
                    chk짧게라벨인쇄.Width = W_2
                End If

                If Trim(RS("f_사용자1")) = "0" Then
                    chk짧게사용자1.Checked = True
                    chk짧게사용자1.Width = W_1
                Else
                    chk짧게사용자1.Checked = False
                    chk짧게사용자1.Width = W_2
                End If

                If Trim(RS("f_사용자2")) = "0" Then
                    chk짧게사용자2.Checked = True
                    chk짧게사용자2.Width = W_1
                Else
                    chk짧게사용자2.Checked = False
                    chk짧게사용자2.Width = W_2
                End If

                If Trim(RS("f_사용자3")) = "0" Then
                    chk짧게사용자3.Checked = True
                    chk짧게사용자3.Width = W_1
                Else
                    chk짧게사용자3.Checked = False
                    chk짧게사용자3.Width = W_2
                End If

                If Trim(RS("f_사용자4")) = "0" Then
                    chk짧게사용자4.Checked = True
                    chk짧게사용자4.Width = W_1
                Else
                    chk짧게사용자4.Checked = False
                    chk짧게사용자4.Width = W_2
                End If

                If Trim(RS("f_사용자5")) = "0" Then
                    chk짧게사용자5.Checked = True
                    chk짧게사용자5.Width = W_1
                Else
                    chk짧게사용자5.Checked = False
                    chk짧게사용자5.Width = W_2
                End If

                ' This is the last field test. A new field needs its own block here, as well as
                ' entries in the two branches above and a column in the query.
                If Trim(RS("f_사용자6")) = "0" Then
                    chk짧게사용자6.Checked = True
                    chk짧게사용자6.Width = W_1
                Else
                    chk짧게사용자6.Checked = False
                    chk짧게사용자6.Width = W_2
                End If
            End If
        Loop
        ' The reader is closed only after the loop has applied every row.
        RS.Close()
    End Sub

End Class
