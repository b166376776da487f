' Places the field labels of an address preview according to "row-column" choices made in
' per-field combo boxes. One shared SelectedIndexChanged handler serves all 22 field combos. It
' refuses placements that some fields may not take, picks the label and width checkbox that belong
' to the sender, makes the label visible and passes all three to the placement routine. The
' routine moves and sizes the label and stores a numeric slot code in the combo's Tag. For the
' address it also places the second address line and keeps that line's combo and Tag one or two
' slots after the first.
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the combo text "row-column" into Top (T_n), Left (L_1 for column 1, L_2 for column 2),
    ''' a width and a slot code in the combo's Tag. Rows 1 to 5 have one slot each, coded 0 to 4.
    ''' Rows 6 to 17 have two slots each, coded from 5 (6-1) to 28 (17-2), and "숨김" is coded 120.
    ''' Text that matches no case moves nothing and leaves the old Tag in place.
    ''' </summary>
    Private Sub Lbl즉시이동루틴(ctlLabel As Label, ctlChk As CheckBox, ctlCombo As ComboBox)
        Select Case ctlCombo.Text
            Case "숨김"
                ctlLabel.Visible = False : ctlCombo.Tag = "120"
            Case "1-1"
                ctlLabel.Top = T_1 : ctlLabel.Left = L_1 : ctlLabel.Width = W_3 : ctlCombo.Tag = "0"
            Case "2-1"
                ctlLabel.Top = T_2 : ctlLabel.Left = L_1 : ctlLabel.Width = W_3 : ctlCombo.Tag = "1"
            Case "3-1"
                ctlLabel.Top = T_3 : ctlLabel.Left = L_1 : ctlLabel.Width = W_3 : ctlCombo.Tag = "2"
            Case "4-1"
                ctlLabel.Top = T_4 : ctlLabel.Left = L_1 : ctlLabel.Width = W_3 : ctlCombo.Tag = "3"
            Case "5-1"
                ctlLabel.Top = T_5 : ctlLabel.Left = L_1 : ctlLabel.Width = W_3 : ctlCombo.Tag = "4"
            Case "6-1"
                ' From row 6 on, a column-1 label is W_1 wide when the checkbox is ticked and W_2
                ' otherwise. A column-2 label always takes W_1 and ticks the checkbox, so the box
                ' matches the width actually used.
                ctlLabel.Top = T_6 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "5"
            Case "6-2"
                ctlLabel.Top = T_6 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "6"
            Case "7-1"
                ctlLabel.Top = T_7 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "7"
            Case "7-2"
                ctlLabel.Top = T_7 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "8"
            Case "8-1"
                ctlLabel.Top = T_8 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "9"
            Case "8-2"
                ctlLabel.Top = T_8 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "10"
            Case "9-1"
                ctlLabel.Top = T_9 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "11"
            Case "9-2"
                ctlLabel.Top = T_9 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "12"
            Case "10-1"
                ctlLabel.Top = T_10 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "13"
            Case "10-2"
                ctlLabel.Top = T_10 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "14"
            Case "11-1"
                ctlLabel.Top = T_11 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "15"
            Case "11-2"
                ctlLabel.Top = T_11 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "16"
            Case "12-1"
                ctlLabel.Top = T_12 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "17"
            Case "12-2"
                ctlLabel.Top = T_12 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "18"
            Case "13-1"
                ctlLabel.Top = T_13 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "19"
            Case "13-2"
                ctlLabel.Top = T_13 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "20"
            Case "14-1"
                ctlLabel.Top = T_14 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "21"
            Case "14-2"
                ctlLabel.Top = T_14 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "22"
            Case "15-1"
                ctlLabel.Top = T_15 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "23"
            Case "15-2"
                ctlLabel.Top = T_15 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "24"
            Case "16-1"
                ctlLabel.Top = T_16 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "25"
            Case "16-2"
                ctlLabel.Top = T_16 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "26"
            Case "17-1"
                ctlLabel.Top = T_17 : ctlLabel.Left = L_1 : ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2) : ctlCombo.Tag = "27"
            Case "17-2"
                ctlLabel.Top = T_17 : ctlLabel.Left = L_2 : ctlLabel.Width = W_1 : ctlChk.Checked = True : ctlCombo.Tag = "28"
        End Select

        ' Only the first address label drags the second line along: it goes T_1 below the first at
        ' the same Left, whatever case matched above.
        If ctlLabel.Name = "Lbl이동주소a" Then
            Lbl이동주소b.Top = Lbl이동주소a.Top + T_1
            Lbl이동주소b.Left = Lbl이동주소a.Left
            Try
                ' The second combo's index follows the first by one below index 6 and by two from
                ' index 6 on, e.g. index 3 gives 4 and index 8 gives 10. If that index is past the
                ' item count, the setter throws and the catch falls back to the first combo's own
                ' index.
                If ctlCombo.SelectedIndex < 6 Then
                    cmb주소b.SelectedIndex = ctlCombo.SelectedIndex + 1
                Else
                    cmb주소b.SelectedIndex = ctlCombo.SelectedIndex + 2
                End If
            Catch ex As Exception
                cmb주소b.SelectedIndex = ctlCombo.SelectedIndex
            End Try
            ' This only hides; the handler made the second line visible before calling, so the
            ' second line ends up matching the first line's visibility.
            If ctlLabel.Visible = False Then Lbl이동주소b.Visible = False
            ' Str puts a leading space before a non-negative number, so Trim is needed to keep the
            ' Tag a bare digit string. The second address line's Tag is the first line's plus one
            ' in rows 1-5 and when hidden, and plus two from row 6 on, e.g. "9" (8-1) gives "11"
            ' and hidden "120" gives "121".
            cmb주소b.Tag = Trim(Str(Val(ctlCombo.Tag) + If(Val(ctlCombo.Tag) >= 5 And Val(ctlCombo.Tag) < 120, 2, 1)))
        End If
    End Sub

    ''' <summary>
    ''' Wired to all 22 field combos, with the sender's Name choosing which label and checkbox move.
    ''' Setting SelectedIndex to 0 below raises this event again when the index was not already 0,
    ''' so the reset item also runs through the same checks and placement.
    ''' </summary>
    Private Sub cmb그룹_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles cmb그룹.SelectedIndexChanged, cmb성명.SelectedIndexChanged, cmb직책.SelectedIndexChanged _
    , cmb회사명.SelectedIndexChanged, cmb부서.SelectedIndexChanged, cmb회사전화.SelectedIndexChanged _
    , cmb자택전화.SelectedIndexChanged, cmb휴대폰.SelectedIndexChanged, cmb팩스.SelectedIndexChanged _
    , cmb홈페이지.SelectedIndexChanged, cmb이메일.SelectedIndexChanged, cmb생일.SelectedIndexChanged _
    , cmb기념일.SelectedIndexChanged, cmb우편.SelectedIndexChanged, cmb주소.SelectedIndexChanged _
    , cmb라벨인쇄.SelectedIndexChanged, cmb사용자1.SelectedIndexChanged, cmb사용자2.SelectedIndexChanged _
    , cmb사용자3.SelectedIndexChanged, cmb사용자4.SelectedIndexChanged, cmb사용자5.SelectedIndexChanged _
    , cmb사용자6.SelectedIndexChanged
        Dim k_cmb As ComboBox = sender
        ' These defaults are overwritten in the Select below for every combo this handler is wired
        ' to.
        Dim k_Lbl_X As Label = Lbl이동그룹
        Dim k_chk_X As CheckBox = chk짧게그룹

        ' For the address, 17-1 would give the second line slot code 27 + 2 = 29, past the last
        ' code 28 (17-2). So that choice is refused and both address combos are reset to item 0.
        If k_cmb.Name = "cmb주소" And k_cmb.Text = "17-1" Then
            MsgBox("현재항목은 17-2 위치로 이동할 수 없습니다.")
            k_cmb.SelectedIndex = 0 : cmb주소b.SelectedIndex = 0 : Exit Sub
        End If
        ' Address, postal code and label print may only sit in column 1. Any choice whose text
        ' ends in "2" is refused, and the combo is reset to item 0 before any label is touched.
        If (k_cmb.Name = "cmb주소" Or k_cmb.Name = "cmb우편" Or k_cmb.Name = "cmb라벨인쇄") _
            And Microsoft.VisualBasic.Right(k_cmb.Text, 1) = "2" Then
            MsgBox("현재항목은 우측으로 이동할 수 없습니다.")
            k_cmb.SelectedIndex = 0 : Exit Sub
        End If

        Select Case k_cmb.Name
            Case "cmb그룹"
                k_Lbl_X = Lbl이동그룹
                k_chk_X = chk짧게그룹
            Case "cmb성명"
                k_Lbl_X = Lbl이동성명
                k_chk_X = chk짧게성명
            Case "cmb직책"
                k_Lbl_X = Lbl이동직책
                k_chk_X = chk짧게직책
            Case "cmb회사명"
                k_Lbl_X = Lbl이동회사명
                k_chk_X = chk짧게회사명
            Case "cmb부서"
                k_Lbl_X = Lbl이동부서
                k_chk_X = chk짧게부서
            Case "cmb회사전화"
                k_Lbl_X = Lbl이동회사전화
                k_chk_X = chk짧게회사전화
            Case "cmb자택전화"
                k_Lbl_X = Lbl이동자택전화
                k_chk_X = chk짧게자택전화
            Case "cmb휴대폰"
                k_Lbl_X = Lbl이동휴대폰
                k_chk_X = chk짧게휴대폰
            Case "cmb팩스"
                k_Lbl_X = Lbl이동팩스
                k_chk_X = chk짧게팩스
            Case "cmb홈페이지"
                k_Lbl_X = Lbl이동홈페이지
                k_chk_X = chk짧게홈페이지
            Case "cmb이메일"
                k_Lbl_X = Lbl이동이메일
                k_chk_X = chk짧게이메일
            Case "cmb생일"
                k_Lbl_X = Lbl이동생일
                k_chk_X = chk짧게생일
            Case "cmb기념일"
                k_Lbl_X = Lbl이동기념일
                k_chk_X = chk짧게기념일
            Case "cmb우편"
                k_Lbl_X = Lbl이동우편
                k_chk_X = chk짧게우편
            Case "cmb주소"
                k_Lbl_X = Lbl이동주소a
                k_chk_X = chk짧게주소
            Case "cmb라벨인쇄"
                k_Lbl_X = Lbl이동라벨인쇄
                k_chk_X = chk짧게라벨인쇄
            Case "cmb사용자1"
                k_Lbl_X = Lbl이동사용자1
                k_chk_X = chk짧게사용자1
            Case "cmb사용자2"
                k_Lbl_X = Lbl이동사용자2
                k_chk_X = chk짧게사용자2
            Case "cmb사용자3"
                k_Lbl_X = Lbl이동사용자3
                k_chk_X = chk짧게사용자3
            Case "cmb사용자4"
                k_Lbl_X = Lbl이동사용자4
                k_chk_X = chk짧게사용자4
            Case "cmb사용자5"
                k_Lbl_X = Lbl이동사용자5
                k_chk_X = chk짧게사용자5
            Case "cmb사용자6"
                k_Lbl_X = Lbl이동사용자6
                k_chk_X = chk짧게사용자6
        End Select
        ' The field's label, and for the address the second line too, is made visible before the
        ' routine runs so that choosing "숨김" can hide it again afterwards.
        k_Lbl_X.Visible = True
        If k_cmb.Name = "cmb주소" Then Lbl이동주소b.Visible = True
        ' Runs only after both checks pass, with the label and checkbox paired to this combo by
        ' the Select above.
        Lbl즉시이동루틴(k_Lbl_X, k_chk_X, k_cmb)

    End Sub

End Class
