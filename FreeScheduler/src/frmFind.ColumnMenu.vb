' Shows or hides one column of the GrdFind grid from a column menu, and keeps the width shares of
' the visible columns adding up to 100. Every width and visibility flag lives in the single
' T_Columnwv row whose f_name is '통합검색', stored as text. One handler serves most column menu
' items. It reads the stored widths of the columns involved, rescales them in a slot array, gives
' any rounding remainder to column 5, writes the widths back, flips the column's f_colNv flag, and
' then calls GrdFind칼럼넓이와보이기. A second handler rewrites the whole row to default widths with every
' column visible.
Imports ADOX
Imports JRO
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------     
    '## 칼럼의 이름을 클릭시 칼럼보이기를 설정한다. ######################################
    Private Sub Mnu시간_Click(sender As Object, e As EventArgs) Handles Mnu시간.Click, Mnu종류.Click, Mnu일자.Click, Mnu카테고리.Click, Mnu알람.Click, Mnu예고.Click, Mnu완료.Click, Mnu반복기간.Click, Mnu참여자.Click
        ' Grid column index of the clicked item, 1 to 10; if the sender's name matches no Case it
        ' stays 0.
        Dim vColSeq As Short
        Dim DB_Reader As System.Data.OleDb.OleDbDataReader
        ' Packed slot list: (g, 0) holds a column index as text and (g, 1) its width share as
        ' text. Slots fill from 0 with no gaps, and the first empty index marks the end of the
        ' list. At most 10 of the 16 rows are ever used.
        Dim ColPreViewField(15, 1) As String
        ' VGrd_SW is the slot of the clicked column. VGrd_SW2 is the slot of column 5, which
        ' absorbs rounding leftovers; if column 5 is not in the list it keeps 0, so slot 0 absorbs
        ' them instead.
        Dim z, g, VGrd_SW, VGrd_SW2 As Short
        Dim Sum_Val As Single, sql As String = ""

        ' Mnu내용 has a Case here, but it is not in this handler's Handles list.
        Select Case CType(sender, ToolStripMenuItem).Name
            Case "Mnu종류"
                vColSeq = 1
            Case "Mnu일자"
                vColSeq = 2
            Case "Mnu시간"
                vColSeq = 3
            Case "Mnu카테고리"
                vColSeq = 4
            Case "Mnu내용"
                vColSeq = 5
            Case "Mnu알람"
                vColSeq = 6
            Case "Mnu예고"
                vColSeq = 7
            Case "Mnu완료"
                vColSeq = 8
            Case "Mnu반복기간"
                vColSeq = 9
            Case "Mnu참여자"
                vColSeq = 10
        End Select

        '--- 보이기의 기존상태를 체크후 바뀐것만 상태변경 처리 ----------------------------------------------------------------
        If CType(sender, ToolStripMenuItem).Checked = True Then      ' 보이기의 기존상태
            Try
                ' The array is blanked first because every later loop stops at the first empty
                ' index; stale entries would be read as columns.
                g = 0
                Do Until g > 1
                    For z = 0 To 15
                        ColPreViewField(z, g) = ""
                    Next
                    g += 1
                Loop
                ' Opens the shared connection only when the flag says it is closed. Every read and
                ' write below uses db.
                If Db_Open_Plag = False Then Call DbOpen()

                g = 0
                ' Only the first matching row is read. If there is none, the list stays empty, no
                ' slot matches, and the two indexes stay 0.
                DB_Reader = db.ExecuteReader2("Select * from T_Columnwv where f_name = '통합검색'")
                If DB_Reader.Read Then      '보이기관련 정보
                    ' Show branch: the list takes every column already visible plus the clicked
                    ' one, which is still hidden at this point.
                    If GrdFind.Columns(1).Visible = True Or vColSeq = 1 Then
                        ColPreViewField(g, 0) = "1"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col1w")
                        g += 1
                    End If
                    If GrdFind.Columns(2).Visible = True Or vColSeq = 2 Then
                        ColPreViewField(g, 0) = "2"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col2w")
                        g += 1
                    End If
                    If GrdFind.Columns(3).Visible = True Or vColSeq = 3 Then
                        ColPreViewField(g, 0) = "3"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col3w")
                        g += 1
                    End If
                    If GrdFind.Columns(4).Visible = True Or vColSeq = 4 Then
                        ColPreViewField(g, 0) = "4"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col4w")
                        g += 1
                    End If
                    If GrdFind.Columns(5).Visible = True Or vColSeq = 5 Then
                        ColPreViewField(g, 0) = "5"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col5w")
                        g += 1
                    End If
                    If GrdFind.Columns(6).Visible = True Or vColSeq = 6 Then
                        ColPreViewField(g, 0) = "6"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col6w")
                        g += 1
                    End If
                    If GrdFind.Columns(7).Visible = True Or vColSeq = 7 Then
                        ColPreViewField(g, 0) = "7"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col7w")
                        g += 1
                    End If
                    If GrdFind.Columns(8).Visible = True Or vColSeq = 8 Then
                        ColPreViewField(g, 0) = "8"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col8w")
                        g += 1
                    End If
                    If GrdFind.Columns(9).Visible = True Or vColSeq = 9 Then
                        ColPreViewField(g, 0) = "9"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col9w")
                        g += 1
                    End If
                    If GrdFind.Columns(10).Visible = True Or vColSeq = 10 Then
                        ColPreViewField(g, 0) = "10"
                        ColPreViewField(g, 1) = DB_Reader.Item("f_col10w")
                        g += 1
                    End If
                End If
                DB_Reader.Close()

                g = 0
                Do Until g > 15
                    If Trim(ColPreViewField(g, 0)) = "" Then Exit Do
                    ' Finds the slots of the clicked column and of column 5 in a single pass.
                    If Val(ColPreViewField(g, 0)) = vColSeq Then VGrd_SW = g
                    If Val(ColPreViewField(g, 0)) = 5 Then VGrd_SW2 = g
                    g += 1
                Loop
                g = 0
                Do Until g > 15
                    If Trim(ColPreViewField(g, 0)) = "" Then Exit Do
                    If g <> VGrd_SW Then
                        ' Each other column gives up t percent of its own width, where t is the
                        ' clicked column's stored width: w becomes w - t*w/100. Example: visible
                        ' widths 50 and 50, showing a column stored at 20, gives 40, 40 and 20, a
                        ' total of 100. Str adds a leading space to non-negative numbers, which
                        ' Trim removes. Str writes a '.' decimal point regardless of locale, so
                        ' Val reads the value back.
                        ColPreViewField(g, 1) = Trim(Str(Math.Round((Val(ColPreViewField(g, 1)) - (Val(ColPreViewField(VGrd_SW, 1)) * (Val(ColPreViewField(g, 1))) / 100)), 2)))
                    End If
                    g += 1
                Loop

                ' Rounding to two decimals can leave the total slightly off 100. The difference,
                ' positive or negative, is added to column 5's slot so the saved shares add up to
                ' exactly 100.
                Sum_Val = 0
                g = 0
                Do Until g > 15
                    If ColPreViewField(g, 0) = "" Then Exit Do
                    Sum_Val = Sum_Val + CSng(ColPreViewField(g, 1))
                    g += 1
                Loop

                Sum_Val = 100 - Sum_Val
                ColPreViewField(VGrd_SW2, 1) = Trim(Str(Math.Round(CSng(ColPreViewField(VGrd_SW2, 1)) + Sum_Val, 2)))

                ' Writes back every listed width except the clicked column's. That column keeps
                ' the stored width used as t above. A text index is compared with a number here,
                ' so VB converts it and compares numerically.
                g = 0
                Do Until g > 15
                    If ColPreViewField(g, 0) = "" Then Exit Do
                    If ColPreViewField(g, 0) = 1 And vColSeq <> 1 Then         ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col1w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 2 And vColSeq <> 2 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col2w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 3 And vColSeq <> 3 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col3w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 4 And vColSeq <> 4 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col4w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 5 And vColSeq <> 5 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col5w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 6 And vColSeq <> 6 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col6w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 7 And vColSeq <> 7 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col7w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 8 And vColSeq <> 8 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col8w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 9 And vColSeq <> 9 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col9w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    ElseIf ColPreViewField(g, 0) = 10 And vColSeq <> 10 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                        sql = "Update T_Columnwv set f_col10w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                        db.ExecuteNonQuery(sql)
                    End If
                    g += 1
                Loop

                ' Marks the clicked column visible in the stored row. The width writes above are
                ' not undone if this write fails.
                If vColSeq = 1 Then
                    sql = "Update T_Columnwv set f_col1v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 2 Then
                    sql = "Update T_Columnwv set f_col2v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 3 Then
                    sql = "Update T_Columnwv set f_col3v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 4 Then
                    sql = "Update T_Columnwv set f_col4v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 5 Then
                    sql = "Update T_Columnwv set f_col5v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 6 Then
                    sql = "Update T_Columnwv set f_col6v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 7 Then
                    sql = "Update T_Columnwv set f_col7v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 8 Then
                    sql = "Update T_Columnwv set f_col8v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 9 Then
                    sql = "Update T_Columnwv set f_col9v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf vColSeq = 10 Then
                    sql = "Update T_Columnwv set f_col10v = '1' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                End If
            Catch ex As Exception
                ' Any database or conversion error is only reported. Nothing already written is
                ' rolled back.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End Try

            '--- 칼럼을 보이게한다---------------------------------------------
            GrdFind.Columns(vColSeq).Visible = True
            ' The column is shown and the grid refreshed even if the Try block failed, because
            ' these lines sit outside it.
            Call GrdFind칼럼넓이와보이기()
            Exit Sub
        End If

        '### 조회 ################################################
        Try
            ' Hide branch: the same slot list is rebuilt, but only from columns visible right now,
            ' which includes the one being hidden.
            g = 0
            Do Until g > 1
                For z = 0 To 15
                    ColPreViewField(z, g) = ""
                Next
                g += 1
            Loop

            If Db_Open_Plag = False Then Call DbOpen()

            g = 0

            ' Same single-row read as in the show branch. If no row exists, the list is empty.
            DB_Reader = db.ExecuteReader2("Select * from T_Columnwv where f_name = '통합검색'")

            If DB_Reader.Read Then      '보이기관련 정보
                If GrdFind.Columns(1).Visible = True Then
                    ColPreViewField(g, 0) = "1"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col1w")
                    g += 1
                End If
                If GrdFind.Columns(2).Visible = True Then
                    ColPreViewField(g, 0) = "2"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col2w")
                    g += 1
                End If
                If GrdFind.Columns(3).Visible = True Then
                    ColPreViewField(g, 0) = "3"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col3w")
                    g += 1
                End If
                If GrdFind.Columns(4).Visible = True Then
                    ColPreViewField(g, 0) = "4"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col4w")
                    g += 1
                End If
                If GrdFind.Columns(5).Visible = True Then
                    ColPreViewField(g, 0) = "5"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col5w")
                    g += 1
                End If
                If GrdFind.Columns(6).Visible = True Then
                    ColPreViewField(g, 0) = "6"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col6w")
                    g += 1
                End If
                If GrdFind.Columns(7).Visible = True Then
                    ColPreViewField(g, 0) = "7"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col7w")
                    g += 1
                End If
                If GrdFind.Columns(8).Visible = True Then
                    ColPreViewField(g, 0) = "8"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col8w")
                    g += 1
                End If
                If GrdFind.Columns(9).Visible = True Then
                    ColPreViewField(g, 0) = "9"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col9w")
                    g += 1
                End If
                If GrdFind.Columns(10).Visible = True Then
                    ColPreViewField(g, 0) = "10"
                    ColPreViewField(g, 1) = DB_Reader.Item("f_col10w")
                    g += 1
                End If
            End If
            DB_Reader.Close()

            g = 0
            Do Until g > 15
                If Trim(ColPreViewField(g, 0)) = "" Then Exit Do
                ' Same pass as in the show branch: it locates the clicked column's slot and column
                ' 5's slot.
                If Val(ColPreViewField(g, 0)) = vColSeq Then VGrd_SW = g
                If Val(ColPreViewField(g, 0)) = 5 Then VGrd_SW2 = g
                g += 1
            Loop

            ' Hands the hidden column's share t to the others in passes. If the others total 100 -
            ' t, growing each by t percent gives 100 - t*t/100, so the new shortfall is t*t/100.
            ' That is exactly what t becomes on the next line, and the total stays at 100.
            ' Example: widths 40, 20, 40, hiding the 20. Pass 1 gives 48, t=4. Pass 2 gives 49.92,
            ' t=0.16. Pass 3 gives 50, t rounds to 0, and the loop ends.
            Do Until Val(ColPreViewField(VGrd_SW, 1)) < 0.1
                g = 0
                Do Until g > 15
                    If Trim(ColPreViewField(g, 0)) = "" Then Exit Do
                    If g <> VGrd_SW Then
                        ColPreViewField(g, 1) = Trim(Str(Math.Round((Val(ColPreViewField(g, 1)) + (Val(ColPreViewField(VGrd_SW, 1)) * (Val(ColPreViewField(g, 1))) / 100)), 2)))
                    End If
                    g += 1
                Loop

                g = 0
                Do Until g > 15
                    If Trim(ColPreViewField(g, 0)) = "" Then Exit Do
                    If g = VGrd_SW Then
                        ' t becomes t*t/100 rounded to two decimals. This only shrinks while t is
                        ' below 100; at exactly 100 it stays 100, so the loop ends only for stored
                        ' shares under 100.
                        ColPreViewField(VGrd_SW, 1) = Trim(Str(Math.Round((Val(ColPreViewField(VGrd_SW, 1)) * Val(ColPreViewField(VGrd_SW, 1) / 100)), 2)))
                    End If
                    g += 1
                Loop
            Loop
            ' The small leftover t moves to column 5 and leaves the toggled row, so the saved
            ' widths of the remaining columns end up at 100.
            ColPreViewField(VGrd_SW2, 1) = Trim(Str(CSng(ColPreViewField(VGrd_SW2, 1)) + CSng(ColPreViewField(VGrd_SW, 1))))
            ' The slot is zeroed so the total below counts only the columns that stay visible.
            ColPreViewField(VGrd_SW, 1) = "0"

            Sum_Val = 0
            g = 0
            Do Until g > 15
                If ColPreViewField(g, 0) = "" Then Exit Do
                Sum_Val = Sum_Val + CSng(ColPreViewField(g, 1))
                g += 1
            Loop

            Sum_Val = 100 - Sum_Val
            ' As in the show branch, the rounding leftover goes to column 5's slot, giving a total
            ' of exactly 100.
            ColPreViewField(VGrd_SW2, 1) = Trim(Str(Math.Round(CSng(ColPreViewField(VGrd_SW2, 1)) + Sum_Val, 2)))

            g = 0
            ' The hidden column's own width is not written. Its old share stays in the row and is
            ' what the show branch takes back as t when the column returns.
            Do Until g > 15
                If ColPreViewField(g, 0) = "" Then Exit Do
                If ColPreViewField(g, 0) = 1 And vColSeq <> 1 Then         ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col1w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 2 And vColSeq <> 2 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col2w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 3 And vColSeq <> 3 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col3w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 4 And vColSeq <> 4 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col4w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 5 And vColSeq <> 5 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col5w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 6 And vColSeq <> 6 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col6w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 7 And vColSeq <> 7 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col7w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 8 And vColSeq <> 8 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col8w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 9 And vColSeq <> 9 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col9w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                ElseIf ColPreViewField(g, 0) = 10 And vColSeq <> 10 Then     ' vColSeq = 이번에 선택한 칼럼토글인 경우
                    sql = "Update T_Columnwv set f_col10w = '" & ColPreViewField(g, 1) & "' where f_name = '통합검색'"
                    db.ExecuteNonQuery(sql)
                End If
                g += 1
            Loop

            ' Clears the stored visibility flag for the hidden column only.
            If vColSeq = 1 Then
                sql = "Update T_Columnwv set f_col1v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 2 Then
                sql = "Update T_Columnwv set f_col2v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 3 Then
                sql = "Update T_Columnwv set f_col3v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 4 Then
                sql = "Update T_Columnwv set f_col4v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 5 Then
                sql = "Update T_Columnwv set f_col5v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 6 Then
                sql = "Update T_Columnwv set f_col6v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 7 Then
                sql = "Update T_Columnwv set f_col7v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 8 Then
                sql = "Update T_Columnwv set f_col8v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 9 Then
                sql = "Update T_Columnwv set f_col9v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            ElseIf vColSeq = 10 Then
                sql = "Update T_Columnwv set f_col10v = '0' where f_name = '통합검색'"
                db.ExecuteNonQuery(sql)
            End If
            ' Called only on this hide path. The show branch does not call it.
            Call Save_DateHourUpdate()

            '--- 칼럼을 숨긴다---------------------------------------------------------------------
            GrdFind.Columns(vColSeq).Visible = False
            ' Unlike the show branch, hiding and refreshing happen inside the Try, so a failed
            ' update leaves the column visible.
            Call GrdFind칼럼넓이와보이기()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Resets all ten widths and visibility flags in one statement. The default widths 6+9+8+8+44
    ''' plus five times 5 add up to 100, matching the total the toggle handler keeps.
    ''' </summary>
    Private Sub Mnu기본상태로_Click(sender As Object, e As EventArgs) Handles Mnu기본상태로.Click
        If Db_Open_Plag = False Then Call DbOpen()
        Try
            Dim Sql As String
            Sql = "Update T_Columnwv set f_col1w = '6',f_col2w = '9',f_col3w = '8',f_col4w = '8',f_col5w = '44',"
            Sql &= "f_col6w = '5',f_col7w = '5',f_col8w = '5',f_col9w = '5',f_col10w = '5',"
            Sql &= "f_col1v = '1',f_col2v = '1',f_col3v = '1',f_col4v = '1',f_col5v = '1',"
            Sql &= "f_col6v = '1',f_col7v = '1',f_col8v = '1',f_col9v = '1',f_col10v = '1'"
            ' The clause is appended right after the closing quote of '1', with no space before
            ' "where".
            Sql &= "where f_name = '통합검색'"
            db.ExecuteNonQuery(Sql)
            Call Save_DateHourUpdate()

            ' The refresh runs only after a successful update. If the update fails, the message
            ' box is shown and the grid is left as it was.
            Call GrdFind칼럼넓이와보이기()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

End Class
