' Keeps the width of each field's moving label in step with that field's "short" checkbox and
' combo box. One shared handler receives CheckedChanged from all 22 short checkboxes and finds the
' field by the sender's control name. It then reads the matching combo box's SelectedIndex. An
' index below 6 forces width W_3 whatever the checkbox state; otherwise the checkbox picks W_1
' when checked and W_2 when unchecked. The address field drives two labels, and a separate button
' closes the form.
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A single handler serves every short checkbox, so adding a field means adding both its
    ''' control to this Handles list and a matching Case below; either one alone does nothing for
    ''' the new field.
    ''' </summary>
    Private Sub chk짧게그룹_CheckedChanged(sender As Object, e As EventArgs) Handles _
        chk짧게그룹.CheckedChanged, chk짧게성명.CheckedChanged, chk짧게직책.CheckedChanged, chk짧게회사명.CheckedChanged, chk짧게부서.CheckedChanged,
        chk짧게회사전화.CheckedChanged, chk짧게자택전화.CheckedChanged, chk짧게휴대폰.CheckedChanged, chk짧게팩스.CheckedChanged, chk짧게홈페이지.CheckedChanged,
        chk짧게이메일.CheckedChanged, chk짧게생일.CheckedChanged, chk짧게기념일.CheckedChanged, chk짧게우편.CheckedChanged, chk짧게주소.CheckedChanged,
        chk짧게라벨인쇄.CheckedChanged, chk짧게사용자1.CheckedChanged, chk짧게사용자2.CheckedChanged, chk짧게사용자3.CheckedChanged, chk짧게사용자4.CheckedChanged,
        chk짧게사용자5.CheckedChanged, chk짧게사용자6.CheckedChanged
        ' The implicit narrowing from Object to CheckBox compiles only with Option Strict Off. It
        ' raises InvalidCastException if anything other than a CheckBox is ever wired to this
        ' handler.
        Dim sender2 As CheckBox = sender
        ' Dispatch compares the control's Name string, so renaming a checkbox in the designer
        ' without changing its Case text leaves that box silently unmatched, because Select Case
        ' has no Case Else.
        Select Case sender2.Name
            Case "chk짧게그룹"
                ' SelectedIndex is -1 when nothing is selected, so an empty combo also falls into
                ' this branch. For example, index 3 gives W_3 whether the box is checked or not,
                ' while index 7 gives W_1 if checked and W_2 if not.
                If Me.cmb그룹.SelectedIndex < 6 Then
                    Me.Lbl이동그룹.Width = W_3
                Else
                    ' IIf evaluates both W_1 and W_2 and returns Object, which is converted to the
                    ' Integer Width on assignment.
                    Me.Lbl이동그룹.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게성명"
                If Me.cmb성명.SelectedIndex < 6 Then
                    Me.Lbl이동성명.Width = W_3
                Else
                    Me.Lbl이동성명.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게직책"
                If Me.cmb직책.SelectedIndex < 6 Then
                    Me.Lbl이동직책.Width = W_3
                Else
                    Me.Lbl이동직책.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게회사명"
                If Me.cmb회사명.SelectedIndex < 6 Then
                    Me.Lbl이동회사명.Width = W_3
                Else
                    Me.Lbl이동회사명.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게부서"
                If Me.cmb부서.SelectedIndex < 6 Then
                    Me.Lbl이동부서.Width = W_3
                Else
                    Me.Lbl이동부서.Width = IIf(sender2.Checked, W_1, W_2)
                End If

            ' The phone, fax, homepage, e-mail, date, postal and label fields repeat the same
            ' rule, each tied only to its own combo box and label.
            Case "chk짧게회사전화"
                If Me.cmb회사전화.SelectedIndex < 6 Then
                    Me.Lbl이동회사전화.Width = W_3
                Else
                    Me.Lbl이동회사전화.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게자택전화"
                If Me.cmb자택전화.SelectedIndex < 6 Then
                    Me.Lbl이동자택전화.Width = W_3
                Else
                    Me.Lbl이동자택전화.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게휴대폰"
                If Me.cmb휴대폰.SelectedIndex < 6 Then
                    Me.Lbl이동휴대폰.Width = W_3
                Else
                    Me.Lbl이동휴대폰.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게팩스"
                If Me.cmb팩스.SelectedIndex < 6 Then
                    Me.Lbl이동팩스.Width = W_3
                Else
                    Me.Lbl이동팩스.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게홈페이지"
                If Me.cmb홈페이지.SelectedIndex < 6 Then
                    Me.Lbl이동홈페이지.Width = W_3
                Else
                    Me.Lbl이동홈페이지.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게이메일"
                If Me.cmb이메일.SelectedIndex < 6 Then
                    Me.Lbl이동이메일.Width = W_3
                Else
                    Me.Lbl이동이메일.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게생일"
                If Me.cmb생일.SelectedIndex < 6 Then
                    Me.Lbl이동생일.Width = W_3
                Else
                    Me.Lbl이동생일.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게기념일"
                If Me.cmb기념일.SelectedIndex < 6 Then
                    Me.Lbl이동기념일.Width = W_3
                Else
                    Me.Lbl이동기념일.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게우편"
                If Me.cmb우편.SelectedIndex < 6 Then
                    Me.Lbl이동우편.Width = W_3
                Else
                    Me.Lbl이동우편.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            ' The address field is the only case here that resizes two labels, a and b, and they
            ' always receive the same width.
            Case "chk짧게주소"
                If Me.cmb주소.SelectedIndex < 6 Then
                    ' Both address labels are set in the index-below-6 branch so the pair never
                    ' ends up with mismatched widths.
                    Me.Lbl이동주소a.Width = W_3
                    Me.Lbl이동주소b.Width = W_3
                Else
                    ' Checked state is read again for each label. Both calls see the same
                    ' sender2.Checked value, so the a and b labels stay equal.
                    Me.Lbl이동주소a.Width = IIf(sender2.Checked, W_1, W_2)
                    Me.Lbl이동주소b.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게라벨인쇄"
                If Me.cmb라벨인쇄.SelectedIndex < 6 Then
                    Me.Lbl이동라벨인쇄.Width = W_3
                Else
                    Me.Lbl이동라벨인쇄.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            ' The six user fields follow the same threshold of 6 on their own combo boxes, so a
            ' change to the threshold must be repeated in every Case.
            Case "chk짧게사용자1"
                If Me.cmb사용자1.SelectedIndex < 6 Then
                    Me.Lbl이동사용자1.Width = W_3
                Else
                    Me.Lbl이동사용자1.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게사용자2"
                If Me.cmb사용자2.SelectedIndex < 6 Then
                    Me.Lbl이동사용자2.Width = W_3
                Else
                    Me.Lbl이동사용자2.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게사용자3"
                If Me.cmb사용자3.SelectedIndex < 6 Then
                    Me.Lbl이동사용자3.Width = W_3
                Else
                    Me.Lbl이동사용자3.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게사용자4"
                If Me.cmb사용자4.SelectedIndex < 6 Then
                    Me.Lbl이동사용자4.Width = W_3
                Else
                    Me.Lbl이동사용자4.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게사용자5"
                If Me.cmb사용자5.SelectedIndex < 6 Then
                    Me.Lbl이동사용자5.Width = W_3
                Else
                    Me.Lbl이동사용자5.Width = IIf(sender2.Checked, W_1, W_2)
                End If
            Case "chk짧게사용자6"
                If Me.cmb사용자6.SelectedIndex < 6 Then
                    Me.Lbl이동사용자6.Width = W_3
                Else
                    Me.Lbl이동사용자6.Width = IIf(sender2.Checked, W_1, W_2)
                End If
        End Select
    End Sub

    Private Sub btn이동적용_Click(sender As Object, e As EventArgs) Handles btn이동적용.Click

    End Sub

    Private Sub btn위치초기화_Click(sender As Object, e As EventArgs) Handles btn위치초기화.Click

    End Sub

    ''' <summary>
    ''' Close on a form shown with Show disposes it. If the form was opened with ShowDialog, Close
    ''' only hides it and sets DialogResult to Cancel, leaving disposal to the caller.
    ''' </summary>
    Private Sub btn이동닫기_Click(sender As Object, e As EventArgs) Handles btn이동닫기.Click
        Me.Close()
    End Sub

    Private Sub lbl사용자3_Click(sender As Object, e As EventArgs) Handles lbl사용자3.Click

    End Sub

    Private Sub lbl사용자1_Click(sender As Object, e As EventArgs) Handles lbl사용자1.Click

    End Sub

    Private Sub lbl사용자2_Click(sender As Object, e As EventArgs) Handles lbl사용자2.Click

    End Sub

    Private Sub lbl사용자5_Click(sender As Object, e As EventArgs) Handles lbl사용자5.Click

    End Sub

    Private Sub lbl사용자6_Click(sender As Object, e As EventArgs) Handles lbl사용자6.Click

    End Sub

    Private Sub lbl사용자4_Click(sender As Object, e As EventArgs) Handles lbl사용자4.Click

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
