' Handles mouse and column events on the form's task grid and notes grid: it saves the task grid's
' layout to the database and prepares the task grid's context menu. A left-button release on the
' task grid header area saves column widths to T_Columnwv as percentages. A right-button release
' reads the column visibility flags and the one-line option into menu check marks, then fills up
' to five link items from T_Link for the first selected row. Reordering columns stores every
' column's display index in T_Option. Each handler first opens the shared connection when
' Db_Open_Plag is False and shows any exception in a message box.
Imports Microsoft.Office.Interop
Imports ADOX


Partial Class FrmDaily
    Inherits System.Windows.Forms.Form


    Private Sub Grd할일_MouseUp(sender As Object, e As MouseEventArgs) Handles Grd할일.MouseUp
        ' The header-click flag is reset on every release, before the Try block, so no failing
        ' path below can leave it set.
        Grd할일헤더클릭 = False

        Try


            If e.Button = Windows.Forms.MouseButtons.Left Then

                ' RowIndex is -1 when the release lands on the column header or on empty grid
                ' space, which is where a column-border drag ends. Widths are saved only then, not
                ' on ordinary row clicks.
                If Grd할일.HitTest(e.X, e.Y).RowIndex = -1 Then

                    Dim dbSql As String

                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    ' Each width is stored relative to the grid width, rounded to two decimals.
                    ' For example, a 150-pixel column in a 600-pixel grid gives 25, stored as
                    ' '25'. Trim strips the leading space that Str puts before positive numbers.
                    ' Only columns 1 through 10 are written.
                    dbSql = "Update T_Columnwv set " &
                            "f_col1w = '" & Trim(Str(Math.Round(Grd할일.Columns(1).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col2w = '" & Trim(Str(Math.Round(Grd할일.Columns(2).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col3w = '" & Trim(Str(Math.Round(Grd할일.Columns(3).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col4w = '" & Trim(Str(Math.Round(Grd할일.Columns(4).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col5w = '" & Trim(Str(Math.Round(Grd할일.Columns(5).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col6w = '" & Trim(Str(Math.Round(Grd할일.Columns(6).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col7w = '" & Trim(Str(Math.Round(Grd할일.Columns(7).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col8w = '" & Trim(Str(Math.Round(Grd할일.Columns(8).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col9w = '" & Trim(Str(Math.Round(Grd할일.Columns(9).Width / Grd할일.Width * 100.0#, 2))) & "'," &
                            "f_col10w = '" & Trim(Str(Math.Round(Grd할일.Columns(10).Width / Grd할일.Width * 100.0#, 2))) & "'" &
                            "where f_name = '일정'"

                    db.ExecuteNonQuery(dbSql)
                    ' Closing and then reopening leaves the shared connection open after the
                    ' update.
                    DbClose()
                    DbOpen()

                End If

            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then

                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                Dim R As OleDb.OleDbDataReader
                ' Each f_colNv flag checks its menu item only when it is "1". If no '일정' row
                ' exists, the check marks keep whatever state they had before.
                R = db.ExecuteReader("Select * from T_Columnwv where f_name = '일정'")

                '옵션값 불러오기
                If R.Read Then

                    Mnu시간.Checked = IIf(Trim(R.Item("f_col1v")) = "1", True, False)
                    Mnu종료시간.Checked = IIf(Trim(R.Item("f_col2v")) = "1", True, False)
                    Mnu우선순위.Checked = IIf(Trim(R.Item("f_col3v")) = "1", True, False)
                    Mnu카테고리.Checked = IIf(Trim(R.Item("f_col4v")) = "1", True, False)
                    Mnu일정내용.Checked = IIf(Trim(R.Item("f_col5v")) = "1", True, False)
                    Mnu알람.Checked = IIf(Trim(R.Item("f_col6v")) = "1", True, False)
                    Mnu예고.Checked = IIf(Trim(R.Item("f_col7v")) = "1", True, False)
                    Mnu완료.Checked = IIf(Trim(R.Item("f_col8v")) = "1", True, False)
                    Mnu링크.Checked = IIf(Trim(R.Item("f_col9v")) = "1", True, False)
                    Mnu반복기간.Checked = IIf(Trim(R.Item("f_col10v")) = "1", True, False)

                End If

                R.Close()
                R = Nothing

                ' Only the first row of T_Option is read for the one-line display option.
                R = db.ExecuteReader("Select f_일정내용한줄 from T_Option")

                '옵션값 불러오기
                If R.Read Then

                    Mnu일정내용한줄.Checked = IIf(Trim(R.Item("f_일정내용한줄")) = "1", True, False)

                End If

                R.Close()
                R = Nothing

                ' The link submenu starts disabled and is enabled further down only when the
                ' selected row has a value in its link column.
                Mnu일정링크.Enabled = False

                ' With no row selected, every row-specific command is disabled so it cannot act on
                ' nothing.
                If Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected) < 1 Then

                    Mnu일정수정.Enabled = False
                    Mnu일정복사.Enabled = False
                    Mnu일정이동및복사.Enabled = False
                    Mnu일정삭제.Enabled = False
                    Mnu완료표시.Enabled = False
                    Mnu글자굵게.Enabled = False
                Else

                    Mnu일정수정.Enabled = True
                    Mnu일정복사.Enabled = True
                    Mnu일정이동및복사.Enabled = True
                    Mnu일정삭제.Enabled = True
                    Mnu완료표시.Enabled = True
                    Mnu글자굵게.Enabled = True

                    ' All five link slots are hidden before refilling, so links from a previously
                    ' clicked row do not stay in the menu.
                    Mnu일정링크1.Visible = False
                    Mnu일정링크2.Visible = False
                    Mnu일정링크3.Visible = False
                    Mnu일정링크4.Visible = False
                    Mnu일정링크5.Visible = False

                    Dim Line As Short
                    ' With several rows selected, only the first selected row by index supplies
                    ' the links.
                    Line = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                    ' Cell 9 marks whether the row has links, and cell 0 holds the code used to
                    ' find them in T_Link.
                    If Grd할일.Rows(Line).Cells(9).Value <> "" Then

                        Dim Cnt As Short = 0
                        Dim LinkName As String


                        Mnu일정링크.Enabled = True


                        If Db_Open_Plag = False Then
                            DbOpen()
                        End If

                        Dim 코드 As String = Grd할일.Rows(Line).Cells(0).Value
                        ' Both sides of the comparison go through a number-to-text conversion, so
                        ' the code is matched as text. Ordering by f_순서 fills the slots in stored
                        ' sequence.
                        R = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(코드) & "' and  f_구분 = '일정' order by f_순서")

                        ' Rows past the fifth are still read but match no branch, so at most five
                        ' links appear.
                        Do While R.Read
                            Cnt = Cnt + 1

                            '링크구하기

                            If Cnt = 1 Then

                                ' The menu text is the last backslash-separated part of the link;
                                ' for example, "C:\Docs\plan.xlsx" shows as "plan.xlsx". A link
                                ' with no backslash shows whole, and the full link is kept in Tag.
                                Dim aryLine() = Split(Trim(R.Item("f_링크")), "\")
                                LinkName = aryLine(UBound(aryLine))
                                Mnu일정링크1.Text = LinkName
                                Mnu일정링크1.Tag = Trim(R.Item("f_링크"))
                                Mnu일정링크1.Visible = True
                            ElseIf Cnt = 2 Then

                                Dim aryLine() = Split(Trim(R.Item("f_링크")), "\")
                                LinkName = aryLine(UBound(aryLine))
                                Mnu일정링크2.Text = LinkName
                                Mnu일정링크2.Tag = Trim(R.Item("f_링크"))
                                Mnu일정링크2.Visible = True
                            ElseIf Cnt = 3 Then

                                Dim aryLine() = Split(Trim(R.Item("f_링크")), "\")
                                LinkName = aryLine(UBound(aryLine))
                                Mnu일정링크3.Text = LinkName
                                Mnu일정링크3.Tag = Trim(R.Item("f_링크"))
                                Mnu일정링크3.Visible = True
                            ElseIf Cnt = 4 Then

                                Dim aryLine() = Split(Trim(R.Item("f_링크")), "\")
                                LinkName = aryLine(UBound(aryLine))
                                Mnu일정링크4.Text = LinkName
                                Mnu일정링크4.Tag = Trim(R.Item("f_링크"))
                                Mnu일정링크4.Visible = True
                            ElseIf Cnt = 5 Then

                                Dim aryLine() = Split(Trim(R.Item("f_링크")), "\")
                                LinkName = aryLine(UBound(aryLine))
                                Mnu일정링크5.Text = LinkName
                                Mnu일정링크5.Tag = Trim(R.Item("f_링크"))
                                Mnu일정링크5.Visible = True
                            End If

                        Loop

                        R.Close()
                        R = Nothing


                    End If

                End If


            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Clicking content in the notes grid's column 2 passes that cell's text to Process_Start_Link
    ''' when it is not blank.
    ''' </summary>
    Private Sub Grd특기사항_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd특기사항.CellContentClick

        Try

            If e.RowIndex = -1 Then Exit Sub
            ' The click is ignored unless some row is selected. Because LostFocus clears the
            ' selection, the grid must regain a selection before a link opens.
            If Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            If e.ColumnIndex = 2 Then

                If Trim(Grd특기사항.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then

                    Process_Start_Link(Grd특기사항.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                End If

            End If

            ' The task grid's cursor is set back to the arrow after every handled click that
            ' reaches this line.
            Grd할일.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try

    End Sub

    Private Sub Grd특기사항_LostFocus(sender As Object, e As EventArgs) Handles Grd특기사항.LostFocus
        ' The selection is cleared when focus leaves, so no notes row stays highlighted.
        Grd특기사항.ClearSelection()
    End Sub


    Private Sub Grd특기사항_SizeChanged(sender As Object, e As EventArgs) Handles Grd특기사항.SizeChanged

    End Sub

    Private Sub Grd할일_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Grd할일.ColumnDisplayIndexChanged

        Try


            ' The handler does nothing before the form is fully running, or while the column order
            ' is being set from code. Each DisplayIndex assignment raises this event, and saving
            ' then would store a half-applied order.
            If iM폼완전실행이후 = False Then Exit Sub
            If iM할일칼럼순서조정 = True Then Exit Sub

            If Db_Open_Plag = False Then
                DbOpen()
            End If
            Dim DbSql As String
            Dim DbSql_Sub As String
            ' Each column's display index becomes two digits. For example, column 0 shown third
            ' gives "02", and the twelve grid columns give 24 characters.
            DbSql_Sub = Format(Grd할일.Columns(0).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(1).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(2).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(3).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(4).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(5).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(6).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(7).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(8).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(9).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(10).DisplayIndex, "00")
            DbSql_Sub = DbSql_Sub & Format(Grd할일.Columns(11).DisplayIndex, "00")
            ' A fixed tail of pairs 12 through 27 is appended, making 28 pairs (56 characters) in
            ' all.
            DbSql_Sub = DbSql_Sub & "12131415161718192021222324252627"
            ' The update has no WHERE clause, so it writes to every T_Option row.
            ' Save_DateHourUpdate is then called after the write.
            DbSql = "Update T_Option set f_일정란표시순서 = '" & DbSql_Sub & "'"
            db.ExecuteNonQuery(DbSql)
            Save_DateHourUpdate()

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try

    End Sub

End Class
