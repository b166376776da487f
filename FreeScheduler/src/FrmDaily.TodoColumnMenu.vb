' Handles menu and layout events for the daily form's grids: showing or hiding one column of
' Grd추진사항, restoring that grid's default column layout, saving splitter positions to the INI file,
' clearing grid selections when focus leaves, and opening link menu entries. Column widths for
' Grd추진사항 are kept as percentage text in the T_Columnwv row whose f_name is '추진', and the toggle
' handler rescales the other visible columns so the stored widths keep summing to 100 before it
' flips the column's f_colNv flag. The database handlers open the connection through DbOpen when
' Db_Open_Plag is false, and after writing they call Save_DateHourUpdate followed by the grid
' layout routines.
Partial Friend Class FrmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows or hides one Grd추진사항 column, taking the show path when the clicked item is checked and
    ''' the hide path otherwise. The column number comes from the item's name; the visible columns
    ''' are gathered into a_Col in grid order, their width percentages are rebalanced, and the new
    ''' widths are written back before the visibility flag.
    ''' </summary>
    Private Sub Mnu추진칼럼_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진우선순위.Click, Mnu추진카테고리.Click, Mnu추진시작일시.Click, Mnu추진예정일시.Click, Mnu추진완료.Click, Mnu추진상태.Click, Mnu추진링크.Click
        Dim p_Column As Int16
        Dim Row As Int16
        Dim Col As Int16
        Dim col보임 As OleDb.OleDbDataReader
        ' Each used row holds a column number in slot 0 and its width text in slot 1; at most 8
        ' rows get filled, so the first empty number marks the end of the list.
        Dim a_Col(10, 1) As String
        Dim strSql As String = ""
        ' Index in a_Col of column 3, which absorbs rounding remainders; it stays 0, meaning the
        ' first listed column, when column 3 is not listed.
        Dim int새로운칼럼의위치 As Int16
        ' Index in a_Col of the clicked column; it also defaults to 0 if that column is not
        ' listed.
        Dim in기준칼럼의위치 As Int16
        Dim sgl합 As Single

        '--------------------------------------------------
        '추진칼럼번호 찾는다.
        If CType(sender, ToolStripMenuItem).Name = "Mnu추진우선순위" Then
            p_Column = 1
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진카테고리" Then
            p_Column = 2
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진내용" Then
            p_Column = 3
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진시작일시" Then
            p_Column = 4
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진예정일시" Then
            p_Column = 5
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진완료" Then
            p_Column = 6
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진상태" Then
            p_Column = 7
        ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크" Then
            p_Column = 8
        End If

        If CType(sender, ToolStripMenuItem).Checked = True Then
            '--------------------------------------------------
            '체크된 상태이면 칼럼을 보이게 한다.
            Try
                ' Both slots are emptied first because every loop below stops at the first empty
                ' column number.
                For Col = 0 To 1
                    For Row = 0 To 10
                        a_Col(Row, Col) = ""
                    Next Row
                Next Col

                If Db_Open_Plag = False Then Call DbOpen()

                Row = 0
                ' Only the first record of the '추진' settings row is read.
                col보임 = db.ExecuteReader2("Select * from T_Columnwv where f_name = '추진'")
                If col보임.Read Then
                    ' The clicked column is listed even though the grid still hides it, so it can
                    ' reclaim its share of the width.
                    If Grd추진사항.Columns(1).Visible = True Or p_Column = 1 Then a_Col(Row, 0) = "1" : a_Col(Row, 1) = col보임("f_col1w") : Row += 1
                    If Grd추진사항.Columns(2).Visible = True Or p_Column = 2 Then a_Col(Row, 0) = "2" : a_Col(Row, 1) = col보임("f_col2w") : Row += 1
                    If Grd추진사항.Columns(3).Visible = True Or p_Column = 3 Then a_Col(Row, 0) = "3" : a_Col(Row, 1) = col보임("f_col3w") : Row += 1
                    If Grd추진사항.Columns(4).Visible = True Or p_Column = 4 Then a_Col(Row, 0) = "4" : a_Col(Row, 1) = col보임("f_col4w") : Row += 1
                    If Grd추진사항.Columns(5).Visible = True Or p_Column = 5 Then a_Col(Row, 0) = "5" : a_Col(Row, 1) = col보임("f_col5w") : Row += 1
                    If Grd추진사항.Columns(6).Visible = True Or p_Column = 6 Then a_Col(Row, 0) = "6" : a_Col(Row, 1) = col보임("f_col6w") : Row += 1
                    If Grd추진사항.Columns(7).Visible = True Or p_Column = 7 Then a_Col(Row, 0) = "7" : a_Col(Row, 1) = col보임("f_col7w") : Row += 1
                    If Grd추진사항.Columns(8).Visible = True Or p_Column = 8 Then a_Col(Row, 0) = "8" : a_Col(Row, 1) = col보임("f_col8w") : Row += 1
                End If
                ' The reader is closed before any of the update commands below are sent through
                ' db.
                col보임.Close()

                '선택한 칼럼과 내용 칼럼의 위치를 찾는다.
                For Row = 0 To 10
                    If Trim(a_Col(Row, 0)) = "" Then Exit For
                    If Val(a_Col(Row, 0)) = p_Column Then in기준칼럼의위치 = Row '비율을 가지고있다가
                    If Val(a_Col(Row, 0)) = 3 Then int새로운칼럼의위치 = Row '새로운 칼럼의 위치
                Next Row

                For Row = 0 To 10
                    If Trim(a_Col(Row, 0)) = "" Then Exit For
                    If Row <> in기준칼럼의위치 Then
                        ' Every other column gives up the clicked column's percentage of its own
                        ' width. Example: clicked width 10 with others 50, 30 and 20 gives 45, 27
                        ' and 18, which with the 10 total 100 again; the clicked column keeps the
                        ' width it had stored when it was hidden.
                        a_Col(Row, 1) = Trim(Str(Math.Round(Val(a_Col(Row, 1)) - Val(a_Col(in기준칼럼의위치, 1)) * Val(a_Col(Row, 1)) / 100, 2)))
                    End If
                Next Row
                ' Widths are summed including the clicked column, and whatever rounding to two
                ' decimals left over or under 100 is added to column 3; a sum of 99.98 adds 0.02.
                sgl합 = 0
                For Row = 0 To 10
                    If a_Col(Row, 0) = "" Then Exit For
                    sgl합 += CSng(a_Col(Row, 1))
                Next Row
                sgl합 = 100.0 - sgl합
                ' When column 3 is not listed the index is still 0, so the remainder goes to the
                ' first listed column instead.
                a_Col(int새로운칼럼의위치, 1) = Trim(Str(Math.Round(CSng(a_Col(int새로운칼럼의위치, 1)) + sgl합, 2)))

                ' The clicked column's width is not rewritten since its stored value was used
                ' unchanged. The string number is compared with an integer, which Visual Basic
                ' settles by converting the string to a number.
                For Row = 0 To 10
                    If a_Col(Row, 0) = "" Then Exit For
                    If a_Col(Row, 0) = 1 And Not p_Column = 1 Then
                        strSql = "Update T_Columnwv set f_col1w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                        Call db.ExecuteNonQuery(strSql)
                    ElseIf a_Col(Row, 0) = 2 And Not p_Column = 2 Then
                        strSql = "Update T_Columnwv set f_col2w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                        Call db.ExecuteNonQuery(strSql)
                    ElseIf a_Col(Row, 0) = 3 And Not p_Column = 3 Then
                        strSql = "Update T_Columnwv set f_col3w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                        Call db.ExecuteNonQuery(strSql)
                    ElseIf a_Col(Row, 0) = 4 And Not p_Column = 4 Then
                        strSql = "Update T_Columnwv set f_col4w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                        Call db.ExecuteNonQuery(strSql)
                    ElseIf a_Col(Row, 0) = 5 And Not p_Column = 5 Then
                        strSql = "Update T_Columnwv set f_col5w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                        Call db.ExecuteNonQuery(strSql)
                    ElseIf a_Col(Row, 0) = 6 And Not p_Column = 6 Then
                        strSql = "Update T_Columnwv set f_col6w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                        Call db.ExecuteNonQuery(strSql)
                    ElseIf a_Col(Row, 0) = 7 And Not p_Column = 7 Then
                        strSql = "Update T_Columnwv set f_col7w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                        Call db.ExecuteNonQuery(strSql)
                    ElseIf a_Col(Row, 0) = 8 And Not p_Column = 8 Then
                        strSql = "Update T_Columnwv set f_col8w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                        Call db.ExecuteNonQuery(strSql)
                    End If
                Next Row

                '선택한칼럼 보이게 처리한다.
                If p_Column = 1 Then
                    ' f_colNv holds '1' for a shown column and '0' for a hidden one.
                    strSql = "Update T_Columnwv set f_col1v = '1' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf p_Column = 2 Then
                    strSql = "Update T_Columnwv set f_col2v = '1' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf p_Column = 3 Then
                    strSql = "Update T_Columnwv set f_col3v = '1' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf p_Column = 4 Then
                    strSql = "Update T_Columnwv set f_col4v = '1' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf p_Column = 5 Then
                    strSql = "Update T_Columnwv set f_col5v = '1' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf p_Column = 6 Then
                    strSql = "Update T_Columnwv set f_col6v = '1' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf p_Column = 7 Then
                    strSql = "Update T_Columnwv set f_col7v = '1' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf p_Column = 8 Then
                    strSql = "Update T_Columnwv set f_col8v = '1' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try

            '수정 폼을 인식하게 한다.
            Call Save_DateHourUpdate()
            ' These steps sit outside the Try, so they still run after a reported database error
            ' and the column is shown regardless.
            Grd추진사항.Columns(p_Column).Visible = True
            Call Grd추진칼럼넓이와보이기()


            Return
        End If

        '--------------------------------------------------
        '체크되어 있지 않은 경우는 칼럼을 보이지 않게 한다.
        Try
            For Col = 0 To 1
                For Row = 0 To 10
                    a_Col(Row, Col) = ""
                Next Row
            Next Col

            If Db_Open_Plag = False Then Call DbOpen()

            Row = 0
            col보임 = db.ExecuteReader2("Select * from T_Columnwv where f_name = '추진'")
            If col보임.Read Then
                ' Only columns the grid currently shows are listed; the clicked column is still
                ' shown at this point, so it is among them.
                If Grd추진사항.Columns(1).Visible = True Then a_Col(Row, 0) = "1" : a_Col(Row, 1) = col보임("f_col1w") : Row += 1
                If Grd추진사항.Columns(2).Visible = True Then a_Col(Row, 0) = "2" : a_Col(Row, 1) = col보임("f_col2w") : Row += 1
                If Grd추진사항.Columns(3).Visible = True Then a_Col(Row, 0) = "3" : a_Col(Row, 1) = col보임("f_col3w") : Row += 1
                If Grd추진사항.Columns(4).Visible = True Then a_Col(Row, 0) = "4" : a_Col(Row, 1) = col보임("f_col4w") : Row += 1
                If Grd추진사항.Columns(5).Visible = True Then a_Col(Row, 0) = "5" : a_Col(Row, 1) = col보임("f_col5w") : Row += 1
                If Grd추진사항.Columns(6).Visible = True Then a_Col(Row, 0) = "6" : a_Col(Row, 1) = col보임("f_col6w") : Row += 1
                If Grd추진사항.Columns(7).Visible = True Then a_Col(Row, 0) = "7" : a_Col(Row, 1) = col보임("f_col7w") : Row += 1
                If Grd추진사항.Columns(8).Visible = True Then a_Col(Row, 0) = "8" : a_Col(Row, 1) = col보임("f_col8w") : Row += 1
            End If
            col보임.Close()

            '선택한 칼럼과 내용 칼럼의 위치를 찾는다.
            For Row = 0 To 10
                If Trim(a_Col(Row, 0)) = "" Then Exit For
                If Val(a_Col(Row, 0)) = p_Column Then in기준칼럼의위치 = Row '비율을 가지고있다가
                If Val(a_Col(Row, 0)) = 3 Then int새로운칼럼의위치 = Row '새로운 칼럼의 위치
            Next Row

            '2014-10-01(입력한 칼럼 넓이를 버린다.)-----------------------------------------------------------
            Do Until Val(a_Col(in기준칼럼의위치, 1)) < 0.1

                ' Each pass of the surrounding loop hands the clicked width out to the others in
                ' proportion to their own widths, then replaces the clicked width by width times
                ' width over 100, repeating until it is below 0.1; a width under 100 shrinks every
                ' pass. Example: clicked 10 with others 50, 30, 10 gives 55, 33, 11 and clicked 1,
                ' then 55.55, 33.33, 11.11 and 0.01, where the loop ends with a total of 100.
                For Row = 0 To 10
                    If Trim(a_Col(Row, 0)) = "" Then Exit For
                    If Row <> in기준칼럼의위치 Then
                        a_Col(Row, 1) = Trim(Str(Math.Round(Val(a_Col(Row, 1)) + Val(a_Col(in기준칼럼의위치, 1)) * Val(a_Col(Row, 1)) / 100, 2)))
                    End If
                Next Row

                For Row = 0 To 10
                    If Trim(a_Col(Row, 0)) = "" Then Exit For
                    ' The clicked entry is reduced in a separate pass so every other column in the
                    ' round was scaled by the same, not yet reduced, width.
                    If Row = in기준칼럼의위치 Then
                        a_Col(in기준칼럼의위치, 1) = Trim(Str(Math.Round(Val(a_Col(in기준칼럼의위치, 1)) * Val(a_Col(in기준칼럼의위치, 1) / 100.0), 2)))
                    End If
                Next Row
            Loop

            ' The leftover below 0.1 moves into column 3, then the clicked entry is zeroed so it
            ' drops out of the sum that follows.
            a_Col(int새로운칼럼의위치, 1) = Trim(Str(CSng(a_Col(int새로운칼럼의위치, 1)) + CSng(a_Col(in기준칼럼의위치, 1))))
            a_Col(in기준칼럼의위치, 1) = "0"
            sgl합 = 0
            For Row = 0 To 10
                If a_Col(Row, 0) = "" Then Exit For
                sgl합 += CSng(a_Col(Row, 1))
            Next Row
            sgl합 = 100.0 - sgl합
            a_Col(int새로운칼럼의위치, 1) = Trim(Str(Math.Round(CSng(a_Col(int새로운칼럼의위치, 1)) + sgl합, 2)))

            ' The clicked column is skipped here too, so its stored width stays as it was and
            ' becomes its share when the column is shown again.
            For Row = 0 To 10
                If a_Col(Row, 0) = "" Then Exit For
                If a_Col(Row, 0) = 1 And Not p_Column = 1 Then
                    strSql = "Update T_Columnwv set f_col1w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf a_Col(Row, 0) = 2 And Not p_Column = 2 Then
                    strSql = "Update T_Columnwv set f_col2w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf a_Col(Row, 0) = 3 And Not p_Column = 3 Then
                    strSql = "Update T_Columnwv set f_col3w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf a_Col(Row, 0) = 4 And Not p_Column = 4 Then
                    strSql = "Update T_Columnwv set f_col4w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf a_Col(Row, 0) = 5 And Not p_Column = 5 Then
                    strSql = "Update T_Columnwv set f_col5w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf a_Col(Row, 0) = 6 And Not p_Column = 6 Then
                    strSql = "Update T_Columnwv set f_col6w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf a_Col(Row, 0) = 7 And Not p_Column = 7 Then
                    strSql = "Update T_Columnwv set f_col7w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                ElseIf a_Col(Row, 0) = 8 And Not p_Column = 8 Then
                    strSql = "Update T_Columnwv set f_col8w = '" & a_Col(Row, 1) & "' where f_name = '추진'"
                    Call db.ExecuteNonQuery(strSql)
                End If
            Next Row

            '선택한칼럼 보이지 않게 처리한다.
            If p_Column = 1 Then
                strSql = "Update T_Columnwv set f_col1v = '0' where f_name = '추진'"
                Call db.ExecuteNonQuery(strSql)
            ElseIf p_Column = 2 Then
                strSql = "Update T_Columnwv set f_col2v = '0' where f_name = '추진'"
                Call db.ExecuteNonQuery(strSql)
            ElseIf p_Column = 3 Then
                strSql = "Update T_Columnwv set f_col3v = '0' where f_name = '추진'"
                Call db.ExecuteNonQuery(strSql)
            ElseIf p_Column = 4 Then
                strSql = "Update T_Columnwv set f_col4v = '0' where f_name = '추진'"
                Call db.ExecuteNonQuery(strSql)
            ElseIf p_Column = 5 Then
                strSql = "Update T_Columnwv set f_col5v = '0' where f_name = '추진'"
                Call db.ExecuteNonQuery(strSql)
            ElseIf p_Column = 6 Then
                strSql = "Update T_Columnwv set f_col6v = '0' where f_name = '추진'"
                Call db.ExecuteNonQuery(strSql)
            ElseIf p_Column = 7 Then
                strSql = "Update T_Columnwv set f_col7v = '0' where f_name = '추진'"
                Call db.ExecuteNonQuery(strSql)
            ElseIf p_Column = 8 Then
                strSql = "Update T_Columnwv set f_col8v = '0' where f_name = '추진'"
                Call db.ExecuteNonQuery(strSql)
            End If

            '수정 폼을 인식하게 한다.
            Call Save_DateHourUpdate()
            ' Unlike the show path, these steps are inside the Try, so a database failure leaves
            ' the grid column as it was.
            Grd추진사항.Columns(p_Column).Visible = False
            Call Grd추진칼럼넓이와보이기()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    ''' <summary>
    ''' Resets Grd추진사항 to its default layout: the display order in T_Option, and the widths and
    ''' visibility flags in the '추진' row of T_Columnwv.
    ''' </summary>
    Private Sub Mnu추진기본상태로복원_Click(sender As Object, e As EventArgs) Handles Mnu추진기본상태로복원.Click
        Dim strSql As String
        Dim strOrder As String


        If Db_Open_Plag = False Then Call DbOpen()

        Try
            ' Twenty-eight two-digit codes, 00 through 27 in ascending order, joined into one
            ' 56-character string.
            strOrder = "00" & "01020304050607" & "0809" & "101112131415" & "16" & "171819202122232425" & "26" & "27"
            ' With no WHERE clause, the order is written to every row of T_Option.
            strSql = "Update T_Option set f_추진란표시순서 = '" & strOrder & "'"
            Call db.ExecuteNonQuery(strSql)
            ' The default widths 5, 8, 46, 13, 13, 5, 5 and 5 add up to 100, the same total the
            ' toggle handler maintains, and every column is flagged visible.
            strSql = "Update T_Columnwv set f_col1w = '5',f_col2w = '8',f_col3w = '46',f_col4w = '13',f_col5w = '13',f_col6w = '5',f_col7w = '5',f_col8w = '5'" & _
                     ",f_col1v = '1',f_col2v = '1',f_col3v = '1',f_col4v = '1',f_col5v = '1',f_col6v = '1',f_col7v = '1',f_col8v = '1'" & _
                     "where f_name = '추진'"
            Call db.ExecuteNonQuery(strSql)
            '수정 폼을 인식하게 한다.
            Call Save_DateHourUpdate()
            ' Column order is applied before the widths and visibility are.
            Call Grd추진칼럼순서조정()
            Call Grd추진칼럼넓이와보이기()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub


    ''' <summary>
    ''' Refits the three grids' columns and saves the moved splitter's position to the INI file
    ''' under section fsched. Spc1 and Spc4 are saved in pixels; Spc2, Spc3 and Spc5 are saved as
    ''' percentages of the container size.
    ''' </summary>
    Private Sub Spc1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles Spc1.SplitterMoved, Spc2.SplitterMoved, Spc3.SplitterMoved, Spc4.SplitterMoved, Spc5.SplitterMoved
        Try


            If im_Sp_Load = False Then Exit Sub
            If iM_선택사항보기 = True Then Exit Sub
            If Ftp_Plag = True Then Exit Sub

            If iM폼완전실행이후 Then
                Call Grd할일칼럼넓이와보이기()
                Call Grd추진칼럼넓이와보이기()
                Call Grd특기칼럼넓이와보이기()
            End If
            ' This check comes after the refit, so while im_가로세로전환 is set the columns are still
            ' refit but no position is written.
            If im_가로세로전환 = True Then Exit Sub


            If CType(sender, SplitContainer).Name = "Spc1" Then
                ' Str puts a leading space before a positive number, hence the Trim.
                WriteIni(IniFileName, "fsched", "strSpc1Height", Trim(Str(Spc1.SplitterDistance)))
            ElseIf CType(sender, SplitContainer).Name = "Spc2" Then
                ' strSpcVertical defaults to '1' when absent, which selects the height-based key;
                ' otherwise the width is used. Example: a distance of 300 in a height of 800 is
                ' saved as 37.5.
                If Trim(ReadIni(IniFileName, "fsched", "strSpcVertical", "1")) = "1" Then
                    WriteIni(IniFileName, "fsched", "strSpc2Height", Trim(Str(Math.Round((Spc2.SplitterDistance / Spc2.Height * 100), 2))))
                Else
                    WriteIni(IniFileName, "fsched", "strSpc2Width", Trim(Str(Math.Round((Spc2.SplitterDistance / Spc2.Width * 100), 2))))
                End If
            ElseIf CType(sender, SplitContainer).Name = "Spc3" Then
                If Trim(ReadIni(IniFileName, "fsched", "strSpcVertical", "1")) = "1" Then
                    WriteIni(IniFileName, "fsched", "strSpc3Height", Trim(Str(Math.Round((Spc3.SplitterDistance / Spc3.Height * 100), 2))))
                Else
                    WriteIni(IniFileName, "fsched", "strSpc3Width", Trim(Str(Math.Round((Spc3.SplitterDistance / Spc3.Width * 100), 2))))
                End If
            ElseIf CType(sender, SplitContainer).Name = "Spc4" Then
                WriteIni(IniFileName, "fsched", "strSpc4Height", Trim(Str(Spc4.SplitterDistance)))
            ElseIf CType(sender, SplitContainer).Name = "Spc5" Then
                ' Spc5 is always saved against its height, whatever strSpcVertical holds.
                WriteIni(IniFileName, "fsched", "strSpc5Height", Trim(Str(Math.Round((Spc5.SplitterDistance / Spc5.Height * 100), 2))))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub


    Private Sub Grd할일_LostFocus(sender As Object, e As EventArgs) Handles Grd할일.LostFocus
        ' The selection is cleared when focus leaves, except while bln삭제중 is set, when it is left
        ' in place.
        If Not bln삭제중 Then
            Grd할일.ClearSelection()
        End If
    End Sub
    Private Sub Grd추진사항_LostFocus(sender As Object, e As EventArgs) Handles Grd추진사항.LostFocus
        ' Same rule as for Grd할일.
        If Not bln삭제중 Then
            Grd추진사항.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' Opens the link stored in the Tag of whichever of the five link items was clicked; a Tag that
    ''' is Nothing becomes an empty string after Trim before being passed to Process_Start_Link.
    ''' </summary>
    Private Sub Mnu일정링크1_Click(sender As Object, e As EventArgs) Handles Mnu일정링크1.Click, Mnu일정링크2.Click, Mnu일정링크3.Click, Mnu일정링크4.Click, Mnu일정링크5.Click
        Dim strLink As String = ""
        Try

            If CType(sender, ToolStripMenuItem).Name = "Mnu일정링크1" Then
                strLink = CType(Mnu일정링크1.Tag, String)
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu일정링크2" Then
                strLink = CType(Mnu일정링크2.Tag, String)
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu일정링크3" Then
                strLink = CType(Mnu일정링크3.Tag, String)
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu일정링크4" Then
                strLink = CType(Mnu일정링크4.Tag, String)
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu일정링크5" Then
                strLink = CType(Mnu일정링크5.Tag, String)
            End If

            Call Process_Start_Link(Trim(strLink))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
End Class
