' Lets the user place labels on a grid of rows and one or two columns, and saves the form's
' settings. Each position is a string such as "8-2" (row 8, column 2) or "숨김". frm이동콤보Add fills
' each position combo with the same ordered list of these strings. sub위치조정 turns one string into a
' label's Top (from T_1 to T_17), its Left (from L_1 or L_2) and the combo index that shows that
' position. Because sub위치조정 selects by number, the combo lists must be filled first and must keep
' exactly the order built here. btnSave_Click refuses to save while two text boxes in Panel1 hold
' the same text; otherwise it calls Save이름색깔 and closes the form.
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves one label to the position named by iMPos and selects the same position in its combo,
    ''' so the label and the combo agree. The row number picks T_n for Top, and the column digit
    ''' picks L_1 or L_2 for Left. The index set in each case must match the item order built by
    ''' frm이동콤보Add, so changing one without the other puts the label and the combo out of step.
    ''' </summary>
    Private Sub sub위치조정(ctlLabel As Label, ctlCombo As ComboBox, iMPos As String)
        Try
            ' The label is made visible first, so a later "숨김" call can hide it and any other
            ' position shows it again. A string that matches no case, such as "5-2", leaves the
            ' label visible and changes neither its position nor the combo.
            ctlLabel.Visible = True
            ' Rows 1 to 5 have only column 1; rows 6 to 17 have columns 1 and 2. Those are the
            ' only strings with a case below.
            Select Case iMPos
                ' Hiding still moves the label to the row 1, column 1 spot and selects index 0,
                ' the first item in the combo list.
                Case "숨김"
                    ctlLabel.Visible = False
                    ctlLabel.Top = T_1
                    ctlLabel.Left = L_1
                    ' Selecting an index the combo does not yet have throws, which lands in the
                    ' Catch below, so the combo must already be filled by frm이동콤보Add. Changing
                    ' SelectedIndex also raises the combo's SelectedIndexChanged event if the
                    ' index actually changes.
                    ctlCombo.SelectedIndex = 0
                ' Indexes 1 to 5 are rows 1 to 5 in order, because those rows have only one
                ' column.
                Case "1-1"
                    ctlLabel.Top = T_1
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 1
                Case "2-1"
                    ctlLabel.Top = T_2
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 2
                Case "3-1"
                    ctlLabel.Top = T_3
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 3
                Case "4-1"
                    ctlLabel.Top = T_4
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 4
                Case "5-1"
                    ctlLabel.Top = T_5
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 5
                Case "6-1"
                    ctlLabel.Top = T_6
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 6
                ' From row 6 on, each row takes two indexes: index = 6 + (row − 6) × 2 + (column −
                ' 1). For "6-2" that gives 6 + 0 + 1 = 7.
                Case "6-2"
                    ctlLabel.Top = T_6
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 7
                Case "7-1"
                    ctlLabel.Top = T_7
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 8
                Case "7-2"
                    ctlLabel.Top = T_7
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 9
                Case "8-1"
                    ctlLabel.Top = T_8
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 10
                ' Worked check of the formula: "8-2" gives 6 + (8 − 6) × 2 + 1 = 11, the index
                ' selected here. "17-2" gives 29, the last item in the list.
                Case "8-2"
                    ctlLabel.Top = T_8
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 11
                Case "9-1"
                    ctlLabel.Top = T_9
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 12
                Case "9-2"
                    ctlLabel.Top = T_9
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 13
                Case "10-1"
                    ctlLabel.Top = T_10
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 14
                Case "10-2"
                    ctlLabel.Top = T_10
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 15
                Case "11-1"
                    ctlLabel.Top = T_11
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 16
                Case "11-2"
                    ctlLabel.Top = T_11
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 17
                Case "12-1"
                    ctlLabel.Top = T_12
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 18
                Case "12-2"
                    ctlLabel.Top = T_12
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 19
                Case "13-1"
                    ctlLabel.Top = T_13
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 20
                Case "13-2"
                    ctlLabel.Top = T_13
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 21
                Case "14-1"
                    ctlLabel.Top = T_14
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 22
                Case "14-2"
                    ctlLabel.Top = T_14
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 23
                Case "15-1"
                    ctlLabel.Top = T_15
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 24
                Case "15-2"
                    ctlLabel.Top = T_15
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 25
                Case "16-1"
                    ctlLabel.Top = T_16
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 26
                Case "16-2"
                    ctlLabel.Top = T_16
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 27
                Case "17-1"
                    ctlLabel.Top = T_17
                    ctlLabel.Left = L_1
                    ctlCombo.SelectedIndex = 28
                Case "17-2"
                    ctlLabel.Top = T_17
                    ctlLabel.Left = L_2
                    ctlCombo.SelectedIndex = 29
            End Select
        Catch ex As Exception
            ' Any failure, such as an out-of-range SelectedIndex, is shown in a warning box titled
            ' with the form's caption rather than being raised to the caller. Steps already done
            ' by then stay done, so the label may have moved even though the combo did not change.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Appends the position strings to each combo. Because it only adds items, calling it twice
    ''' doubles every list. The indexes are still right, but each string then appears twice.
    ''' </summary>
    Private Sub frm이동콤보Add()

        ' Int16 is ample for the loop range 6 to 17 used in each block.
        Dim i As Int16
        With cmb그룹
            ' Index 0 is "숨김" and indexes 1 to 5 are "1-1" to "5-1". sub위치조정 relies on this order.
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            ' Adds "-1" then "-2" for each row from 6 to 17, that is 24 items at indexes 6 to 29.
            ' Each list then has 30 items, which matches the largest index that sub위치조정 selects.
            For i = 6 To 17
                ' The & operator turns the Int16 into text, so the item becomes "6-1", "7-1" and
                ' so on.
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb성명
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb직책
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb회사명
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb부서
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb회사전화
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb자택전화
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb휴대폰
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb팩스
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb홈페이지
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb이메일
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb생일
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb기념일
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb우편
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb주소
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        ' Same list as every other combo. Each block must stay identical, because sub위치조정 uses one
        ' shared index table for all of them.
        With cmb주소b
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb라벨인쇄
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        ' The numbered combos get the same list, so any label can take any position.
        With cmb사용자1
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb사용자2
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb사용자3
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb사용자4
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb사용자5
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
        With cmb사용자6
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")
            For i = 6 To 17
                .Items.Add(i & "-1")
                .Items.Add(i & "-2")
            Next
        End With
    End Sub

    ''' <summary>
    ''' Closes without saving, so position and text changes made in the form are dropped unless
    ''' saved by other code.
    ''' </summary>
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The check runs before anything is saved. A duplicate stops the whole save and keeps the form
    ''' open so the user can edit the text.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click

        '주소동일체크
        For Each iControl1 As Control In Panel1.Controls
            ' Only direct children of Panel1 that are TextBoxes take part. Text boxes inside
            ' nested containers are not compared.
            If TypeOf iControl1 Is TextBox Then
                ' Each text box is compared with every other one, so a duplicate pair is found
                ' twice. The first match in Panel1's order is the one reported.
                For Each iControl2 As Control In Panel1.Controls
                    If TypeOf iControl2 Is TextBox Then
                        ' Comparing by Name excludes a box matching itself. Text is compared
                        ' exactly, so texts that differ only in letter case or spaces pass.
                        If iControl1.Name <> iControl2.Name And iControl1.Text = iControl2.Text Then
                            ' The message repeats the duplicated text, so the user can find which
                            ' entry to change.
                            MsgBox(iControl1.Text & "이라는 이름이 하나보다 많습니다." & vbCrLf & vbCrLf & "항목 이름을 동일하게 할 수 없습니다.")
                            Exit Sub
                        End If
                    End If
                Next
            End If
        Next

        ' Save이름색깔 runs only after the duplicate check finds no pair, so the text it saves is
        ' never duplicated across the compared boxes.
        Save이름색깔()
        ' Closing right after saving ends the form, so a failed Save이름색깔 that throws leaves the
        ' form open, because Close is never reached.
        Close()

    End Sub
End Class
