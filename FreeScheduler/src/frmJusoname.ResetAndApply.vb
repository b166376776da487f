' Restores the caption text, colors and borders of this form's field labels to fixed defaults,
' checks that the edited captions are distinct before calling Save이름색깔, and answers a third button
' with a notice only. The reset handler gives each txt box and its matching Lbl/lbl label the same
' caption. It also gives each btn배경 button the same color value as its label's background, and
' each btn글자 button the same value as its label's ForeColor, so buttons and labels agree after a
' reset. Option Strict Off lets the string color values reach Color.FromArgb, which takes an
' Integer; with Option Strict On those calls would not compile.
Option Strict Off

Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Resets every caption text box and label to its default wording, sets the colors to two fixed
	''' background values and one foreground value, and removes the label borders. All assignments
	''' run inside one Try, so if one throws, the earlier ones stay applied and the form is left
	''' partly reset; the user then sees the exception message with the form caption as the title.
	''' </summary>
	Private Sub btn초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn초기화.Click
		Try
            ' Each text box gets exactly the same string as its label below, keeping the editable
            ' caption and the shown label in step; btn적용 later compares these text box values
            ' against each other.
            txt그룹.Text = "그    룹"
            txt성명.Text = "성    명"
            txt직책.Text = "직    책"
            txt회사명.Text = "회 사 명"
            txt부서.Text = "부    서"
            txt회사전화.Text = "전화(회사)"
            txt자택전화.Text = "전화(자택)"
            txt휴대폰.Text = "휴 대 폰"
            txt팩스.Text = "팩    스"
            txt홈페이지.Text = "홈페이지"
            txt이메일.Text = "이 메 일"
            txt생일.Text = "생    일"
            txt기념일.Text = "결혼기념일"
            txt회사우편.Text = "회사우편"
            txt회사주소.Text = "회사주소"
            txt자택우편.Text = "자택우편"
            txt자택주소.Text = "자택주소"
            txt라벨인쇄.Text = "라벨인쇄"
            txt사용자1.Text = "사용자1"
            txt사용자2.Text = "사용자2"
            txt사용자3.Text = "사용자3"
            txt사용자4.Text = "사용자4"
            txt사용자5.Text = "사용자5"
            txt사용자6.Text = "사용자6"
            txt사용자6.Text = "메   모"

            Lbl그룹.Text = "그    룹"
            Lbl성명.Text = "성    명"
            Lbl직책.Text = "직    책"
            Lbl회사명.Text = "회 사 명"
            Lbl부서.Text = "부    서"
            Lbl회사전화.Text = "전화(회사)"
            Lbl자택전화.Text = "전화(자택)"
            Lbl휴대폰.Text = "휴 대 폰"
            Lbl팩스.Text = "팩    스"
            Lbl홈페이지.Text = "홈페이지"
            Lbl이메일.Text = "이 메 일"
            Lbl생일.Text = "생    일"
            Lbl기념일.Text = "결혼기념일"
            Lbl회사우편.Text = "회사우편"
            Lbl회사주소.Text = "회사주소"
            lbl자택우편.Text = "자택우편"
            lbl자택주소.Text = "자택주소"
            lbl라벨인쇄.Text = "라벨인쇄"
            lbl사용자1.Text = "사용자1"
            lbl사용자2.Text = "사용자2"
            lbl사용자3.Text = "사용자3"
            lbl사용자4.Text = "사용자4"
            lbl사용자5.Text = "사용자5"
            lbl사용자6.Text = "사용자6"
            lbl사용자6.Text = "메   모"

            ' Background swatch buttons take the same value as the label backgrounds set next. The
            ' 그룹 through 이메일 rows and the 자택우편/자택주소 rows share one value, while 생일 through 회사주소,
            ' 라벨인쇄 and 사용자1 to 사용자6 share the other.
            btn배경그룹.BackColor = Color.FromArgb("-16744448")
            btn배경성명.BackColor = Color.FromArgb("-16744448")
            btn배경직책.BackColor = Color.FromArgb("-16744448")
            btn배경회사명.BackColor = Color.FromArgb("-16744448")
            btn배경부서.BackColor = Color.FromArgb("-16744448")
            btn배경회사전화.BackColor = Color.FromArgb("-16744448")
            btn배경자택전화.BackColor = Color.FromArgb("-16744448")
            btn배경휴대폰.BackColor = Color.FromArgb("-16744448")
            btn배경팩스.BackColor = Color.FromArgb("-16744448")
            btn배경홈페이지.BackColor = Color.FromArgb("-16744448")
            btn배경이메일.BackColor = Color.FromArgb("-16744448")
            btn배경생일.BackColor = Color.FromArgb("-16776961")
            btn배경기념일.BackColor = Color.FromArgb("-16776961")
            btn배경회사우편.BackColor = Color.FromArgb("-16776961")
            btn배경회사주소.BackColor = Color.FromArgb("-16776961")
            btn배경자택우편.BackColor = Color.FromArgb("-16744448")
            btn배경자택주소.BackColor = Color.FromArgb("-16744448")
            btn배경라벨인쇄.BackColor = Color.FromArgb("-16776961")
            btn배경사용자1.BackColor = Color.FromArgb("-16776961")
            btn배경사용자2.BackColor = Color.FromArgb("-16776961")
            btn배경사용자3.BackColor = Color.FromArgb("-16776961")
            btn배경사용자4.BackColor = Color.FromArgb("-16776961")
            btn배경사용자5.BackColor = Color.FromArgb("-16776961")
            btn배경사용자6.BackColor = Color.FromArgb("-16776961")

            ' Same split as the buttons above, row for row, so changing a default color means
            ' changing both the button line and the label line for that row.
            Lbl그룹.BackColor = Color.FromArgb("-16744448")
            Lbl성명.BackColor = Color.FromArgb("-16744448")
            Lbl직책.BackColor = Color.FromArgb("-16744448")
            Lbl회사명.BackColor = Color.FromArgb("-16744448")
            Lbl부서.BackColor = Color.FromArgb("-16744448")
            Lbl회사전화.BackColor = Color.FromArgb("-16744448")
            Lbl자택전화.BackColor = Color.FromArgb("-16744448")
            Lbl휴대폰.BackColor = Color.FromArgb("-16744448")
            Lbl팩스.BackColor = Color.FromArgb("-16744448")
            Lbl홈페이지.BackColor = Color.FromArgb("-16744448")
            Lbl이메일.BackColor = Color.FromArgb("-16744448")
            Lbl생일.BackColor = Color.FromArgb("-16776961")
            Lbl기념일.BackColor = Color.FromArgb("-16776961")
            Lbl회사우편.BackColor = Color.FromArgb("-16776961")
            Lbl회사주소.BackColor = Color.FromArgb("-16776961")
            lbl자택우편.BackColor = Color.FromArgb("-16744448")
            lbl자택주소.BackColor = Color.FromArgb("-16744448")
            lbl라벨인쇄.BackColor = Color.FromArgb("-16776961")
            lbl사용자1.BackColor = Color.FromArgb("-16776961")
            lbl사용자2.BackColor = Color.FromArgb("-16776961")
            lbl사용자3.BackColor = Color.FromArgb("-16776961")
            lbl사용자4.BackColor = Color.FromArgb("-16776961")
            lbl사용자5.BackColor = Color.FromArgb("-16776961")
            lbl사용자6.BackColor = Color.FromArgb("-16776961")

            ' The 글자 buttons show the text color through their BackColor, so they receive the same
            ' value as the label ForeColor assignments that follow.
            btn글자그룹.BackColor = Color.FromArgb("-1")
            btn글자성명.BackColor = Color.FromArgb("-1")
            btn글자직책.BackColor = Color.FromArgb("-1")
            btn글자회사명.BackColor = Color.FromArgb("-1")
            btn글자부서.BackColor = Color.FromArgb("-1")
            btn글자회사전화.BackColor = Color.FromArgb("-1")
            btn글자자택전화.BackColor = Color.FromArgb("-1")
            btn글자휴대폰.BackColor = Color.FromArgb("-1")
            btn글자팩스.BackColor = Color.FromArgb("-1")
            btn글자홈페이지.BackColor = Color.FromArgb("-1")
            btn글자이메일.BackColor = Color.FromArgb("-1")
            btn글자생일.BackColor = Color.FromArgb("-1")
            btn글자기념일.BackColor = Color.FromArgb("-1")
            btn글자회사우편.BackColor = Color.FromArgb("-1")
            btn글자회사주소.BackColor = Color.FromArgb("-1")
            btn글자자택우편.BackColor = Color.FromArgb("-1")
            btn글자자택주소.BackColor = Color.FromArgb("-1")
            btn글자라벨인쇄.BackColor = Color.FromArgb("-1")
            btn글자사용자1.BackColor = Color.FromArgb("-1")
            btn글자사용자2.BackColor = Color.FromArgb("-1")
            btn글자사용자3.BackColor = Color.FromArgb("-1")
            btn글자사용자4.BackColor = Color.FromArgb("-1")
            btn글자사용자5.BackColor = Color.FromArgb("-1")
            btn글자사용자6.BackColor = Color.FromArgb("-1")

            Lbl그룹.ForeColor = Color.FromArgb("-1")
            Lbl성명.ForeColor = Color.FromArgb("-1")
            Lbl직책.ForeColor = Color.FromArgb("-1")
            Lbl회사명.ForeColor = Color.FromArgb("-1")
            Lbl부서.ForeColor = Color.FromArgb("-1")
            Lbl회사전화.ForeColor = Color.FromArgb("-1")
            Lbl자택전화.ForeColor = Color.FromArgb("-1")
            Lbl휴대폰.ForeColor = Color.FromArgb("-1")
            Lbl팩스.ForeColor = Color.FromArgb("-1")
            Lbl홈페이지.ForeColor = Color.FromArgb("-1")
            Lbl이메일.ForeColor = Color.FromArgb("-1")
            Lbl생일.ForeColor = Color.FromArgb("-1")
            Lbl기념일.ForeColor = Color.FromArgb("-1")
            Lbl회사우편.ForeColor = Color.FromArgb("-1")
            Lbl회사주소.ForeColor = Color.FromArgb("-1")
            lbl자택우편.ForeColor = Color.FromArgb("-1")
            lbl자택주소.ForeColor = Color.FromArgb("-1")
            lbl라벨인쇄.ForeColor = Color.FromArgb("-1")
            lbl사용자1.ForeColor = Color.FromArgb("-1")
            lbl사용자2.ForeColor = Color.FromArgb("-1")
            lbl사용자3.ForeColor = Color.FromArgb("-1")
            lbl사용자4.ForeColor = Color.FromArgb("-1")
            lbl사용자5.ForeColor = Color.FromArgb("-1")
            lbl사용자6.ForeColor = Color.FromArgb("-1")

            ' Clears the border option and then removes each label's border directly, so the
            ' checkbox and the labels show the same state after the reset.
            chk테두리.Checked = False

            Lbl그룹.BorderStyle = BorderStyle.None
            Lbl성명.BorderStyle = BorderStyle.None
            Lbl직책.BorderStyle = BorderStyle.None
            Lbl회사명.BorderStyle = BorderStyle.None
            Lbl부서.BorderStyle = BorderStyle.None
            Lbl회사전화.BorderStyle = BorderStyle.None
            Lbl자택전화.BorderStyle = BorderStyle.None
            Lbl휴대폰.BorderStyle = BorderStyle.None
            Lbl팩스.BorderStyle = BorderStyle.None
            Lbl홈페이지.BorderStyle = BorderStyle.None
            Lbl이메일.BorderStyle = BorderStyle.None
            Lbl생일.BorderStyle = BorderStyle.None
            Lbl기념일.BorderStyle = BorderStyle.None
            Lbl회사우편.BorderStyle = BorderStyle.None
            Lbl회사주소.BorderStyle = BorderStyle.None
            lbl자택우편.BorderStyle = BorderStyle.None
            lbl자택주소.BorderStyle = BorderStyle.None
            lbl라벨인쇄.BorderStyle = BorderStyle.None
            lbl사용자1.BorderStyle = BorderStyle.None
            lbl사용자2.BorderStyle = BorderStyle.None
            lbl사용자3.BorderStyle = BorderStyle.None
            lbl사용자4.BorderStyle = BorderStyle.None
            lbl사용자5.BorderStyle = BorderStyle.None
            lbl사용자6.BorderStyle = BorderStyle.None
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
		End Try
	End Sub

	''' <summary>
	''' Refuses to apply when two text boxes in Panel1 hold the same text, and otherwise calls
	''' Save이름색깔. Every TextBox is compared with every other, so with n boxes about n×n comparisons
	''' run, and each pair is visited in both orders. Labels and controls outside Panel1 are not
	''' checked.
	''' </summary>
	Private Sub btn적용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn적용.Click
		Dim ctl1 As Control
		Dim ctl2 As Control
		For Each ctl1 In Panel1.Controls
			If TypeOf ctl1 Is TextBox Then
				For Each ctl2 In Panel1.Controls
					If TypeOf ctl2 Is TextBox Then
						' The Name test skips a box compared with itself. Text comparison is exact
						' string equality, so two empty boxes count as duplicates, while captions
						' that differ only in spacing, such as "성    명" and "성 명", do not.
						' Example: if txt그룹 and txt부서 both hold "이름", whichever of the two comes
						' first in Panel1.Controls order triggers the message quoting "이름".
						If ctl1.Name <> ctl2.Name And ctl1.Text = ctl2.Text Then
							MsgBox(ctl1.Text & "이라는 이름이 하나보다 많습니다." & vbCrLf & vbCrLf & "항목 이름을 동일하게 할 수 없습니다.")
							' Returning here skips Save이름색깔, so nothing is passed on while any
							' duplicate remains; only the first duplicate found is reported.
							Exit Sub
						End If
					End If
				Next
			End If
        Next

		' Reached only after every pair of text boxes in Panel1 has been found distinct.
		Save이름색깔()
	End Sub

	''' <summary>
	''' Shows a fixed notice and does nothing else; no other work runs from this button.
	''' </summary>
	Private Sub btn이동확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이동확인.Click
        MsgBox("윈도 비스타와 호환문제로 기능을 일시 중지합니다.")
    End Sub

End Class
