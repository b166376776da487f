Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves btnYChk18 through btnYChk34 and picks the row from the sender's Name.
    ''' Each button's Name must therefore stay exactly "btnYChkN". A renamed button still reaches
    ''' this handler but matches no Case and does nothing. Adding a row needs both a Handles entry
    ''' and a matching Case.
    ''' </summary>
    Private Sub btnYChk18_Click(sender As Object, e As EventArgs) Handles btnYChk19.Click, btnYChk20.Click, btnYChk21.Click, btnYChk22.Click, btnYChk23.Click, btnYChk24.Click, btnYChk25.Click, btnYChk26.Click, btnYChk27.Click, btnYChk28.Click, btnYChk29.Click, btnYChk30.Click, btnYChk31.Click, btnYChk32.Click, btnYChk33.Click, btnYChk34.Click, btnYChk18.Click

        ' The cast assumes every sender is a Button. Only Button Click events are wired to this
        ' handler.
        Select Case CType(sender, Button).Name
            ' The Case label is the only link between a button and the controls it writes. If a
            ' label named btnYChk18 while its body used row 19's boxes, clicking btnYChk18 would
            ' quietly toggle row 19. Label and body numbers must therefore be edited together.
            Case "btnYChk18"
                ' The whole row follows chk일N alone. If that box is ticked, all seven day boxes
                ' are cleared; otherwise all seven are ticked. So a row with chk일N ticked and some
                ' other days cleared is emptied by one click. A row with chk일N cleared is filled
                ' even if the other six were already ticked.
                If chk일18.Checked = True Then
                    ' Each assignment that actually changes a box raises its CheckedChanged event.
                    ' That event also reaches the row's change-marking handler further down, so
                    ' one toggle marks the row as changed once per flipped box. Assigning the
                    ' value a box already has raises no event.
                    chk일18.Checked = False
                    ' Worked example for the clearing branch: chk일18, chk월18 and chk수18 are ticked
                    ' and the other four are cleared. Only those three boxes change, so
                    ' txt내용18_TextChanged runs three times and Sujung_Plag(17) ends True. The four
                    ' boxes that were already cleared raise nothing.
                    chk월18.Checked = False
                    chk화18.Checked = False
                    chk수18.Checked = False
                    chk목18.Checked = False
                    chk금18.Checked = False
                    chk토18.Checked = False
                Else
                    ' In this branch chk일18 was cleared, so its own assignment always raises one
                    ' CheckedChanged. The other six raise one only if they were cleared. With
                    ' chk일18 cleared and the other six ticked, exactly one event fires, yet the
                    ' row still ends with all seven ticked and Sujung_Plag(17) set.
                    chk일18.Checked = True
                    chk월18.Checked = True
                    chk화18.Checked = True
                    chk수18.Checked = True
                    chk목18.Checked = True
                    chk금18.Checked = True
                    ' chk사용18 is not one of the seven boxes written here, so no click on this
                    ' button raises chk사용18_CheckedChanged. The second tab's title count is left
                    ' as it was.
                    chk토18.Checked = True
                End If
            ' Every later Case repeats the row-18 pattern with its own row number. A new row must
            ' copy all seven assignments in both branches, or its days will only partly toggle.
            Case "btnYChk19"
                ' Row 19 works like row 18. Each box flipped below raises CheckedChanged into
                ' txt내용19_TextChanged, so a click that changes any box sets Sujung_Plag(18).
                If chk일19.Checked = True Then
                    chk일19.Checked = False
                    chk월19.Checked = False
                    chk화19.Checked = False
                    chk수19.Checked = False
                    chk목19.Checked = False
                    chk금19.Checked = False
                    chk토19.Checked = False
                Else
                    ' After either branch, all seven boxes of row 19 share one state. The first
                    ' click on a mixed row settles it according to chk일19, and each later click
                    ' reverses the one before.
                    chk일19.Checked = True
                    chk월19.Checked = True
                    chk화19.Checked = True
                    chk수19.Checked = True
                    chk목19.Checked = True
                    chk금19.Checked = True
                    chk토19.Checked = True
                End If
            ' The branch is chosen by chk일20, and that box is always set to the opposite of its
            ' current value. Every click therefore flips at least that one box, raises at least
            ' one event, and sets Sujung_Plag(19) through txt내용20_TextChanged.
            Case "btnYChk20"
                If chk일20.Checked = True Then
                    chk일20.Checked = False
                    chk월20.Checked = False
                    chk화20.Checked = False
                    chk수20.Checked = False
                    chk목20.Checked = False
                    chk금20.Checked = False
                    chk토20.Checked = False
                Else
                    chk일20.Checked = True
                    chk월20.Checked = True
                    chk화20.Checked = True
                    chk수20.Checked = True
                    chk목20.Checked = True
                    chk금20.Checked = True
                    chk토20.Checked = True
                End If
            ' Row 21 feeds Sujung_Plag(20). A row whose seven boxes are all cleared takes the Else
            ' branch below and raises seven CheckedChanged events, the most one click can produce.
            Case "btnYChk21"
                If chk일21.Checked = True Then
                    chk일21.Checked = False
                    chk월21.Checked = False
                    chk화21.Checked = False
                    chk수21.Checked = False
                    chk목21.Checked = False
                    chk금21.Checked = False
                    chk토21.Checked = False
                Else
                    chk일21.Checked = True
                    chk월21.Checked = True
                    chk화21.Checked = True
                    chk수21.Checked = True
                    chk목21.Checked = True
                    chk금21.Checked = True
                    chk토21.Checked = True
                End If
            ' Row 22 maps to Sujung_Plag(21). Only the day boxes' Checked values are written. The
            ' row's pickers, sound button text and 내용 text box keep their values, so those parts
            ' of the row are not touched by this button.
            Case "btnYChk22"
                If chk일22.Checked = True Then
                    chk일22.Checked = False
                    chk월22.Checked = False
                    chk화22.Checked = False
                    chk수22.Checked = False
                    chk목22.Checked = False
                    chk금22.Checked = False
                    chk토22.Checked = False
                Else
                    chk일22.Checked = True
                    chk월22.Checked = True
                    chk화22.Checked = True
                    chk수22.Checked = True
                    chk목22.Checked = True
                    chk금22.Checked = True
                    chk토22.Checked = True
                End If
            ' Row 23 maps to Sujung_Plag(22). With all seven boxes ticked, the first branch clears
            ' every one of them and raises seven events into txt내용23_TextChanged.
            Case "btnYChk23"
                If chk일23.Checked = True Then
                    chk일23.Checked = False
                    chk월23.Checked = False
                    chk화23.Checked = False
                    chk수23.Checked = False
                    chk목23.Checked = False
                    chk금23.Checked = False
                    chk토23.Checked = False
                Else
                    chk일23.Checked = True
                    chk월23.Checked = True
                    chk화23.Checked = True
                    chk수23.Checked = True
                    chk목23.Checked = True
                    chk금23.Checked = True
                    chk토23.Checked = True
                End If
            ' Row 24 maps to Sujung_Plag(23). The If test reads chk일24 once, before any
            ' assignment, so clearing chk일24 first cannot switch the branch partway through the
            ' row.
            Case "btnYChk24"
                If chk일24.Checked = True Then
                    chk일24.Checked = False
                    chk월24.Checked = False
                    chk화24.Checked = False
                    chk수24.Checked = False
                    chk목24.Checked = False
                    chk금24.Checked = False
                    chk토24.Checked = False
                Else
                    chk일24.Checked = True
                    chk월24.Checked = True
                    chk화24.Checked = True
                    chk수24.Checked = True
                    chk목24.Checked = True
                    chk금24.Checked = True
                    chk토24.Checked = True
                End If
            ' Row 25 maps to Sujung_Plag(24) through txt내용25_TextChanged. The numbering follows
            ' the same rule as every other row: the flag index is the row number minus one.
            Case "btnYChk25"
                If chk일25.Checked = True Then
                    chk일25.Checked = False
                    chk월25.Checked = False
                    chk화25.Checked = False
                    chk수25.Checked = False
                    chk목25.Checked = False
                    chk금25.Checked = False
                    chk토25.Checked = False
                Else
                    chk일25.Checked = True
                    chk월25.Checked = True
                    chk화25.Checked = True
                    chk수25.Checked = True
                    chk목25.Checked = True
                    chk금25.Checked = True
                    chk토25.Checked = True
                End If
            ' Row 26 maps to Sujung_Plag(25). With chk일26 ticked and only chk토26 cleared, the
            ' first branch flips six boxes and leaves chk토26 as it was, so six events fire.
            Case "btnYChk26"
                If chk일26.Checked = True Then
                    chk일26.Checked = False
                    chk월26.Checked = False
                    chk화26.Checked = False
                    chk수26.Checked = False
                    chk목26.Checked = False
                    chk금26.Checked = False
                    chk토26.Checked = False
                Else
                    chk일26.Checked = True
                    chk월26.Checked = True
                    chk화26.Checked = True
                    chk수26.Checked = True
                    chk목26.Checked = True
                    chk금26.Checked = True
                    chk토26.Checked = True
                End If
            ' Row 27 maps to Sujung_Plag(26). Toggling the row changes only Checked states; any
            ' stored values elsewhere follow only through the events these assignments raise.
            Case "btnYChk27"
                If chk일27.Checked = True Then
                    chk일27.Checked = False
                    chk월27.Checked = False
                    chk화27.Checked = False
                    chk수27.Checked = False
                    chk목27.Checked = False
                    chk금27.Checked = False
                    chk토27.Checked = False
                Else
                    chk일27.Checked = True
                    chk월27.Checked = True
                    chk화27.Checked = True
                    chk수27.Checked = True
                    chk목27.Checked = True
                    chk금27.Checked = True
                    chk토27.Checked = True
                End If
            ' Row 28 maps to Sujung_Plag(27). Two clicks in a row on a fully ticked row clear it
            ' and then tick it again, and both clicks mark the row.
            Case "btnYChk28"
                If chk일28.Checked = True Then
                    chk일28.Checked = False
                    chk월28.Checked = False
                    chk화28.Checked = False
                    chk수28.Checked = False
                    chk목28.Checked = False
                    chk금28.Checked = False
                    chk토28.Checked = False
                Else
                    chk일28.Checked = True
                    chk월28.Checked = True
                    chk화28.Checked = True
                    chk수28.Checked = True
                    chk목28.Checked = True
                    chk금28.Checked = True
                    chk토28.Checked = True
                End If
            ' Row 29 maps to Sujung_Plag(28). The flag is only ever set, never cleared, so
            ' toggling the row back to its starting state still leaves it marked.
            Case "btnYChk29"
                If chk일29.Checked = True Then
                    chk일29.Checked = False
                    chk월29.Checked = False
                    chk화29.Checked = False
                    chk수29.Checked = False
                    chk목29.Checked = False
                    chk금29.Checked = False
                    chk토29.Checked = False
                Else
                    chk일29.Checked = True
                    chk월29.Checked = True
                    chk화29.Checked = True
                    chk수29.Checked = True
                    chk목29.Checked = True
                    chk금29.Checked = True
                    chk토29.Checked = True
                End If
            ' Row 30 maps to Sujung_Plag(29) through txt내용30_TextChanged. Its seven boxes are
            ' chk일30 through chk토30, named with the same day prefixes as row 18.
            Case "btnYChk30"
                If chk일30.Checked = True Then
                    chk일30.Checked = False
                    chk월30.Checked = False
                    chk화30.Checked = False
                    chk수30.Checked = False
                    chk목30.Checked = False
                    chk금30.Checked = False
                    chk토30.Checked = False
                Else
                    chk일30.Checked = True
                    chk월30.Checked = True
                    chk화30.Checked = True
                    chk수30.Checked = True
                    chk목30.Checked = True
                    chk금30.Checked = True
                    chk토30.Checked = True
                End If
            ' Row 31 maps to Sujung_Plag(30). The Else branch ticks every box, including ones that
            ' were already ticked; only the boxes that were cleared raise events.
            Case "btnYChk31"
                If chk일31.Checked = True Then
                    chk일31.Checked = False
                    chk월31.Checked = False
                    chk화31.Checked = False
                    chk수31.Checked = False
                    chk목31.Checked = False
                    chk금31.Checked = False
                    chk토31.Checked = False
                Else
                    chk일31.Checked = True
                    chk월31.Checked = True
                    chk화31.Checked = True
                    chk수31.Checked = True
                    chk목31.Checked = True
                    chk금31.Checked = True
                    chk토31.Checked = True
                End If
            ' The number 32 appears in the Case label, in the If test and in all fourteen
            ' assignments. When this block is copied for another row, all sixteen places must be
            ' renumbered together.
            Case "btnYChk32"
                If chk일32.Checked = True Then
                    chk일32.Checked = False
                    chk월32.Checked = False
                    chk화32.Checked = False
                    chk수32.Checked = False
                    chk목32.Checked = False
                    chk금32.Checked = False
                    chk토32.Checked = False
                Else
                    chk일32.Checked = True
                    chk월32.Checked = True
                    chk화32.Checked = True
                    chk수32.Checked = True
                    chk목32.Checked = True
                    chk금32.Checked = True
                    chk토32.Checked = True
                End If
            ' Select Case stops at the first label that matches, and each label here is unique, so
            ' the order of the Cases has no effect on which row is toggled.
            Case "btnYChk33"
                If chk일33.Checked = True Then
                    chk일33.Checked = False
                    chk월33.Checked = False
                    chk화33.Checked = False
                    chk수33.Checked = False
                    chk목33.Checked = False
                    chk금33.Checked = False
                    chk토33.Checked = False
                Else
                    chk일33.Checked = True
                    chk월33.Checked = True
                    chk화33.Checked = True
                    chk수33.Checked = True
                    chk목33.Checked = True
                    chk금33.Checked = True
                    chk토33.Checked = True
                End If
            Case "btnYChk34"
                ' As in every Case, the test reads chk일34 before anything is written, so the
                ' chosen branch holds for all seven assignments below.
                If chk일34.Checked = True Then
                    chk일34.Checked = False
                    chk월34.Checked = False
                    chk화34.Checked = False
                    chk수34.Checked = False
                    chk목34.Checked = False
                    chk금34.Checked = False
                    chk토34.Checked = False
                Else
                    chk일34.Checked = True
                    chk월34.Checked = True
                    chk화34.Checked = True
                    chk수34.Checked = True
                    chk목34.Checked = True
                    chk금34.Checked = True
                    chk토34.Checked = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' This uses the same dispatch by Name as the day buttons, here for btnDChk18 through
    ''' btnDChk34. Each button flips the Checked state of its row's five time pickers a to e.
    ''' </summary>
    Private Sub btnDChk18_Click(sender As Object, e As EventArgs) Handles btnDChk19.Click, btnDChk20.Click, btnDChk21.Click, btnDChk22.Click, btnDChk23.Click, btnDChk24.Click, btnDChk25.Click, btnDChk26.Click, btnDChk27.Click, btnDChk28.Click, btnDChk29.Click, btnDChk30.Click, btnDChk31.Click, btnDChk32.Click, btnDChk33.Click, btnDChk34.Click, btnDChk18.Click

        ' Only Click events of btnDChk18 through btnDChk34 are wired here, so each sender can be
        ' cast to Button and its Name read as in the day-button handler.
        Select Case CType(sender, Button).Name
            ' btnDChk18 writes only the Checked state of row 18's five pickers. Their Value, the
            ' day boxes and chk사용18 are not written, so neither the day toggle nor the tab count
            ' is involved.
            Case "btnDChk18"
                ' The decision follows dtp시간aN alone. When it is checked, all five pickers are
                ' unchecked; otherwise all five are checked, whatever state b to e were in.
                If dtp시간a18.Checked = True Then
                    ' Worked example: dtp시간a18 is checked while dtp시간c18 is already unchecked.
                    ' This branch unchecks all five, c18 simply receives the value it already
                    ' holds, and the row ends with all five unchecked.
                    dtp시간a18.Checked = False
                    dtp시간b18.Checked = False
                    dtp시간c18.Checked = False
                    dtp시간d18.Checked = False
                    dtp시간e18.Checked = False
                Else
                    ' Reverse example: dtp시간a18 is unchecked while b18 to e18 are checked. This
                    ' branch checks a18 and rewrites b18 to e18 as checked, so the row ends all
                    ' checked and the next click unchecks all five.
                    dtp시간a18.Checked = True
                    dtp시간b18.Checked = True
                    dtp시간c18.Checked = True
                    dtp시간d18.Checked = True
                    dtp시간e18.Checked = True
                End If
            ' Every later Case repeats the row-18 pattern with its own number. A new row needs all
            ' five pickers listed in both branches.
            Case "btnDChk19"
                ' Row 19's pickers follow dtp시간a19. After either branch all five share one state,
                ' so clicks alternate from then on.
                If dtp시간a19.Checked = True Then
                    dtp시간a19.Checked = False
                    dtp시간b19.Checked = False
                    dtp시간c19.Checked = False
                    dtp시간d19.Checked = False
                    dtp시간e19.Checked = False
                Else
                    dtp시간a19.Checked = True
                    dtp시간b19.Checked = True
                    dtp시간c19.Checked = True
                    dtp시간d19.Checked = True
                    dtp시간e19.Checked = True
                End If
            Case "btnDChk20"
                If dtp시간a20.Checked = True Then
                    dtp시간a20.Checked = False
                    dtp시간b20.Checked = False
                    dtp시간c20.Checked = False
                    dtp시간d20.Checked = False
                    dtp시간e20.Checked = False
                Else
                    dtp시간a20.Checked = True
                    dtp시간b20.Checked = True
                    dtp시간c20.Checked = True
                    dtp시간d20.Checked = True
                    dtp시간e20.Checked = True
                End If
            ' Row 21's branch is fixed by reading dtp시간a21 before any assignment, so unchecking
            ' a21 first does not change which branch runs for b21 to e21.
            Case "btnDChk21"
                If dtp시간a21.Checked = True Then
                    dtp시간a21.Checked = False
                    dtp시간b21.Checked = False
                    dtp시간c21.Checked = False
                    dtp시간d21.Checked = False
                    dtp시간e21.Checked = False
                Else
                    dtp시간a21.Checked = True
                    dtp시간b21.Checked = True
                    dtp시간c21.Checked = True
                    dtp시간d21.Checked = True
                    dtp시간e21.Checked = True
                End If
            Case "btnDChk22"
                If dtp시간a22.Checked = True Then
                    dtp시간a22.Checked = False
                    dtp시간b22.Checked = False
                    dtp시간c22.Checked = False
                    dtp시간d22.Checked = False
                    dtp시간e22.Checked = False
                Else
                    dtp시간a22.Checked = True
                    dtp시간b22.Checked = True
                    dtp시간c22.Checked = True
                    dtp시간d22.Checked = True
                    dtp시간e22.Checked = True
                End If
            ' Row 23 uses the same five suffixes a to e. A picker missing from one branch would
            ' end in the opposite state from the others after that branch ran.
            Case "btnDChk23"
                If dtp시간a23.Checked = True Then
                    dtp시간a23.Checked = False
                    dtp시간b23.Checked = False
                    dtp시간c23.Checked = False
                    dtp시간d23.Checked = False
                    dtp시간e23.Checked = False
                Else
                    dtp시간a23.Checked = True
                    dtp시간b23.Checked = True
                    dtp시간c23.Checked = True
                    dtp시간d23.Checked = True
                    dtp시간e23.Checked = True
                End If
            Case "btnDChk24"
                If dtp시간a24.Checked = True Then
                    dtp시간a24.Checked = False
                    dtp시간b24.Checked = False
                    dtp시간c24.Checked = False
                    dtp시간d24.Checked = False
                    dtp시간e24.Checked = False
                Else
                    dtp시간a24.Checked = True
                    dtp시간b24.Checked = True
                    dtp시간c24.Checked = True
                    dtp시간d24.Checked = True
                    dtp시간e24.Checked = True
                End If
            Case "btnDChk25"
                If dtp시간a25.Checked = True Then
                    dtp시간a25.Checked = False
                    dtp시간b25.Checked = False
                    dtp시간c25.Checked = False
                    dtp시간d25.Checked = False
                    dtp시간e25.Checked = False
                Else
                    dtp시간a25.Checked = True
                    dtp시간b25.Checked = True
                    dtp시간c25.Checked = True
                    dtp시간d25.Checked = True
                    dtp시간e25.Checked = True
                End If
            Case "btnDChk26"
                If dtp시간a26.Checked = True Then
                    dtp시간a26.Checked = False
                    dtp시간b26.Checked = False
                    dtp시간c26.Checked = False
                    dtp시간d26.Checked = False
                    dtp시간e26.Checked = False
                Else
                    dtp시간a26.Checked = True
                    dtp시간b26.Checked = True
                    dtp시간c26.Checked = True
                    dtp시간d26.Checked = True
                    dtp시간e26.Checked = True
                End If
            ' Row 27's five pickers are written in the order a to e. Each assignment stands alone,
            ' so the order does not change the final state.
            Case "btnDChk27"
                If dtp시간a27.Checked = True Then
                    dtp시간a27.Checked = False
                    dtp시간b27.Checked = False
                    dtp시간c27.Checked = False
                    dtp시간d27.Checked = False
                    dtp시간e27.Checked = False
                Else
                    dtp시간a27.Checked = True
                    dtp시간b27.Checked = True
                    dtp시간c27.Checked = True
                    dtp시간d27.Checked = True
                    dtp시간e27.Checked = True
                End If
            Case "btnDChk28"
                If dtp시간a28.Checked = True Then
                    dtp시간a28.Checked = False
                    dtp시간b28.Checked = False
                    dtp시간c28.Checked = False
                    dtp시간d28.Checked = False
                    dtp시간e28.Checked = False
                Else
                    dtp시간a28.Checked = True
                    dtp시간b28.Checked = True
                    dtp시간c28.Checked = True
                    dtp시간d28.Checked = True
                    dtp시간e28.Checked = True
                End If
            Case "btnDChk29"
                If dtp시간a29.Checked = True Then
                    dtp시간a29.Checked = False
                    dtp시간b29.Checked = False
                    dtp시간c29.Checked = False
                    dtp시간d29.Checked = False
                    dtp시간e29.Checked = False
                Else
                    dtp시간a29.Checked = True
                    dtp시간b29.Checked = True
                    dtp시간c29.Checked = True
                    dtp시간d29.Checked = True
                    dtp시간e29.Checked = True
                End If
            Case "btnDChk30"
                If dtp시간a30.Checked = True Then
                    dtp시간a30.Checked = False
                    dtp시간b30.Checked = False
                    dtp시간c30.Checked = False
                    dtp시간d30.Checked = False
                    dtp시간e30.Checked = False
                Else
                    dtp시간a30.Checked = True
                    dtp시간b30.Checked = True
                    dtp시간c30.Checked = True
                    dtp시간d30.Checked = True
                    dtp시간e30.Checked = True
                End If
            Case "btnDChk31"
                If dtp시간a31.Checked = True Then
                    dtp시간a31.Checked = False
                    dtp시간b31.Checked = False
                    dtp시간c31.Checked = False
                    dtp시간d31.Checked = False
                    dtp시간e31.Checked = False
                Else
                    dtp시간a31.Checked = True
                    dtp시간b31.Checked = True
                    dtp시간c31.Checked = True
                    dtp시간d31.Checked = True
                    dtp시간e31.Checked = True
                End If

            ' Row 32's block has the same shape as the others. The number appears in the label, in
            ' the test and in all ten assignments, and every one must agree.
            Case "btnDChk32"
                If dtp시간a32.Checked = True Then
                    dtp시간a32.Checked = False
                    dtp시간b32.Checked = False
                    dtp시간c32.Checked = False
                    dtp시간d32.Checked = False
                    dtp시간e32.Checked = False
                Else
                    dtp시간a32.Checked = True
                    dtp시간b32.Checked = True
                    dtp시간c32.Checked = True
                    dtp시간d32.Checked = True
                    dtp시간e32.Checked = True
                End If
            Case "btnDChk33"
                If dtp시간a33.Checked = True Then
                    dtp시간a33.Checked = False
                    dtp시간b33.Checked = False
                    dtp시간c33.Checked = False
                    dtp시간d33.Checked = False
                    dtp시간e33.Checked = False
                Else
                    dtp시간a33.Checked = True
                    dtp시간b33.Checked = True
                    dtp시간c33.Checked = True
                    dtp시간d33.Checked = True
                    dtp시간e33.Checked = True
                End If
            ' Row 34 is the highest row this handler serves, matching the last entry in its
            ' Handles list.
            Case "btnDChk34"
                If dtp시간a34.Checked = True Then
                    dtp시간a34.Checked = False
                    dtp시간b34.Checked = False
                    dtp시간c34.Checked = False
                    dtp시간d34.Checked = False
                    dtp시간e34.Checked = False
                Else
                    dtp시간a34.Checked = True
                    dtp시간b34.Checked = True
                    dtp시간c34.Checked = True
                    dtp시간d34.Checked = True
                    dtp시간e34.Checked = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' This recounts the first tab's ticked 사용 boxes whenever any of chk사용1 to chk사용17 changes. It
    ''' counts from scratch rather than adding or subtracting one, so the title stays right after
    ''' bulk changes or values set from code. The same CheckedChanged events are also wired to each
    ''' row's change-marking handler, so one click both recounts and marks the row.
    ''' </summary>
    Private Sub chk사용1_CheckedChanged(sender As Object, e As EventArgs) Handles chk사용1.CheckedChanged, chk사용2.CheckedChanged,
        chk사용3.CheckedChanged, chk사용4.CheckedChanged, chk사용5.CheckedChanged, chk사용6.CheckedChanged, chk사용7.CheckedChanged,
        chk사용8.CheckedChanged, chk사용9.CheckedChanged, chk사용10.CheckedChanged, chk사용11.CheckedChanged, chk사용12.CheckedChanged,
        chk사용13.CheckedChanged, chk사용14.CheckedChanged, chk사용15.CheckedChanged, chk사용16.CheckedChanged, chk사용17.CheckedChanged

        ' tcon is typed as Control, so the loop can take each child of the page whatever its type.
        ' The type test below narrows it to check boxes.
        Dim tcon As Control
        Dim tchk, cntchk As CheckBox
        ' The count is rebuilt from zero on every call. Int16 holds up to 32767, far above the
        ' seventeen boxes this title reports.
        Dim intcnt As Int16 = 0

        ' Only direct children of TabPages(0) are visited. A CheckBox moved into a panel or group
        ' box on that page drops out of the count.
        For Each tcon In TabControl1.TabPages(0).Controls
            ' Buttons, pickers and text boxes on the page fail this test and are skipped before
            ' their Tag is read.
            If TypeOf tcon Is CheckBox Then
                tchk = CType(tcon, CheckBox)

                ' A box counts only when its Tag text starts with "1", so the day boxes on this
                ' page need Tags that do not start with "1". Any Tag beginning with "1", such as
                ' "10", is counted too.
                If Strings.Left(CType(tchk.Tag, String), 1) = "1" Then
                    ' CheckedChanged is raised after the box's value has changed, so the box that
                    ' triggered this call is counted in its new state. Example: with chk사용1 and
                    ' chk사용2 ticked, ticking chk사용3 makes this loop count three.
                    If tchk.Checked = True Then
                        ' Unticking a box lowers the next count only because the loop starts again
                        ' from zero. Going from three ticked to two yields 2 with no subtraction.
                        intcnt += 1
                    End If
                End If
            End If
        Next

        ' The total "/17" is fixed text and does not come from the loop. For example, with five
        ' boxes counted the tab reads " 알람1 (설정된 알람 항목 : 5/17)     ".
        TabPage1.Text = " 알람1 (설정된 알람 항목 : " & intcnt & "/17)     "

    End Sub

    ''' <summary>
    ''' This is the same recount for the second tab, driven by chk사용18 to chk사용34. Those events also
    ''' reach the per-row change-marking handlers.
    ''' </summary>
    Private Sub chk사용18_CheckedChanged(sender As Object, e As EventArgs) Handles chk사용18.CheckedChanged, chk사용19.CheckedChanged,
        chk사용20.CheckedChanged, chk사용21.CheckedChanged, chk사용22.CheckedChanged, chk사용23.CheckedChanged, chk사용24.CheckedChanged,
        chk사용25.CheckedChanged, chk사용26.CheckedChanged, chk사용27.CheckedChanged, chk사용28.CheckedChanged, chk사용29.CheckedChanged,
        chk사용30.CheckedChanged, chk사용31.CheckedChanged, chk사용32.CheckedChanged, chk사용33.CheckedChanged, chk사용34.CheckedChanged

        ' This handler repeats the first tab's counter with its own locals. Nothing is shared
        ' between the two counters except TabControl1.
        Dim tcon As Control
        Dim tchk, cntchk As CheckBox
        Dim intcnt As Int16 = 0

        ' This counts TabPages(1), so the page must stay at index 1. Reordering the tabs makes
        ' this counter read a different page.
        For Each tcon In TabControl1.TabPages(1).Controls
            ' As on the first tab, only direct children of the page are visited. A box inside a
            ' panel or group box on this page is not reached.
            If TypeOf tcon Is CheckBox Then
                tchk = CType(tcon, CheckBox)

                ' The second tab marks its counted boxes with a Tag starting with "9" instead of
                ' "1". A box copied from the first tab must have its Tag changed before it is
                ' counted here.
                If Strings.Left(CType(tchk.Tag, String), 1) = "9" Then
                    ' The box that raised the event already holds its new value here, so ticking
                    ' the fourth of four counted boxes gives 4, not 3.
                    If tchk.Checked = True Then
                        intcnt += 1
                    End If
                End If
            End If
        Next

        ' This title also ends in a fixed "/17". With eight boxes counted it reads " 알람2 (설정된 알람
        ' 항목 : 8/17)     ".
        TabPage2.Text = " 알람2 (설정된 알람 항목 : " & intcnt & "/17)     "

    End Sub

    ''' <summary>
    ''' All 34 sound buttons share this handler and pass themselves to the dialog. The dialog
    ''' therefore works on whichever button was clicked.
    ''' </summary>
    Private Sub btn소리1_Click(sender As Object, e As EventArgs) Handles btn소리1.Click, btn소리2.Click, btn소리3.Click, btn소리4.Click,
        btn소리5.Click, btn소리6.Click, btn소리7.Click, btn소리8.Click, btn소리9.Click, btn소리10.Click, btn소리11.Click, btn소리12.Click,
        btn소리13.Click, btn소리14.Click, btn소리15.Click, btn소리16.Click, btn소리17.Click, btn소리18.Click, btn소리19.Click, btn소리20.Click,
        btn소리21.Click, btn소리22.Click, btn소리23.Click, btn소리24.Click, btn소리25.Click, btn소리26.Click, btn소리27.Click, btn소리28.Click,
        btn소리29.Click, btn소리30.Click, btn소리31.Click, btn소리32.Click, btn소리33.Click, btn소리34.Click

        ' The cast holds because only btn소리1 through btn소리34 Click events are wired here. The Tag
        ' is read from the same button that is later passed to the dialog.
        Dim lblText As String = CType(sender, Button).Tag
        ' Mid takes up to two characters starting at the second, counting from one. A Tag of "A12"
        ' gives "12", "A1" gives "1", and a one-character Tag gives an empty result.
        Dim Gubun As String = Mid(lblText, 2, 2)

        ' The dialog is shown modally with this form as owner, so this handler returns only after
        ' the dialog closes. Each btn소리N.TextChanged is wired to its row's change-marking handler
        ' below. If the dialog changes the button's Text, that row is marked changed without any
        ' code here.
        frmLink.ShowDialog(Me, "매일알람", CType(sender, Button))

    End Sub

    ''' <summary>
    ''' This is raised for clicks on the page surface itself. A click that lands on a child control
    ''' goes to that control and leaves Page2Click unchanged.
    ''' </summary>
    Private Sub TabPage2_Click(sender As Object, e As EventArgs) Handles TabPage2.Click
        ' Page2Click only ever becomes True in this file; nothing here sets it back.
        Page2Click = True
    End Sub

    ''' <summary>
    ''' Each of these handlers covers every editable control of one row: its 사용 box, seven day
    ''' boxes, sound button text, five time pickers and 내용 text box. It sets that row's flag in
    ''' Sujung_Plag. The index is the row number minus one, so row 1 sets index 0 and row 18 sets
    ''' index 17.
    ''' </summary>
    Private Sub txt내용1_TextChanged(sender As Object, e As EventArgs) Handles chk사용1.CheckedChanged, chk일1.CheckedChanged, chk월1.CheckedChanged, chk화1.CheckedChanged, chk수1.CheckedChanged, chk목1.CheckedChanged, chk금1.CheckedChanged, chk토1.CheckedChanged, btn소리1.TextChanged, dtp시간a1.ValueChanged, dtp시간b1.ValueChanged, dtp시간c1.ValueChanged, dtp시간d1.ValueChanged, dtp시간e1.ValueChanged, txt내용1.TextChanged
        ' The flag is only ever set to True here, and setting it again is harmless. Filling these
        ' controls from code also raises these events. The flags therefore have to be reset after
        ' a load, not before, or every loaded row looks changed.
        Sujung_Plag(0) = True
    End Sub
    ''' <summary>
    ''' Row 2 maps to index 1. This handler runs for fifteen events: chk사용2, seven day boxes,
    ''' btn소리2's text, five picker values and txt내용2's text.
    ''' </summary>
    Private Sub txt내용2_TextChanged(sender As Object, e As EventArgs) Handles chk사용2.CheckedChanged, chk일2.CheckedChanged, chk월2.CheckedChanged, chk화2.CheckedChanged, chk수2.CheckedChanged, chk목2.CheckedChanged, chk금2.CheckedChanged, chk토2.CheckedChanged, btn소리2.TextChanged, dtp시간a2.ValueChanged, dtp시간b2.ValueChanged, dtp시간c2.ValueChanged, dtp시간d2.ValueChanged, dtp시간e2.ValueChanged, txt내용2.TextChanged
        ' Ticking chk사용2 runs both this handler and the first tab's recount. Both finish before
        ' the Checked assignment that raised the event returns.
        Sujung_Plag(1) = True
    End Sub
    Private Sub txt내용3_TextChanged(sender As Object, e As EventArgs) Handles chk사용3.CheckedChanged, chk일3.CheckedChanged, chk월3.CheckedChanged, chk화3.CheckedChanged, chk수3.CheckedChanged, chk목3.CheckedChanged, chk금3.CheckedChanged, chk토3.CheckedChanged, btn소리3.TextChanged, dtp시간a3.ValueChanged, dtp시간b3.ValueChanged, dtp시간c3.ValueChanged, dtp시간d3.ValueChanged, dtp시간e3.ValueChanged, txt내용3.TextChanged
        Sujung_Plag(2) = True
    End Sub
    Private Sub txt내용4_TextChanged(sender As Object, e As EventArgs) Handles chk사용4.CheckedChanged, chk일4.CheckedChanged, chk월4.CheckedChanged, chk화4.CheckedChanged, chk수4.CheckedChanged, chk목4.CheckedChanged, chk금4.CheckedChanged, chk토4.CheckedChanged, btn소리4.TextChanged, dtp시간a4.ValueChanged, dtp시간b4.ValueChanged, dtp시간c4.ValueChanged, dtp시간d4.ValueChanged, dtp시간e4.ValueChanged, txt내용4.TextChanged
        Sujung_Plag(3) = True
    End Sub
    ''' <summary>
    ''' Row 5 maps to index 4. A picker raises ValueChanged only when its Value actually changes, so
    ''' reopening the same time leaves this handler idle.
    ''' </summary>
    Private Sub txt내용5_TextChanged(sender As Object, e As EventArgs) Handles chk사용5.CheckedChanged, chk일5.CheckedChanged, chk월5.CheckedChanged, chk화5.CheckedChanged, chk수5.CheckedChanged, chk목5.CheckedChanged, chk금5.CheckedChanged, chk토5.CheckedChanged, btn소리5.TextChanged, dtp시간a5.ValueChanged, dtp시간b5.ValueChanged, dtp시간c5.ValueChanged, dtp시간d5.ValueChanged, dtp시간e5.ValueChanged, txt내용5.TextChanged
        Sujung_Plag(4) = True
    End Sub
    Private Sub txt내용6_TextChanged(sender As Object, e As EventArgs) Handles chk사용6.CheckedChanged, chk일6.CheckedChanged, chk월6.CheckedChanged, chk화6.CheckedChanged, chk수6.CheckedChanged, chk목6.CheckedChanged, chk금6.CheckedChanged, chk토6.CheckedChanged, btn소리6.TextChanged, dtp시간a6.ValueChanged, dtp시간b6.ValueChanged, dtp시간c6.ValueChanged, dtp시간d6.ValueChanged, dtp시간e6.ValueChanged, txt내용6.TextChanged
        Sujung_Plag(5) = True
    End Sub
    Private Sub txt내용7_TextChanged(sender As Object, e As EventArgs) Handles chk사용7.CheckedChanged, chk일7.CheckedChanged, chk월7.CheckedChanged, chk화7.CheckedChanged, chk수7.CheckedChanged, chk목7.CheckedChanged, chk금7.CheckedChanged, chk토7.CheckedChanged, btn소리7.TextChanged, dtp시간a7.ValueChanged, dtp시간b7.ValueChanged, dtp시간c7.ValueChanged, dtp시간d7.ValueChanged, dtp시간e7.ValueChanged, txt내용7.TextChanged
        Sujung_Plag(6) = True
    End Sub
    ''' <summary>
    ''' Row 8 maps to index 7. A text edit in txt내용8 marks the row on its first keystroke, and later
    ''' keystrokes only repeat the same assignment.
    ''' </summary>
    Private Sub txt내용8_TextChanged(sender As Object, e As EventArgs) Handles chk사용8.CheckedChanged, chk일8.CheckedChanged, chk월8.CheckedChanged, chk화8.CheckedChanged, chk수8.CheckedChanged, chk목8.CheckedChanged, chk금8.CheckedChanged, chk토8.CheckedChanged, btn소리8.TextChanged, dtp시간a8.ValueChanged, dtp시간b8.ValueChanged, dtp시간c8.ValueChanged, dtp시간d8.ValueChanged, dtp시간e8.ValueChanged, txt내용8.TextChanged
        Sujung_Plag(7) = True
    End Sub
    Private Sub txt내용9_TextChanged(sender As Object, e As EventArgs) Handles chk사용9.CheckedChanged, chk일9.CheckedChanged, chk월9.CheckedChanged, chk화9.CheckedChanged, chk수9.CheckedChanged, chk목9.CheckedChanged, chk금9.CheckedChanged, chk토9.CheckedChanged, btn소리9.TextChanged, dtp시간a9.ValueChanged, dtp시간b9.ValueChanged, dtp시간c9.ValueChanged, dtp시간d9.ValueChanged, dtp시간e9.ValueChanged, txt내용9.TextChanged
        Sujung_Plag(8) = True
    End Sub
    Private Sub txt내용10_TextChanged(sender As Object, e As EventArgs) Handles chk사용10.CheckedChanged, chk일10.CheckedChanged, chk월10.CheckedChanged, chk화10.CheckedChanged, chk수10.CheckedChanged, chk목10.CheckedChanged, chk금10.CheckedChanged, chk토10.CheckedChanged, btn소리10.TextChanged, dtp시간a10.ValueChanged, dtp시간b10.ValueChanged, dtp시간c10.ValueChanged, dtp시간d10.ValueChanged, dtp시간e10.ValueChanged, txt내용10.TextChanged
        Sujung_Plag(9) = True
    End Sub
    ''' <summary>
    ''' Row 11 maps to index 10. If the sound dialog changes btn소리11's Text, this handler runs
    ''' through TextChanged while the dialog is still open.
    ''' </summary>
    Private Sub txt내용11_TextChanged(sender As Object, e As EventArgs) Handles chk사용11.CheckedChanged, chk일11.CheckedChanged, chk월11.CheckedChanged, chk화11.CheckedChanged, chk수11.CheckedChanged, chk목11.CheckedChanged, chk금11.CheckedChanged, chk토11.CheckedChanged, btn소리11.TextChanged, dtp시간a11.ValueChanged, dtp시간b11.ValueChanged, dtp시간c11.ValueChanged, dtp시간d11.ValueChanged, dtp시간e11.ValueChanged, txt내용11.TextChanged
        Sujung_Plag(10) = True
    End Sub
    Private Sub txt내용12_TextChanged(sender As Object, e As EventArgs) Handles chk사용12.CheckedChanged, chk일12.CheckedChanged, chk월12.CheckedChanged, chk화12.CheckedChanged, chk수12.CheckedChanged, chk목12.CheckedChanged, chk금12.CheckedChanged, chk토12.CheckedChanged, btn소리12.TextChanged, dtp시간a12.ValueChanged, dtp시간b12.ValueChanged, dtp시간c12.ValueChanged, dtp시간d12.ValueChanged, dtp시간e12.ValueChanged, txt내용12.TextChanged
        Sujung_Plag(11) = True
    End Sub
    Private Sub txt내용13_TextChanged(sender As Object, e As EventArgs) Handles chk사용13.CheckedChanged, chk일13.CheckedChanged, chk월13.CheckedChanged, chk화13.CheckedChanged, chk수13.CheckedChanged, chk목13.CheckedChanged, chk금13.CheckedChanged, chk토13.CheckedChanged, btn소리13.TextChanged, dtp시간a13.ValueChanged, dtp시간b13.ValueChanged, dtp시간c13.ValueChanged, dtp시간d13.ValueChanged, dtp시간e13.ValueChanged, txt내용13.TextChanged
        Sujung_Plag(12) = True
    End Sub
    ''' <summary>
    ''' Row 14 maps to index 13. The row's day boxes have no shared toggle button in this file, so
    ''' they reach this handler one click at a time.
    ''' </summary>
    Private Sub txt내용14_TextChanged(sender As Object, e As EventArgs) Handles chk사용14.CheckedChanged, chk일14.CheckedChanged, chk월14.CheckedChanged, chk화14.CheckedChanged, chk수14.CheckedChanged, chk목14.CheckedChanged, chk금14.CheckedChanged, chk토14.CheckedChanged, btn소리14.TextChanged, dtp시간a14.ValueChanged, dtp시간b14.ValueChanged, dtp시간c14.ValueChanged, dtp시간d14.ValueChanged, dtp시간e14.ValueChanged, txt내용14.TextChanged
        Sujung_Plag(13) = True
    End Sub
    Private Sub txt내용15_TextChanged(sender As Object, e As EventArgs) Handles chk사용15.CheckedChanged, chk일15.CheckedChanged, chk월15.CheckedChanged, chk화15.CheckedChanged, chk수15.CheckedChanged, chk목15.CheckedChanged, chk금15.CheckedChanged, chk토15.CheckedChanged, btn소리15.TextChanged, dtp시간a15.ValueChanged, dtp시간b15.ValueChanged, dtp시간c15.ValueChanged, dtp시간d15.ValueChanged, dtp시간e15.ValueChanged, txt내용15.TextChanged
        Sujung_Plag(14) = True
    End Sub
    Private Sub txt내용16_TextChanged(sender As Object, e As EventArgs) Handles chk사용16.CheckedChanged, chk일16.CheckedChanged, chk월16.CheckedChanged, chk화16.CheckedChanged, chk수16.CheckedChanged, chk목16.CheckedChanged, chk금16.CheckedChanged, chk토16.CheckedChanged, btn소리16.TextChanged, dtp시간a16.ValueChanged, dtp시간b16.ValueChanged, dtp시간c16.ValueChanged, dtp시간d16.ValueChanged, dtp시간e16.ValueChanged, txt내용16.TextChanged
        Sujung_Plag(15) = True
    End Sub
    ''' <summary>
    ''' Row 17 maps to index 16. chk사용17 is the last box wired to the first tab's recount, so its
    ''' change updates TabPage1's title as well as this flag.
    ''' </summary>
    Private Sub txt내용17_TextChanged(sender As Object, e As EventArgs) Handles chk사용17.CheckedChanged, chk일17.CheckedChanged, chk월17.CheckedChanged, chk화17.CheckedChanged, chk수17.CheckedChanged, chk목17.CheckedChanged, chk금17.CheckedChanged, chk토17.CheckedChanged, btn소리17.TextChanged, dtp시간a17.ValueChanged, dtp시간b17.ValueChanged, dtp시간c17.ValueChanged, dtp시간d17.ValueChanged, dtp시간e17.ValueChanged, txt내용17.TextChanged
        Sujung_Plag(16) = True
    End Sub
    ''' <summary>
    ''' Row 18 is the first row toggled by btnYChk18. One toggle click changes up to seven day
    ''' boxes, and each change lands here, leaving index 17 set.
    ''' </summary>
    Private Sub txt내용18_TextChanged(sender As Object, e As EventArgs) Handles chk사용18.CheckedChanged, chk일18.CheckedChanged, chk월18.CheckedChanged, chk화18.CheckedChanged, chk수18.CheckedChanged, chk목18.CheckedChanged, chk금18.CheckedChanged, chk토18.CheckedChanged, btn소리18.TextChanged, dtp시간a18.ValueChanged, dtp시간b18.ValueChanged, dtp시간c18.ValueChanged, dtp시간d18.ValueChanged, dtp시간e18.ValueChanged, txt내용18.TextChanged
        Sujung_Plag(17) = True
    End Sub
    ''' <summary>
    ''' Row 19 maps to index 18. A btnYChk19 click that flips several day boxes runs this handler
    ''' once per flipped box, with the same result as running it once.
    ''' </summary>
    Private Sub txt내용19_TextChanged(sender As Object, e As EventArgs) Handles chk사용19.CheckedChanged, chk일19.CheckedChanged, chk월19.CheckedChanged, chk화19.CheckedChanged, chk수19.CheckedChanged, chk목19.CheckedChanged, chk금19.CheckedChanged, chk토19.CheckedChanged, btn소리19.TextChanged, dtp시간a19.ValueChanged, dtp시간b19.ValueChanged, dtp시간c19.ValueChanged, dtp시간d19.ValueChanged, dtp시간e19.ValueChanged, txt내용19.TextChanged
        Sujung_Plag(18) = True
    End Sub
    Private Sub txt내용20_TextChanged(sender As Object, e As EventArgs) Handles chk사용20.CheckedChanged, chk일20.CheckedChanged, chk월20.CheckedChanged, chk화20.CheckedChanged, chk수20.CheckedChanged, chk목20.CheckedChanged, chk금20.CheckedChanged, chk토20.CheckedChanged, btn소리20.TextChanged, dtp시간a20.ValueChanged, dtp시간b20.ValueChanged, dtp시간c20.ValueChanged, dtp시간d20.ValueChanged, dtp시간e20.ValueChanged, txt내용20.TextChanged
        Sujung_Plag(19) = True
    End Sub
    Private Sub txt내용21_TextChanged(sender As Object, e As EventArgs) Handles chk사용21.CheckedChanged, chk일21.CheckedChanged, chk월21.CheckedChanged, chk화21.CheckedChanged, chk수21.CheckedChanged, chk목21.CheckedChanged, chk금21.CheckedChanged, chk토21.CheckedChanged, btn소리21.TextChanged, dtp시간a21.ValueChanged, dtp시간b21.ValueChanged, dtp시간c21.ValueChanged, dtp시간d21.ValueChanged, dtp시간e21.ValueChanged, txt내용21.TextChanged
        Sujung_Plag(20) = True
    End Sub
    ''' <summary>
    ''' Row 22 maps to index 21. chk사용22 also drives the second tab's recount, so ticking it both
    ''' updates TabPage2's title and marks this row.
    ''' </summary>
    Private Sub txt내용22_TextChanged(sender As Object, e As EventArgs) Handles chk사용22.CheckedChanged, chk일22.CheckedChanged, chk월22.CheckedChanged, chk화22.CheckedChanged, chk수22.CheckedChanged, chk목22.CheckedChanged, chk금22.CheckedChanged, chk토22.CheckedChanged, btn소리22.TextChanged, dtp시간a22.ValueChanged, dtp시간b22.ValueChanged, dtp시간c22.ValueChanged, dtp시간d22.ValueChanged, dtp시간e22.ValueChanged, txt내용22.TextChanged
        Sujung_Plag(21) = True
    End Sub
    Private Sub txt내용23_TextChanged(sender As Object, e As EventArgs) Handles chk사용23.CheckedChanged, chk일23.CheckedChanged, chk월23.CheckedChanged, chk화23.CheckedChanged, chk수23.CheckedChanged, chk목23.CheckedChanged, chk금23.CheckedChanged, chk토23.CheckedChanged, btn소리23.TextChanged, dtp시간a23.ValueChanged, dtp시간b23.ValueChanged, dtp시간c23.ValueChanged, dtp시간d23.ValueChanged, dtp시간e23.ValueChanged, txt내용23.TextChanged
        Sujung_Plag(22) = True
    End Sub
    Private Sub txt내용24_TextChanged(sender As Object, e As EventArgs) Handles chk사용24.CheckedChanged, chk일24.CheckedChanged, chk월24.CheckedChanged, chk화24.CheckedChanged, chk수24.CheckedChanged, chk목24.CheckedChanged, chk금24.CheckedChanged, chk토24.CheckedChanged, btn소리24.TextChanged, dtp시간a24.ValueChanged, dtp시간b24.ValueChanged, dtp시간c24.ValueChanged, dtp시간d24.ValueChanged, dtp시간e24.ValueChanged, txt내용24.TextChanged
        Sujung_Plag(23) = True
    End Sub
    ''' <summary>
    ''' Row 25 maps to index 24. Each of the fifteen controls listed marks the same single index, so
    ''' the flag does not show which control changed.
    ''' </summary>
    Private Sub txt내용25_TextChanged(sender As Object, e As EventArgs) Handles chk사용25.CheckedChanged, chk일25.CheckedChanged, chk월25.CheckedChanged, chk화25.CheckedChanged, chk수25.CheckedChanged, chk목25.CheckedChanged, chk금25.CheckedChanged, chk토25.CheckedChanged, btn소리25.TextChanged, dtp시간a25.ValueChanged, dtp시간b25.ValueChanged, dtp시간c25.ValueChanged, dtp시간d25.ValueChanged, dtp시간e25.ValueChanged, txt내용25.TextChanged
        Sujung_Plag(24) = True
    End Sub
    Private Sub txt내용26_TextChanged(sender As Object, e As EventArgs) Handles chk사용26.CheckedChanged, chk일26.CheckedChanged, chk월26.CheckedChanged, chk화26.CheckedChanged, chk수26.CheckedChanged, chk목26.CheckedChanged, chk금26.CheckedChanged, chk토26.CheckedChanged, btn소리26.TextChanged, dtp시간a26.ValueChanged, dtp시간b26.ValueChanged, dtp시간c26.ValueChanged, dtp시간d26.ValueChanged, dtp시간e26.ValueChanged, txt내용26.TextChanged
        Sujung_Plag(25) = True
    End Sub
    Private Sub txt내용27_TextChanged(sender As Object, e As EventArgs) Handles chk사용27.CheckedChanged, chk일27.CheckedChanged, chk월27.CheckedChanged, chk화27.CheckedChanged, chk수27.CheckedChanged, chk목27.CheckedChanged, chk금27.CheckedChanged, chk토27.CheckedChanged, btn소리27.TextChanged, dtp시간a27.ValueChanged, dtp시간b27.ValueChanged, dtp시간c27.ValueChanged, dtp시간d27.ValueChanged, dtp시간e27.ValueChanged, txt내용27.TextChanged
        Sujung_Plag(26) = True
    End Sub
    ''' <summary>
    ''' Row 28 maps to index 27. A btnDChk28 click changes only the pickers' Checked state, not
    ''' their Value, so whether it reaches this handler depends on whether the picker raises
    ''' ValueChanged for that.
    ''' </summary>
    Private Sub txt내용28_TextChanged(sender As Object, e As EventArgs) Handles chk사용28.CheckedChanged, chk일28.CheckedChanged, chk월28.CheckedChanged, chk화28.CheckedChanged, chk수28.CheckedChanged, chk목28.CheckedChanged, chk금28.CheckedChanged, chk토28.CheckedChanged, btn소리28.TextChanged, dtp시간a28.ValueChanged, dtp시간b28.ValueChanged, dtp시간c28.ValueChanged, dtp시간d28.ValueChanged, dtp시간e28.ValueChanged, txt내용28.TextChanged
        Sujung_Plag(27) = True
    End Sub
    Private Sub txt내용29_TextChanged(sender As Object, e As EventArgs) Handles chk사용29.CheckedChanged, chk일29.CheckedChanged, chk월29.CheckedChanged, chk화29.CheckedChanged, chk수29.CheckedChanged, chk목29.CheckedChanged, chk금29.CheckedChanged, chk토29.CheckedChanged, btn소리29.TextChanged, dtp시간a29.ValueChanged, dtp시간b29.ValueChanged, dtp시간c29.ValueChanged, dtp시간d29.ValueChanged, dtp시간e29.ValueChanged, txt내용29.TextChanged
        Sujung_Plag(28) = True
    End Sub
    Private Sub txt내용30_TextChanged(sender As Object, e As EventArgs) Handles chk사용30.CheckedChanged, chk일30.CheckedChanged, chk월30.CheckedChanged, chk화30.CheckedChanged, chk수30.CheckedChanged, chk목30.CheckedChanged, chk금30.CheckedChanged, chk토30.CheckedChanged, btn소리30.TextChanged, dtp시간a30.ValueChanged, dtp시간b30.ValueChanged, dtp시간c30.ValueChanged, dtp시간d30.ValueChanged, dtp시간e30.ValueChanged, txt내용30.TextChanged
        Sujung_Plag(29) = True
    End Sub
    ''' <summary>
    ''' Row 31 maps to index 30, the highest index set in this file. Both day toggles and direct
    ''' edits of row 31 mark it through this one assignment.
    ''' </summary>
    Private Sub txt내용31_TextChanged(sender As Object, e As EventArgs) Handles chk사용31.CheckedChanged, chk일31.CheckedChanged, chk월31.CheckedChanged, chk화31.CheckedChanged, chk수31.CheckedChanged, chk목31.CheckedChanged, chk금31.CheckedChanged, chk토31.CheckedChanged, btn소리31.TextChanged, dtp시간a31.ValueChanged, dtp시간b31.ValueChanged, dtp시간c31.ValueChanged, dtp시간d31.ValueChanged, dtp시간e31.ValueChanged, txt내용31.TextChanged
        Sujung_Plag(30) = True
    End Sub

End Class
