' Shows or hides one task-grid column from a menu while keeping the stored width percentages of
' the visible columns summing to 100, and restores a default layout on request. Widths and
' visibility flags live in the T_Columnwv row whose f_name is '일정'. Each handler opens the
' database if needed, reads or writes that row, calls Save_DateHourUpdate, then calls the grid
' routines to apply the layout. Showing a column shrinks every other visible width by the
' newcomer's stored share. Hiding one spreads its share over the rest in repeated passes. Any
' rounding remainder is always pushed into column 5.
Partial Friend Class FrmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves the nine column menu items. The sender's Name picks the grid column
    ''' number, and the item's Checked state after the click chooses between the show path and the
    ''' hide path. Column 5 has no item in the Handles list, so it is never the target and can
    ''' always absorb leftovers.
    ''' </summary>
    Private Sub Mnu할일칼럼_Click(sender As Object, e As EventArgs) Handles Mnu시간.Click, Mnu종료시간.Click, Mnu우선순위.Click, Mnu카테고리.Click, Mnu반복기간.Click,
                                                                                      Mnu알람.Click, Mnu예고.Click, Mnu완료.Click, Mnu링크.Click
        Dim Column1 As Short = 0
        Dim Column2 As Short = 0
        ' Grid column number chosen by the clicked item: 1 to 4 or 6 to 10. It stays 0 if the
        ' sender name matches none of the tests.
        Dim Target As Short
        ' Row of the working table that holds the target, found after the table is built.
        Dim TargetIndex As Short
        ' Row of the working table that holds grid column 5, which receives every rounding
        ' remainder.
        Dim col2Index As Short
        ' Working table of 16 rows. Index 0 of a row holds a grid column number as text and index
        ' 1 its width percentage as text. The first row with an empty number marks the end of the
        ' list.
        Dim Column(15, 1) As String
        Dim r As OleDb.OleDbDataReader
        ' Running total of the listed widths, later reused as 100 minus that total.
        Dim Value1 As Single
        Dim Value2 As String = ""

        If CType(sender, ToolStripMenuItem).Name = "Mnu시간" Then
            Target = 1
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu종료시간" Then
            Target = 2
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu우선순위" Then
            Target = 3
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu카테고리" Then
            Target = 4
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu알람" Then
            Target = 6
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu예고" Then
            Target = 7
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu완료" Then
            Target = 8
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu링크" Then
            Target = 9
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu반복기간" Then
            Target = 10
        End If

        ' Checked means the target is being shown. Its stored width is kept unchanged and the
        ' other visible columns shrink to make room for it.
        If CType(sender, ToolStripMenuItem).Checked = True Then

            Try

                '배열에 Data입력
                For Column1 = 0 To 1
                    ' Clears both halves of every row, so nothing left over can extend the list
                    ' past the columns added below.
                    For Column2 = 0 To 15
                        Column(Column2, Column1) = ""
                    Next Column2
                Next Column1

                ' The connection flag and db are shared with the rest of the form; the connection
                ' is opened only when the flag says it is closed.
                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                Column1 = 0
                ' Reads the single settings row. If Read finds no row, the list stays empty and
                ' the later scans stop at their first check.
                r = db.ExecuteReader2("Select * from T_Columnwv where f_name = '일정'")
                If r.Read Then
                    ' Widths are appended in grid order for each visible column. The target is
                    ' included even though it is still hidden, so it takes part in the rebalance.
                    If Grd할일.Columns(1).Visible = True Or Target = 1 Then
                        Column(Column1, 0) = "1"
                        Column(Column1, 1) = r("f_col1w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(2).Visible = True Or Target = 2 Then
                        Column(Column1, 0) = "2"
                        Column(Column1, 1) = r("f_col2w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(3).Visible = True Or Target = 3 Then
                        Column(Column1, 0) = "3"
                        Column(Column1, 1) = r("f_col3w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(4).Visible = True Or Target = 4 Then
                        Column(Column1, 0) = "4"
                        Column(Column1, 1) = r("f_col4w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(5).Visible = True Or Target = 5 Then
                        Column(Column1, 0) = "5"
                        Column(Column1, 1) = r("f_col5w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(6).Visible = True Or Target = 6 Then
                        Column(Column1, 0) = "6"
                        Column(Column1, 1) = r("f_col6w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(7).Visible = True Or Target = 7 Then
                        Column(Column1, 0) = "7"
                        Column(Column1, 1) = r("f_col7w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(8).Visible = True Or Target = 8 Then
                        Column(Column1, 0) = "8"
                        Column(Column1, 1) = r("f_col8w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(9).Visible = True Or Target = 9 Then
                        Column(Column1, 0) = "9"
                        Column(Column1, 1) = r("f_col9w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(10).Visible = True Or Target = 10 Then
                        Column(Column1, 0) = "10"
                        Column(Column1, 1) = r("f_col10w")
                        Column1 = Column1 + 1
                    End If
                End If
                ' The reader is closed before any update runs on the same connection.
                r.Close()

                ' Finds the target's row and column 5's row by scanning until the first empty
                ' number. With at most ten columns, the empty row is reached before the 16-row
                ' limit.
                Column1 = 0
                Do
                    If Trim(Column(Column1, 0)) = "" Then
                        Exit Do
                    End If
                    If Val(Column(Column1, 0)) = Target Then
                        TargetIndex = Column1
                    End If
                    If Val(Column(Column1, 0)) = 5 Then '제목Column
                        col2Index = Column1
                    End If
                    Column1 = Column1 + 1
                Loop Until Column1 > 15

                '배열에 보이는 수치 입력
                Column1 = 0
                Do

                    If Trim(Column(Column1, 0)) = "" Then
                        Exit Do
                    End If

                    If Column1 <> TargetIndex Then
                        ' Each other width w becomes w minus w times the target's width over 100,
                        ' rounded to 2 places. Str adds a leading blank for positive numbers,
                        ' which Trim removes. Example: column 1 at 20, target 3 with a stored 10,
                        ' and column 5 at 80 give 18 and 72, so 18 + 10 + 72 = 100.
                        Column(Column1, 1) = Trim(Str(Math.Round(Val(Column(Column1, 1)) - Val(Column(TargetIndex, 1)) * Val(Column(Column1, 1)) / 100, 2)))
                    End If

                    Column1 = Column1 + 1
                Loop Until Column1 > 15

                ' Sums every listed width, target included. Rounding each value to two places can
                ' leave the total slightly off 100.
                Value1 = 0
                Column1 = 0
                Do
                    If Column(Column1, 0) = "" Then
                        Exit Do
                    End If
                    Value1 = Value1 + CSng(Column(Column1, 1))
                    Column1 = Column1 + 1
                Loop Until Column1 > 15
                ' Whatever the total is short of or above 100 is added to column 5. For example, a
                ' total of 99.99 adds 0.01 there.
                Value1 = 100 - Value1
                Column(col2Index, 1) = Trim(Str(Math.Round(CSng(Column(col2Index, 1)) + Value1, 2)))

                '데이터 베이스 테이블에 입력
                Column1 = 0
                ' Writes the new widths back field by field, matching each row's column number to
                ' its f_colNw field.
                Do

                    If Column(Column1, 0) = "" Then
                        Exit Do
                    End If


                    ' The text in the number slot is converted to a number for these comparisons.
                    ' The target's own width is never written. The database therefore keeps the
                    ' share the column had before it was hidden, and that is the value this path
                    ' reads back when the column is shown again.
                    If Column(Column1, 0) = 1 And Target <> 1 Then
                        Value2 = "Update T_Columnwv set f_col1w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 2 And Target <> 2 Then
                        Value2 = "Update T_Columnwv set f_col2w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 3 And Target <> 3 Then
                        Value2 = "Update T_Columnwv set f_col3w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 4 And Target <> 4 Then
                        Value2 = "Update T_Columnwv set f_col4w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 5 And Target <> 5 Then
                        Value2 = "Update T_Columnwv set f_col5w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 6 And Target <> 6 Then
                        Value2 = "Update T_Columnwv set f_col6w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 7 And Target <> 7 Then
                        Value2 = "Update T_Columnwv set f_col7w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 8 And Target <> 8 Then
                        Value2 = "Update T_Columnwv set f_col8w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 9 And Target <> 9 Then
                        Value2 = "Update T_Columnwv set f_col9w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 10 And Target <> 10 Then
                        Value2 = "Update T_Columnwv set f_col10w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    End If
                    Column1 = Column1 + 1
                Loop Until Column1 > 15

                ' Only the target's visibility flag changes, to '1'.
                If Target = 1 Then
                    Value2 = "Update T_Columnwv set f_col1v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 2 Then
                    Value2 = "Update T_Columnwv set f_col2v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 3 Then
                    Value2 = "Update T_Columnwv set f_col3v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 4 Then
                    Value2 = "Update T_Columnwv set f_col4v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 5 Then
                    Value2 = "Update T_Columnwv set f_col5v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 6 Then
                    Value2 = "Update T_Columnwv set f_col6v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 7 Then
                    Value2 = "Update T_Columnwv set f_col7v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 8 Then
                    Value2 = "Update T_Columnwv set f_col8v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 9 Then
                    Value2 = "Update T_Columnwv set f_col9v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 10 Then
                    Value2 = "Update T_Columnwv set f_col10v = '1' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try

            ' These three steps sit after End Try, so they run even when the database work above
            ' raised an error and its message box was shown.
            Call Save_DateHourUpdate()
            ' The same number indexes both the grid column and the f_colN fields throughout this
            ' handler.
            Grd할일.Columns(Target).Visible = True
            Grd할일칼럼넓이와보이기()
        Else

            ' Unchecked means the target is being hidden. Only currently visible columns are
            ' listed, and TargetIndex is set only if the target is among them.
            Try

                '배열에 Data입력
                For Column1 = 0 To 1
                    For Column2 = 0 To 15
                        Column(Column2, Column1) = ""
                    Next Column2
                Next Column1

                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                Column1 = 0
                r = db.ExecuteReader2("Select * from T_Columnwv where f_name = '일정'")
                ' Unlike the show path, a hidden target is not added here. The list holds exactly
                ' the columns that are visible now.
                If r.Read Then
                    If Grd할일.Columns(1).Visible = True Then
                        Column(Column1, 0) = "1"
                        Column(Column1, 1) = r("f_col1w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(2).Visible = True Then
                        Column(Column1, 0) = "2"
                        Column(Column1, 1) = r("f_col2w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(3).Visible = True Then
                        Column(Column1, 0) = "3"
                        Column(Column1, 1) = r("f_col3w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(4).Visible = True Then
                        Column(Column1, 0) = "4"
                        Column(Column1, 1) = r("f_col4w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(5).Visible = True Then
                        Column(Column1, 0) = "5"
                        Column(Column1, 1) = r("f_col5w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(6).Visible = True Then
                        Column(Column1, 0) = "6"
                        Column(Column1, 1) = r("f_col6w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(7).Visible = True Then
                        Column(Column1, 0) = "7"
                        Column(Column1, 1) = r("f_col7w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(8).Visible = True Then
                        Column(Column1, 0) = "8"
                        Column(Column1, 1) = r("f_col8w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(9).Visible = True Then
                        Column(Column1, 0) = "9"
                        Column(Column1, 1) = r("f_col9w")
                        Column1 = Column1 + 1
                    End If
                    If Grd할일.Columns(10).Visible = True Then
                        Column(Column1, 0) = "10"
                        Column(Column1, 1) = r("f_col10w")
                        Column1 = Column1 + 1
                    End If
                End If
                r.Close()

                ' Same scan as in the show path. It locates the target and column 5 within the
                ' visible list.
                Column1 = 0
                Do
                    If Trim(Column(Column1, 0)) = "" Then
                        Exit Do
                    End If
                    If Val(Column(Column1, 0)) = Target Then
                        TargetIndex = Column1
                    End If
                    If Val(Column(Column1, 0)) = 5 Then '제목Column
                        col2Index = Column1
                    End If
                    Column1 = Column1 + 1
                Loop Until Column1 > 15

                ' Each pass multiplies the other widths by 1 + t/100 and replaces the target width
                ' t with t*t/100. The listed sum therefore stays at 100 apart from rounding,
                ' because (100 - t)(1 + t/100) + t*t/100 = 100. Example: t = 10 with the others at
                ' 90 gives 99 and 1, then 99.99 and 0.01, and the loop stops because 0.01 is under
                ' 0.1. A starting width below 0.1 skips the loop.
                Do While Val(Column(TargetIndex, 1)) >= 0.1

                    '배열에 보이는 수치 입력
                    Column1 = 0
                    Do
                        If Trim(Column(Column1, 0)) = "" Then
                            Exit Do
                        End If
                        If Column1 <> TargetIndex Then
                            ' Every other width grows in proportion to its own size, using the
                            ' target width from before this pass.
                            Column(Column1, 1) = Trim(Str(Math.Round(Val(Column(Column1, 1)) + Val(Column(TargetIndex, 1)) * Val(Column(Column1, 1)) / 100, 2)))
                        End If
                        Column1 = Column1 + 1
                    Loop Until Column1 > 15

                    Column1 = 0
                    Do
                        If Trim(Column(Column1, 0)) = "" Then
                            Exit Do
                        End If
                        If Column1 = TargetIndex Then
                            ' The text is divided by 100 through implicit conversion to a number.
                            ' This step runs after the growth step, so the growth above used the
                            ' old t.
                            Column(TargetIndex, 1) = Trim(Str(Math.Round(Val(Column(TargetIndex, 1)) * Val(Column(TargetIndex, 1) / 100), 2)))
                        End If
                        Column1 = Column1 + 1
                    Loop Until Column1 > 15
                Loop

                ' The target's leftover, under 0.1 after the loop, moves to column 5, and the
                ' target's width in the list becomes 0. This addition is not rounded; the rounding
                ' comes with the remainder step below.
                Column(col2Index, 1) = Trim(Str(CSng(Column(col2Index, 1)) + CSng(Column(TargetIndex, 1))))
                Column(TargetIndex, 1) = "0"
                Value1 = 0
                Column1 = 0
                Do
                    If Column(Column1, 0) = "" Then
                        Exit Do
                    End If
                    Value1 = Value1 + CSng(Column(Column1, 1))
                    Column1 = Column1 + 1
                Loop Until Column1 > 15
                ' The target's residual now sits only in column 5, so this remainder brings the
                ' total back to exactly 100.
                Value1 = 100 - Value1
                Column(col2Index, 1) = Trim(Str(Math.Round(CSng(Column(col2Index, 1)) + Value1, 2)))

                '데이터 베이스 테이블에 입력
                Column1 = 0
                ' Writes the other visible columns' new widths, again matching each row's column
                ' number to its f_colNw field.
                Do

                    If Column(Column1, 0) = "" Then
                        Exit Do
                    End If


                    ' The hidden target's width field is left untouched. It still holds the share
                    ' from before the loop, and the show path reads that share when the column
                    ' comes back.
                    If Column(Column1, 0) = 1 And Target <> 1 Then
                        Value2 = "Update T_Columnwv set f_col1w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 2 And Target <> 2 Then
                        Value2 = "Update T_Columnwv set f_col2w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 3 And Target <> 3 Then
                        Value2 = "Update T_Columnwv set f_col3w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 4 And Target <> 4 Then
                        Value2 = "Update T_Columnwv set f_col4w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 5 And Target <> 5 Then
                        Value2 = "Update T_Columnwv set f_col5w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 6 And Target <> 6 Then
                        Value2 = "Update T_Columnwv set f_col6w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 7 And Target <> 7 Then
                        Value2 = "Update T_Columnwv set f_col7w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 8 And Target <> 8 Then
                        Value2 = "Update T_Columnwv set f_col8w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 9 And Target <> 9 Then
                        Value2 = "Update T_Columnwv set f_col9w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    ElseIf Column(Column1, 0) = 10 And Target <> 10 Then
                        Value2 = "Update T_Columnwv set f_col10w = '" & Column(Column1, 1) & "' where f_name = '일정'"
                        db.ExecuteNonQuery(Value2)
                    End If
                    Column1 = Column1 + 1
                Loop Until Column1 > 15

                ' Only the target's visibility flag is cleared to '0'.
                If Target = 1 Then
                    Value2 = "Update T_Columnwv set f_col1v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 2 Then
                    Value2 = "Update T_Columnwv set f_col2v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 3 Then
                    Value2 = "Update T_Columnwv set f_col3v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 4 Then
                    Value2 = "Update T_Columnwv set f_col4v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 5 Then
                    Value2 = "Update T_Columnwv set f_col5v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 6 Then
                    Value2 = "Update T_Columnwv set f_col6v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 7 Then
                    Value2 = "Update T_Columnwv set f_col7v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 8 Then
                    Value2 = "Update T_Columnwv set f_col8v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 9 Then
                    Value2 = "Update T_Columnwv set f_col9v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                ElseIf Target = 10 Then
                    Value2 = "Update T_Columnwv set f_col10v = '0' where f_name = '일정'"
                    db.ExecuteNonQuery(Value2)
                End If

                ' Unlike the show path, these calls are inside Try. A database error therefore
                ' skips them and leaves the grid column visible.
                Call Save_DateHourUpdate()
                Grd할일.Columns(Target).Visible = False
                Grd할일칼럼넓이와보이기()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Resets the column layout to fixed values: the display order in T_Option, and every width and
    ''' visibility field of the '일정' row in T_Columnwv.
    ''' </summary>
    Private Sub Mnu기본상태로_Click(sender As Object, e As EventArgs) Handles Mnu기본상태로.Click

        ' The database is opened before Try, so an error raised by DbOpen is not caught by this
        ' handler's message box.
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        Try
            ' The order string is 28 two-digit positions running from 00 up to 27 in ascending
            ' order. It is written with no WHERE clause, so every row of T_Option receives it.
            Dim Value1 As String = "00010203040506070809101112131415161718192021222324252627"
            Dim Value2 As String = "Update T_Option set f_일정란표시순서 = '" & Value1 & "'"
            db.ExecuteNonQuery(Value2)
            ' The default widths add up to 110. Column 2 is the only one with its visibility flag
            ' at '0', so the visible widths come to exactly 100. That is the same total the show
            ' and hide paths keep.
            Value2 = "Update T_Columnwv set f_col1w = '10',f_col2w = '10',f_col3w = '4',f_col4w = '8',f_col5w = '48',f_col6w = '5',f_col7w = '5',f_col8w = '5',f_col9w = '5',f_col10w = '10',f_col1v = '1',f_col2v = '0',f_col3v = '1',f_col4v = '1',f_col5v = '1',f_col6v = '1',f_col7v = '1',f_col8v = '1',f_col9v = '1',f_col10v = '1'where f_name = '일정'"
            db.ExecuteNonQuery(Value2)

            Call Save_DateHourUpdate() '날자시간 Update

            ' The grid routines run only after both updates have been written, so they see the
            ' reset values.
            Call Grd할일칼럼순서조정() '할일Grid 칼럼순서 조정
            Call Grd할일칼럼넓이와보이기() '할일칼럼넓이와보이기

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

End Class
