' Two click handlers, each bound to seventeen buttons, set or clear a whole numbered row of
' controls with one click. The clicked button's Name picks row N, and each Case touches only
' controls whose names end in N: the btnYChk handler drives the seven controls chk일N through
' chk토N, and the btnDChk handler drives the Checked flags of the five controls dtp시간aN through
' dtp시간eN. Each row's direction comes from its first control alone: if that one is checked, the
' whole row is cleared; otherwise the whole row is checked. The two handlers share no state and
' neither reads the other's controls, so they can be clicked in any order.
Partial Public Class frmmailalarm
    Inherits Form

    ''' <summary>
    ''' The Handles list wires btnYChk1 through btnYChk17 to this one method. A new row needs its
    ''' button added to this list and a matching Case below. A button listed here without a Case is
    ''' accepted but does nothing when clicked.
    ''' </summary>
    Private Sub btnYChk1_Click(sender As Object, e As EventArgs) Handles btnYChk1.Click, btnYChk2.Click, btnYChk3.Click, btnYChk4.Click, btnYChk5.Click, btnYChk6.Click, btnYChk7.Click, btnYChk8.Click, btnYChk9.Click, btnYChk10.Click, btnYChk11.Click, btnYChk12.Click, btnYChk13.Click, btnYChk14.Click, btnYChk15.Click, btnYChk16.Click, btnYChk17.Click
        ' Dispatch uses the button's Name string, not the object itself. A button renamed without
        ' editing its Case string falls through the Select with no effect and no error, because
        ' there is no Case Else. CType requires sender to be a Button and throws
        ' InvalidCastException for any other type, which can only happen if the method is called
        ' directly or wired to another kind of control.
        Select Case CType(sender, Button).Name
            ' Row 1: the suffix of the button name maps to the controls with the same suffix.
            ' Every later Case repeats this shape with its own number.
            Case "btnYChk1"
                ' chk일1 alone decides the direction, so the states of the other six boxes are
                ' ignored. Example: chk일1 unchecked while chk월1 to chk토1 are all checked takes the
                ' Else branch and leaves all seven checked. chk일1 checked with the rest unchecked
                ' takes this branch and leaves all seven unchecked.
                If chk일1.Checked = True Then
                    ' Clearing includes chk일1 itself, so the next click on btnYChk1 sees it
                    ' unchecked and takes the Else branch. Repeated clicks therefore alternate
                    ' between clear-all and check-all.
                    chk일1.Checked = False
                    chk월1.Checked = False
                    chk화1.Checked = False
                    chk수1.Checked = False
                    chk목1.Checked = False
                    chk금1.Checked = False
                    chk토1.Checked = False
                Else
                    ' This check-all branch is also reached when the row is mixed but chk일1 is
                    ' off. The condition is evaluated once before the branch, so the order of the
                    ' seven assignments does not change the result.
                    chk일1.Checked = True
                    chk월1.Checked = True
                    chk화1.Checked = True
                    chk수1.Checked = True
                    chk목1.Checked = True
                    chk금1.Checked = True
                    chk토1.Checked = True
                End If

            ' Row 2 follows the same rule, with chk일2 as the deciding box. Each Case is written
            ' out separately, so any change to the toggle rule must be copied by hand into all
            ' seventeen Cases of this handler.
            Case "btnYChk2"
                If chk일2.Checked = True Then
                    chk일2.Checked = False
                    chk월2.Checked = False
                    chk화2.Checked = False
                    chk수2.Checked = False
                    chk목2.Checked = False
                    chk금2.Checked = False
                    chk토2.Checked = False
                Else
                    chk일2.Checked = True
                    chk월2.Checked = True
                    chk화2.Checked = True
                    chk수2.Checked = True
                    chk목2.Checked = True
                    chk금2.Checked = True
                    chk토2.Checked = True
                End If

            ' Row 3 example: if only chk일3 is unchecked in an otherwise fully checked row, one
            ' click re-checks all seven instead of clearing them, because only chk일3 is read.
            Case "btnYChk3"
                If chk일3.Checked = True Then
                    chk일3.Checked = False
                    chk월3.Checked = False
                    chk화3.Checked = False
                    chk수3.Checked = False
                    chk목3.Checked = False
                    chk금3.Checked = False
                    chk토3.Checked = False
                Else
                    chk일3.Checked = True
                    chk월3.Checked = True
                    chk화3.Checked = True
                    chk수3.Checked = True
                    chk목3.Checked = True
                    chk금3.Checked = True
                    chk토3.Checked = True
                End If

            ' Rows are independent. Clicking btnYChk4 changes only the seven boxes ending in 4 and
            ' leaves rows 3 and 5 as they were.
            Case "btnYChk4"
                If chk일4.Checked = True Then
                    chk일4.Checked = False
                    chk월4.Checked = False
                    chk화4.Checked = False
                    chk수4.Checked = False
                    chk목4.Checked = False
                    chk금4.Checked = False
                    chk토4.Checked = False
                Else
                    chk일4.Checked = True
                    chk월4.Checked = True
                    chk화4.Checked = True
                    chk수4.Checked = True
                    chk목4.Checked = True
                    chk금4.Checked = True
                    chk토4.Checked = True
                End If

            Case "btnYChk5"
                If chk일5.Checked = True Then
                    chk일5.Checked = False
                    chk월5.Checked = False
                    chk화5.Checked = False
                    chk수5.Checked = False
                    chk목5.Checked = False
                    chk금5.Checked = False
                    chk토5.Checked = False
                Else
                    chk일5.Checked = True
                    chk월5.Checked = True
                    chk화5.Checked = True
                    chk수5.Checked = True
                    chk목5.Checked = True
                    chk금5.Checked = True
                    chk토5.Checked = True
                End If

            ' Row 6 uses the same test on chk일6. Its seven assignments per branch must keep the
            ' same names as in the other rows with the suffix changed; a mistyped suffix here
            ' would silently change a box in another row.
            Case "btnYChk6"
                If chk일6.Checked = True Then
                    chk일6.Checked = False
                    chk월6.Checked = False
                    chk화6.Checked = False
                    chk수6.Checked = False
                    chk목6.Checked = False
                    chk금6.Checked = False
                    chk토6.Checked = False
                Else
                    chk일6.Checked = True
                    chk월6.Checked = True
                    chk화6.Checked = True
                    chk수6.Checked = True
                    chk목6.Checked = True
                    chk금6.Checked = True
                    chk토6.Checked = True
                End If

            Case "btnYChk7"
                If chk일7.Checked = True Then
                    chk일7.Checked = False
                    chk월7.Checked = False
                    chk화7.Checked = False
                    chk수7.Checked = False
                    chk목7.Checked = False
                    chk금7.Checked = False
                    chk토7.Checked = False
                Else
                    chk일7.Checked = True
                    chk월7.Checked = True
                    chk화7.Checked = True
                    chk수7.Checked = True
                    chk목7.Checked = True
                    chk금7.Checked = True
                    chk토7.Checked = True
                End If

            Case "btnYChk8"
                If chk일8.Checked = True Then
                    chk일8.Checked = False
                    chk월8.Checked = False
                    chk화8.Checked = False
                    chk수8.Checked = False
                    chk목8.Checked = False
                    chk금8.Checked = False
                    chk토8.Checked = False
                Else
                    chk일8.Checked = True
                    chk월8.Checked = True
                    chk화8.Checked = True
                    chk수8.Checked = True
                    chk목8.Checked = True
                    chk금8.Checked = True
                    chk토8.Checked = True
                End If

            ' Row 9: after this branch runs, all seven boxes ending in 9 hold the same value,
            ' whatever mix they held before.
            Case "btnYChk9"
                If chk일9.Checked = True Then
                    chk일9.Checked = False
                    chk월9.Checked = False
                    chk화9.Checked = False
                    chk수9.Checked = False
                    chk목9.Checked = False
                    chk금9.Checked = False
                    chk토9.Checked = False
                Else
                    chk일9.Checked = True
                    chk월9.Checked = True
                    chk화9.Checked = True
                    chk수9.Checked = True
                    chk목9.Checked = True
                    chk금9.Checked = True
                    chk토9.Checked = True
                End If

            ' Case strings are compared as whole strings, so btnYChk10 reaches this branch and not
            ' the btnYChk1 branch, even though one name begins with the other. The suffix 10 maps
            ' to chk일10 through chk토10.
            Case "btnYChk10"
                If chk일10.Checked = True Then
                    chk일10.Checked = False
                    chk월10.Checked = False
                    chk화10.Checked = False
                    chk수10.Checked = False
                    chk목10.Checked = False
                    chk금10.Checked = False
                    chk토10.Checked = False
                Else
                    chk일10.Checked = True
                    chk월10.Checked = True
                    chk화10.Checked = True
                    chk수10.Checked = True
                    chk목10.Checked = True
                    chk금10.Checked = True
                    chk토10.Checked = True
                End If

            Case "btnYChk11"
                If chk일11.Checked = True Then
                    chk일11.Checked = False
                    chk월11.Checked = False
                    chk화11.Checked = False
                    chk수11.Checked = False
                    chk목11.Checked = False
                    chk금11.Checked = False
                    chk토11.Checked = False
                Else
                    chk일11.Checked = True
                    chk월11.Checked = True
                    chk화11.Checked = True
                    chk수11.Checked = True
                    chk목11.Checked = True
                    chk금11.Checked = True
                    chk토11.Checked = True
                End If

            ' Row 12 applies the same toggle as rows 1 to 11, keyed on chk일12.
            Case "btnYChk12"
                If chk일12.Checked = True Then
                    chk일12.Checked = False
                    chk월12.Checked = False
                    chk화12.Checked = False
                    chk수12.Checked = False
                    chk목12.Checked = False
                    chk금12.Checked = False
                    chk토12.Checked = False
                Else
                    chk일12.Checked = True
                    chk월12.Checked = True
                    chk화12.Checked = True
                    chk수12.Checked = True
                    chk목12.Checked = True
                    chk금12.Checked = True
                    chk토12.Checked = True
                End If

            Case "btnYChk13"
                If chk일13.Checked = True Then
                    chk일13.Checked = False
                    chk월13.Checked = False
                    chk화13.Checked = False
                    chk수13.Checked = False
                    chk목13.Checked = False
                    chk금13.Checked = False
                    chk토13.Checked = False
                Else
                    chk일13.Checked = True
                    chk월13.Checked = True
                    chk화13.Checked = True
                    chk수13.Checked = True
                    chk목13.Checked = True
                    chk금13.Checked = True
                    chk토13.Checked = True
                End If

            Case "btnYChk14"
                If chk일14.Checked = True Then
                    chk일14.Checked = False
                    chk월14.Checked = False
                    chk화14.Checked = False
                    chk수14.Checked = False
                    chk목14.Checked = False
                    chk금14.Checked = False
                    chk토14.Checked = False
                Else
                    chk일14.Checked = True
                    chk월14.Checked = True
                    chk화14.Checked = True
                    chk수14.Checked = True
                    chk목14.Checked = True
                    chk금14.Checked = True
                    chk토14.Checked = True
                End If

            ' Row 15 follows the same pattern. Only the button whose name is exactly btnYChk15
            ' reaches it.
            Case "btnYChk15"
                If chk일15.Checked = True Then
                    chk일15.Checked = False
                    chk월15.Checked = False
                    chk화15.Checked = False
                    chk수15.Checked = False
                    chk목15.Checked = False
                    chk금15.Checked = False
                    chk토15.Checked = False
                Else
                    chk일15.Checked = True
                    chk월15.Checked = True
                    chk화15.Checked = True
                    chk수15.Checked = True
                    chk목15.Checked = True
                    chk금15.Checked = True
                    chk토15.Checked = True
                End If

            Case "btnYChk16"
                If chk일16.Checked = True Then
                    chk일16.Checked = False
                    chk월16.Checked = False
                    chk화16.Checked = False
                    chk수16.Checked = False
                    chk목16.Checked = False
                    chk금16.Checked = False
                    chk토16.Checked = False
                Else
                    chk일16.Checked = True
                    chk월16.Checked = True
                    chk화16.Checked = True
                    chk수16.Checked = True
                    chk목16.Checked = True
                    chk금16.Checked = True
                    chk토16.Checked = True
                End If

            ' Last row of this handler. btnYChk17 is the highest button in the Handles list, so a
            ' row 18 would need both a Handles entry and a Case here.
            Case "btnYChk17"
                ' Same single-box test as the other rows: chk일17 checked means clear all seven;
                ' anything else means check all seven.
                If chk일17.Checked = True Then
                    chk일17.Checked = False
                    chk월17.Checked = False
                    chk화17.Checked = False
                    chk수17.Checked = False
                    chk목17.Checked = False
                    chk금17.Checked = False
                    chk토17.Checked = False
                Else
                    chk일17.Checked = True
                    chk월17.Checked = True
                    chk화17.Checked = True
                    chk수17.Checked = True
                    chk목17.Checked = True
                    chk금17.Checked = True
                    chk토17.Checked = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Uses the same dispatch scheme as the first handler, for btnDChk1 through btnDChk17. Here
    ''' each row has five controls, dtp시간aN to dtp시간eN, and only their Checked property is read or
    ''' written; no other value on them is touched.
    ''' </summary>
    Private Sub btnDChk1_Click(sender As Object, e As EventArgs) Handles btnDChk1.Click, btnDChk2.Click, btnDChk3.Click, btnDChk4.Click, btnDChk5.Click, btnDChk6.Click, btnDChk7.Click, btnDChk8.Click, btnDChk9.Click, btnDChk10.Click, btnDChk11.Click, btnDChk12.Click, btnDChk13.Click, btnDChk14.Click, btnDChk15.Click, btnDChk16.Click, btnDChk17.Click
        ' Name matching behaves as in the first handler. An unmatched or renamed button does
        ' nothing, and a sender that is not a Button throws at the CType.
        Select Case CType(sender, Button).Name
            ' Row 1 of the five-control rows. The number in btnDChkN pairs with the number in
            ' dtp시간aN through dtp시간eN.
            Case "btnDChk1"
                ' dtp시간a1 is the only control read. Example: a1 checked with b1 to e1 unchecked
                ' clears all five. a1 unchecked with b1 to e1 checked sets all five. Either way, a
                ' mixed row ends uniform after one click.
                If dtp시간a1.Checked = True Then
                    ' Clearing a1 first makes the next click take the Else branch, so consecutive
                    ' clicks alternate between all five off and all five on.
                    dtp시간a1.Checked = False
                    dtp시간b1.Checked = False
                    dtp시간c1.Checked = False
                    dtp시간d1.Checked = False
                    dtp시간e1.Checked = False
                Else
                    ' Set-all branch. The test ran once before this block, so the order of the
                    ' five assignments has no effect on the outcome.
                    dtp시간a1.Checked = True
                    dtp시간b1.Checked = True
                    dtp시간c1.Checked = True
                    dtp시간d1.Checked = True
                    dtp시간e1.Checked = True
                End If
            ' Row 2 repeats the rule with dtp시간a2 as the deciding control. A change to the toggle
            ' logic must be repeated in all seventeen Cases of this handler as well as in the
            ' first handler if both are to stay alike.
            Case "btnDChk2"
                If dtp시간a2.Checked = True Then
                    dtp시간a2.Checked = False
                    dtp시간b2.Checked = False
                    dtp시간c2.Checked = False
                    dtp시간d2.Checked = False
                    dtp시간e2.Checked = False
                Else
                    dtp시간a2.Checked = True
                    dtp시간b2.Checked = True
                    dtp시간c2.Checked = True
                    dtp시간d2.Checked = True
                    dtp시간e2.Checked = True
                End If
            Case "btnDChk3"
                If dtp시간a3.Checked = True Then
                    dtp시간a3.Checked = False
                    dtp시간b3.Checked = False
                    dtp시간c3.Checked = False
                    dtp시간d3.Checked = False
                    dtp시간e3.Checked = False
                Else
                    dtp시간a3.Checked = True
                    dtp시간b3.Checked = True
                    dtp시간c3.Checked = True
                    dtp시간d3.Checked = True
                    dtp시간e3.Checked = True
                End If
            Case "btnDChk4"
                If dtp시간a4.Checked = True Then
                    dtp시간a4.Checked = False
                    dtp시간b4.Checked = False
                    dtp시간c4.Checked = False
                    dtp시간d4.Checked = False
                    dtp시간e4.Checked = False
                Else
                    dtp시간a4.Checked = True
                    dtp시간b4.Checked = True
                    dtp시간c4.Checked = True
                    dtp시간d4.Checked = True
                    dtp시간e4.Checked = True
                End If
            Case "btnDChk5"
                If dtp시간a5.Checked = True Then
                    dtp시간a5.Checked = False
                    dtp시간b5.Checked = False
                    dtp시간c5.Checked = False
                    dtp시간d5.Checked = False
                    dtp시간e5.Checked = False
                Else
                    dtp시간a5.Checked = True
                    dtp시간b5.Checked = True
                    dtp시간c5.Checked = True
                    dtp시간d5.Checked = True
                    dtp시간e5.Checked = True
                End If
            ' Row 6 example: with dtp시간a6 checked and dtp시간c6 unchecked, one click unchecks all
            ' five, including dtp시간c6, which was already unchecked.
            Case "btnDChk6"
                If dtp시간a6.Checked = True Then
                    dtp시간a6.Checked = False
                    dtp시간b6.Checked = False
                    dtp시간c6.Checked = False
                    dtp시간d6.Checked = False
                    dtp시간e6.Checked = False
                Else
                    dtp시간a6.Checked = True
                    dtp시간b6.Checked = True
                    dtp시간c6.Checked = True
                    dtp시간d6.Checked = True
                    dtp시간e6.Checked = True
                End If
            Case "btnDChk7"
                If dtp시간a7.Checked = True Then
                    dtp시간a7.Checked = False
                    dtp시간b7.Checked = False
                    dtp시간c7.Checked = False
                    dtp시간d7.Checked = False
                    dtp시간e7.Checked = False
                Else
                    dtp시간a7.Checked = True
                    dtp시간b7.Checked = True
                    dtp시간c7.Checked = True
                    dtp시간d7.Checked = True
                    dtp시간e7.Checked = True
                End If
            Case "btnDChk8"
                If dtp시간a8.Checked = True Then
                    dtp시간a8.Checked = False
                    dtp시간b8.Checked = False
                    dtp시간c8.Checked = False
                    dtp시간d8.Checked = False
                    dtp시간e8.Checked = False
                Else
                    dtp시간a8.Checked = True
                    dtp시간b8.Checked = True
                    dtp시간c8.Checked = True
                    dtp시간d8.Checked = True
                    dtp시간e8.Checked = True
                End If
            Case "btnDChk9"
                If dtp시간a9.Checked = True Then
                    dtp시간a9.Checked = False
                    dtp시간b9.Checked = False
                    dtp시간c9.Checked = False
                    dtp시간d9.Checked = False
                    dtp시간e9.Checked = False
                Else
                    dtp시간a9.Checked = True
                    dtp시간b9.Checked = True
                    dtp시간c9.Checked = True
                    dtp시간d9.Checked = True
                    dtp시간e9.Checked = True
                End If
            ' Exact string comparison sends btnDChk10 here and not to the btnDChk1 Case. Suffix 10
            ' selects dtp시간a10 through dtp시간e10.
            Case "btnDChk10"
                If dtp시간a10.Checked = True Then
                    dtp시간a10.Checked = False
                    dtp시간b10.Checked = False
                    dtp시간c10.Checked = False
                    dtp시간d10.Checked = False
                    dtp시간e10.Checked = False
                Else
                    dtp시간a10.Checked = True
                    dtp시간b10.Checked = True
                    dtp시간c10.Checked = True
                    dtp시간d10.Checked = True
                    dtp시간e10.Checked = True
                End If
            Case "btnDChk11"
                If dtp시간a11.Checked = True Then
                    dtp시간a11.Checked = False
                    dtp시간b11.Checked = False
                    dtp시간c11.Checked = False
                    dtp시간d11.Checked = False
                    dtp시간e11.Checked = False
                Else
                    dtp시간a11.Checked = True
                    dtp시간b11.Checked = True
                    dtp시간c11.Checked = True
                    dtp시간d11.Checked = True
                    dtp시간e11.Checked = True
                End If
            Case "btnDChk12"
                If dtp시간a12.Checked = True Then
                    dtp시간a12.Checked = False
                    dtp시간b12.Checked = False
                    dtp시간c12.Checked = False
                    dtp시간d12.Checked = False
                    dtp시간e12.Checked = False
                Else
                    dtp시간a12.Checked = True
                    dtp시간b12.Checked = True
                    dtp시간c12.Checked = True
                    dtp시간d12.Checked = True
                    dtp시간e12.Checked = True
                End If
            Case "btnDChk13"
                If dtp시간a13.Checked = True Then
                    dtp시간a13.Checked = False
                    dtp시간b13.Checked = False
                    dtp시간c13.Checked = False
                    dtp시간d13.Checked = False
                    dtp시간e13.Checked = False
                Else
                    dtp시간a13.Checked = True
                    dtp시간b13.Checked = True
                    dtp시간c13.Checked = True
                    dtp시간d13.Checked = True
                    dtp시간e13.Checked = True
                End If
            ' Row 14 changes only the five controls ending in 14; every other row keeps its state.
            Case "btnDChk14"
                If dtp시간a14.Checked = True Then
                    dtp시간a14.Checked = False
                    dtp시간b14.Checked = False
                    dtp시간c14.Checked = False
                    dtp시간d14.Checked = False
                    dtp시간e14.Checked = False
                Else
                    dtp시간a14.Checked = True
                    dtp시간b14.Checked = True
                    dtp시간c14.Checked = True
                    dtp시간d14.Checked = True
                    dtp시간e14.Checked = True
                End If
            Case "btnDChk15"
                If dtp시간a15.Checked = True Then
                    dtp시간a15.Checked = False
                    dtp시간b15.Checked = False
                    dtp시간c15.Checked = False
                    dtp시간d15.Checked = False
                    dtp시간e15.Checked = False
                Else
                    dtp시간a15.Checked = True
                    dtp시간b15.Checked = True
                    dtp시간c15.Checked = True
                    dtp시간d15.Checked = True
                    dtp시간e15.Checked = True
                End If
            Case "btnDChk16"
                If dtp시간a16.Checked = True Then
                    dtp시간a16.Checked = False
                    dtp시간b16.Checked = False
                    dtp시간c16.Checked = False
                    dtp시간d16.Checked = False
                    dtp시간e16.Checked = False
                Else
                    dtp시간a16.Checked = True
                    dtp시간b16.Checked = True
                    dtp시간c16.Checked = True
                    dtp시간d16.Checked = True
                    dtp시간e16.Checked = True
                End If
            ' Last row of this handler. btnDChk17 is the final entry in its Handles list, so
            ' adding a row means extending both the list and this Select.
            Case "btnDChk17"
                ' dtp시간a17 alone decides the direction, matching every earlier row: checked means
                ' clear all five.
                If dtp시간a17.Checked = True Then
                    dtp시간a17.Checked = False
                    dtp시간b17.Checked = False
                    dtp시간c17.Checked = False
                    dtp시간d17.Checked = False
                    dtp시간e17.Checked = False
                Else
                    ' Reached whenever dtp시간a17 is unchecked, regardless of b17 through e17, and
                    ' leaves all five checked.
                    dtp시간a17.Checked = True
                    dtp시간b17.Checked = True
                    dtp시간c17.Checked = True
                    dtp시간d17.Checked = True
                    dtp시간e17.Checked = True
                End If
        End Select
    End Sub

End Class
