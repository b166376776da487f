' Handles the find form's actions on search results: toggling completion of the selected schedules
' and to-dos in the database, opening saved links, printing through a report table, exporting to
' RTF, jumping to a day, changing categories, and keeping column widths and tooltips in step. Most
' handlers take a row's kind from grid column 1 and its record id from column 0. They use those
' two values to query T_Task, T_TodoTask or the memo tables. The shared db object is opened on
' demand whenever Db_Open_Plag is false, and Grd통합검색 reruns the search after a change so the grid
' matches the database. Column width handling depends on GrdFind_MouseDown setting Grd추진헤더클릭
' before the ColumnWidthChanged event arrives.
Imports System.ComponentModel

Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the completion mark of every selected row in two passes. The first pass records each
    ''' selected row index and a kind code in gridSub: 11 for a schedule that is last of its repeat
    ''' series, 10 for another schedule, 2 for a to-do, 3 for a day memo and 4 for a month memo. The
    ''' second pass updates the database by code; codes 3 and 4 are recorded, but no update runs for
    ''' them.
    ''' </summary>
    Private Sub Mnu검색완료표시_Click(sender As Object, e As EventArgs) Handles Mnu검색완료표시.Click
        Try
            Dim i As Integer
            Dim strId As String
            Dim strResult As String
            Dim sqlstring As String
            Dim row_count As Integer
            Dim gridSub(,) As Integer
            ' These are Short, so a selected row index above 32767 overflows on assignment and
            ' ends in the Catch message.
            Dim loopptr As Short
            Dim gridcount As Short
            '----그리드에서 선택되어진 행의 수를 알아낸다.
            row_count = GrdFind.Rows.Count

            If row_count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            Else
                ' Rows exist but none is selected, so the handler leaves without a message.
                If GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                    Exit Sub
                End If
            End If
            strResult = ""
            '----그리드에서 선택되어진 행의 수를 알아낸다.
            row_count = Me.GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)

            Dim k As Integer = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim j As Integer = GrdFind.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ReDim gridSub(1, 1)
            ' Row 0 of gridSub holds grid row indexes and row 1 holds kind codes, with one column
            ' per selected row.
            ReDim gridSub(1, row_count - 1)
            loopptr = 0
            gridcount = -1
            ' The counter i only fixes the number of passes; the actual row comes from GetNextRow,
            ' because selected rows need not be contiguous.
            For i = k To k + row_count - 1
                If loopptr = -1 Then
                    Exit For
                End If
                ' Starting from -1, GetNextRow returns the first selected row and then each later
                ' one. For example, with rows 3 and 7 selected, gridSub(0,0)=3 and gridSub(0,1)=7.
                gridcount = GrdFind.Rows.GetNextRow(gridcount, DataGridViewElementStates.Selected)
                gridSub(0, loopptr) = gridcount
                If Trim(GrdFind.Item(1, gridcount).Value) = "일정" Then
                    ' A "Y" in column 12 marks the last schedule of a repeat series; the update
                    ' loop asks for confirmation before toggling it.
                    If Trim(GrdFind.Item(12, gridcount).Value) = "Y" Then
                        gridSub(1, loopptr) = 11
                    Else
                        gridSub(1, loopptr) = 10
                    End If
                ElseIf Trim(GrdFind.Item(1, gridcount).Value) = "추진" Then
                    gridSub(1, loopptr) = 2
                ElseIf Trim(GrdFind.Item(1, gridcount).Value) = "일메모" Then
                    gridSub(1, loopptr) = 3
                ElseIf Trim(GrdFind.Item(1, gridcount).Value) = "월메모" Then
                    gridSub(1, loopptr) = 4
                End If
                ' A row of any other kind keeps code 0 and matches no branch in the update loop.
                loopptr = loopptr + 1
            Next
            If Not Db_Open_Plag Then DbOpen()
            For i = 0 To row_count - 1
                strId = Trim(GrdFind.Item(0, gridSub(0, i)).Value)
                If gridSub(1, i) = 11 Then
                    If MsgBox(Microsoft.VisualBasic.Left(GrdFind.Item(5, gridSub(0, i)).Value, 20) &
                              vbCrLf & vbCrLf &
                              "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf &
                              vbCrLf &
                              "위의 마지막 일정을 완료표시 및 해제 하시겠습니까?",
                              vbQuestion + vbYesNo, "완료표시") = vbYes Then
                        ' The id is compared as text: f_id goes through str() in SQL and strId
                        ' through VB's Str.
                        Dim drT_Task As OleDb.OleDbDataReader = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(strId) & "'")
                        If drT_Task.Read() Then
                            strResult = Trim(drT_Task("f_완료"))
                        End If
                        drT_Task.Close()
                        ' "0" means not done, so it becomes today's date as yyyyMMdd text; any
                        ' other stored value is treated as done and reset to "0".
                        If strResult = "0" Then
                            sqlstring = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(strId) & "'"
                            db.ExecuteNonQuery(sqlstring)
                        Else
                            sqlstring = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(strId) & "'"
                            db.ExecuteNonQuery(sqlstring)
                        End If
                    End If
                ElseIf gridSub(1, i) = 10 Then
                    ' This is the same toggle as code 11, but without asking first.
                    Dim drT_Task As OleDb.OleDbDataReader = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(strId) & "'")
                    If drT_Task.Read() Then
                        strResult = Trim(drT_Task("f_완료"))
                    End If
                    drT_Task.Close()
                    If strResult = "0" Then
                        sqlstring = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(strId) & "'"
                        db.ExecuteNonQuery(sqlstring)
                    Else
                        sqlstring = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(strId) & "'"
                        db.ExecuteNonQuery(sqlstring)
                    End If
                ElseIf gridSub(1, i) = 2 Then
                    Dim drT_Task As OleDb.OleDbDataReader = db.ExecuteReader("Select f_id, f_상태 from T_TodoTask where str(f_id) = '" & Str(strId) & "'")
                    If drT_Task.Read() Then
                        strResult = Trim(drT_Task("f_상태"))
                    End If
                    drT_Task.Close()
                    ' For to-dos, status "100" means done. Any other status sets status 100, flag
                    ' 1 and a 14-digit yyyyMMddHHmmss timestamp, while "100" resets all three.
                    If strResult <> "100" Then
                        Dim WanryoeDate As String = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") &
                                                    Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        sqlstring = "Update T_TodoTask set f_상태 = '100',f_완료 = '1', f_완료일시 = '" & WanryoeDate & "' where str(f_id) = '" & Str(strId) & "'"
                        db.ExecuteNonQuery(sqlstring)
                    Else
                        sqlstring = "Update T_TodoTask set f_상태 = '0',f_완료 = '0', f_완료일시 = '' where str(f_id) = '" & Str(strId) & "'"
                        db.ExecuteNonQuery(sqlstring)
                    End If
                End If
            Next
            ' Reruns the search so the grid shows the new marks, then saves the change time and
            ' refreshes the main form's alarms for today.
            Grd통합검색()
            Save_DateHourUpdate()
            frmMain.Grd오늘알람조회()         '완료/해제 후 오늘자 알람 재조회
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all five link items. The sender's Name picks which item's Tag holds the
    ''' link, and a name that matches none passes an empty string.
    ''' </summary>
    Private Sub Mnu검색링크1_Click(sender As Object, e As EventArgs) Handles Mnu검색링크1.Click, Mnu검색링크2.Click, Mnu검색링크3.Click, Mnu검색링크4.Click, Mnu검색링크5.Click
        Try
            Dim strLink As String = ""
            If CType(sender, ToolStripMenuItem).Name = "Mnu검색링크1" Then
                strLink = Mnu검색링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu검색링크2" Then
                strLink = Mnu검색링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu검색링크3" Then
                strLink = Mnu검색링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu검색링크4" Then
                strLink = Mnu검색링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu검색링크5" Then
                strLink = Mnu검색링크5.Tag
            End If
            Call Process_Start_Link(Trim(strLink))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Prints every row found, not just the selected ones. The grid is copied into T_PrintTask, and
    ''' the report form then reads that table back through QUERY_STRING.
    ''' </summary>
    Private Sub Mnu검색인쇄_Click(sender As Object, e As EventArgs) Handles Mnu검색인쇄.Click
        Dim sqlstring As String
        Dim k As Integer
        Dim j As Integer
        Dim row_count As Integer
        Dim strDate As String
        Dim strTerm As String

        row_count = GrdFind.Rows.Count
        If row_count.ToString = 0 Then
            MsgBox("검색된 내용이 없습니다.")
            Exit Sub
        Else
            If Not Db_Open_Plag Then DbOpen()
            '프린트테이블 기존 자료 삭제
            sqlstring = "delete from T_PrintTask"
            ' Clears the previous print run so the report shows only this search.
            db.ExecuteNonQuery(sqlstring)
            For k = 0 To GrdFind.RowCount - 1
                ' Grid columns 1 to 9 map in order onto the nine print fields. Single quotes are
                ' doubled so text containing apostrophes stays inside the SQL literal, and only
                ' the kind column is trimmed.
                sqlstring = "insert into T_PrintTask (f_종류,f_일자,f_시간,f_카테고리,f_내용,f_알람,f_예고일,f_완료,f_반복기간)" _
                            & "values ('" + Replace(Trim(GrdFind.Item(1, k).Value), "'", "''") + "','" _
                                         + Replace(GrdFind.Item(2, k).Value, "'", "''") + "','" _
                                         + Replace(GrdFind.Item(3, k).Value, "'", "''") + "','" _
                                         + Replace(GrdFind.Item(4, k).Value, "'", "''") + "','" _
                                         + Replace(GrdFind.Item(5, k).Value, "'", "''") + "','" _
                                         + Replace(GrdFind.Item(6, k).Value, "'", "''") + "','" _
                                         + Replace(GrdFind.Item(7, k).Value, "'", "''") + "','" _
                                         + Replace(GrdFind.Item(8, k).Value, "'", "''") + "','" _
                                         + Replace(GrdFind.Item(9, k).Value, "'", "''") + "')"
                db.ExecuteNonQuery(sqlstring)
            Next
            ' Closes the connection after the copy; it is reopened just below for the report.
            If Db_Open_Plag Then DbClose()
        End If

        '-------------------------------------------------------------
        If Not Db_Open_Plag Then DbOpen()
        ' QUERY_STRING and DATATABLE_NAME are shared values that the report form uses to load its
        ' data.
        QUERY_STRING = "SELECT * FROM T_PrintTask"
        DATATABLE_NAME = "T_PrintTask"
        strDate = "통합검색 자료"
        '-------------기간입력
        If chk전체검색.Checked Then         '전체기간
            strTerm = "(검색기간 : 전체기간)"
        ElseIf chk이전까지.Checked Then     '이전자료
            ' Month and day are not zero-padded, so month 3 prints as "3".
            strTerm = "(검색기간 : " & dtp이전까지.Value.Year & "." & dtp이전까지.Value.Month & "." & dtp이전까지.Value.Day & " 이전까지)"
        Else
            strTerm = "(검색기간 : " & dtpFindFirst.Value.Year &
                "." & dtpFindFirst.Value.Month &
                "." & dtpFindFirst.Value.Day & " ~ " &
                dtpFindLast.Value.Year & "." &
                dtpFindLast.Value.Month & "." &
                dtpFindLast.Value.Day & ")"              '일정기간
        End If
        ' The INI key blnTotFindTaskShape picks the layout: the text "True" selects RptFind1.rdlc,
        ' and anything else, including a missing key, selects RptFind2.rdlc.
        If Trim(ReadIni(IniFileName, "fsched", "blnTotFindTaskShape", "")) = "True" Then
            frmReport.Show(Me, QUERY_STRING, strDate, strTerm, "RptFind1.rdlc")
        Else
            frmReport.Show(Me, QUERY_STRING, strDate, strTerm, "RptFind2.rdlc")
        End If
    End Sub

    ''' <summary>
    ''' Writes the found rows to a rich-text file that Word opens, in the shape the menu has checked:
    ''' 메모형 gives each row as a bold kind-and-date line over its content, 일정형 a table of the
    ''' columns shown in the grid. The file is then opened.
    ''' </summary>
    Private Sub MnuWordExport_Click(sender As Object, e As EventArgs) Handles MnuWordExport.Click
        Dim dlgSave As New SaveFileDialog
        Dim sbRtf As New System.Text.StringBuilder
        Dim iCols As New List(Of Integer)
        Dim k, c, iX, iSum As Integer
        Dim strFile As String

        Try
            If GrdFind.RowCount = 0 Then
                MsgBox("검색된 내용이 없습니다.")
                Exit Sub
            End If
            dlgSave.FileName = "통합검색"
            dlgSave.Filter = "Rich Text (*.rtf)|*.rtf"
            dlgSave.DefaultExt = "rtf"
            ' Cancelling the dialog writes nothing.
            If dlgSave.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            strFile = dlgSave.FileName

            sbRtf.Append("{\rtf1\ansi\ansicpg949\deff0{\fonttbl{\f0\fnil\fcharset129 Malgun Gothic;}}\uc1\pard\f0\fs20 ")
            sbRtf.Append("\fs28\b " & RtfText("통합검색 자료") & "\b0\fs20\par\par ")
            If Mnu메모형보기.Checked = True Then
                For k = 0 To GrdFind.RowCount - 1
                    ' Memo shape prints the kind and date from columns 1 and 2 in bold, followed
                    ' by the content from column 5.
                    sbRtf.Append("\b " & RtfText(GrdFind.Item(1, k).Value & "  " & GrdFind.Item(2, k).Value) & "\b0\par ")
                    sbRtf.Append(RtfText(GrdFind.Item(5, k).Value) & "\par\par ")
                Next
            Else
                ' 일정형: 그리드에 보이는 칼럼(1~10)을 같은 넓이 비율로 표에 옮긴다 (전체 9600twip)
                For c = 1 To 10
                    If GrdFind.Columns(c).Visible = True Then
                        iCols.Add(c)
                        ' A visible column of zero width still counts as 1, so iSum stays positive
                        ' whenever any column is visible. With no visible column, iCols is empty
                        ' and the division below never runs.
                        iSum += Math.Max(GrdFind.Columns(c).Width, 1)
                    End If
                Next
                Dim strRowDef As String = "\trowd\trgaph70"
                iX = 0
                For Each c In iCols
                    iX += Math.Max(GrdFind.Columns(c).Width, 1)
                    ' \cellx takes each cell's right edge, so the running sum iX gives cumulative
                    ' boundaries. For example, widths 100 and 300 give iSum 400 and edges 2400 and
                    ' 9600.
                    strRowDef &= "\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx" & CInt(9600 * iX / iSum)
                Next
                ' The header row uses each column's Name, not its header text.
                sbRtf.Append(strRowDef & "\pard\intbl\b ")
                For Each c In iCols
                    sbRtf.Append(RtfText(GrdFind.Columns(c).Name) & "\cell ")
                Next
                sbRtf.Append("\b0\row ")
                For k = 0 To GrdFind.RowCount - 1
                    ' RTF needs the row definition repeated before every row.
                    sbRtf.Append(strRowDef & "\pard\intbl ")
                    For Each c In iCols
                        sbRtf.Append(RtfText(GrdFind.Item(c, k).Value) & "\cell ")
                    Next
                    sbRtf.Append("\row ")
                Next
                ' \pard leaves the table context before the document's closing brace.
                sbRtf.Append("\pard ")
            End If
            sbRtf.Append("}")
            IO.File.WriteAllText(strFile, sbRtf.ToString, System.Text.Encoding.ASCII)

            ' The written file is handed to the link helper, the same one used for search links,
            ' to be opened.
            Call Process_Start_Link(strFile)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Text for an RTF body: \ { } escaped, line breaks as \line, and every character past ASCII
    ''' as \uN? (N the signed 16-bit code), so Korean reads the same whatever Word's code page.
    ''' </summary>
    Private Shared Function RtfText(value As Object) As String
        Dim sb As New System.Text.StringBuilder
        ' CRLF and lone CR are first folded to LF, so a Windows line break yields one \line
        ' instead of two.
        For Each ch As Char In Convert.ToString(value).Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
            Select Case ch
                Case "\"c, "{"c, "}"c
                    sb.Append("\" & ch)
                Case ChrW(10)
                    sb.Append("\line ")
                Case ChrW(9)
                    sb.Append("\tab ")
                Case Else
                    If AscW(ch) > 126 Then
                        sb.Append("\u" & If(AscW(ch) > 32767, AscW(ch) - 65536, AscW(ch)) & "?")
                    ElseIf AscW(ch) >= 32 Then
                        sb.Append(ch)
                    End If
            End Select
        Next
        Return sb.ToString
    End Function

    Private Sub Mnu검색내용한줄_Click(sender As Object, e As EventArgs) Handles Mnu검색내용한줄.Click
        ' Saves the one-line option to the INI, then reruns the search so the grid is rebuilt with
        ' it.
        Call WriteIni(IniFileName, "fsched", "blnTotFindDataOneLine", Mnu검색내용한줄.Checked)
        Call Grd통합검색()
    End Sub

    ''' <summary>
    ''' Opens the daily view at the date of the single selected row; no selection or several
    ''' selected rows do nothing.
    ''' </summary>
    Private Sub Mnu검색일별이동_Click(sender As Object, e As EventArgs) Handles Mnu검색일별이동.Click
        '이전에 선택한 그리드에서 행을 선택한다.
        If GrdFind.Rows.Count.ToString <> 0 Then
            If GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If
        If GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected) <> 1 Then Exit Sub

        Dim datDate As Date
        Dim i As Integer = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        Dim strDate As String = Trim(GrdFind.Item(2, i).Value)
        ' The month-memo branch and the general branch do the same thing; only an empty kind stops
        ' the jump.
        If Trim(GrdFind.Item(1, i).Value) = "월메모" Then
            ' The year is read from characters 1-4, the month from 6-7 and the day from 9-10, so
            ' separators are expected at positions 5 and 8. The pieces are joined as yyyy-MM-dd
            ' and converted to Date.
            datDate = Mid(strDate, 1, 4) & "-" & Mid(strDate, 6, 2) & "-" & Mid(strDate, 9, 2)
            ' The find form is hidden while the daily form is shown at that date.
            Visible = False
            frmDaily.Visible = True
            frmDaily.MCalen.SetDate(datDate)
            Exit Sub
        ElseIf Trim(GrdFind.Item(1, i).Value) = "" Then
            Exit Sub
        Else
            datDate = Mid(strDate, 1, 4) & "-" & Mid(strDate, 6, 2) & "-" & Mid(strDate, 9, 2)
            Visible = False
            frmDaily.Visible = True
            frmDaily.MCalen.SetDate(datDate)
            Exit Sub
        End If
    End Sub

    Private Sub GrdFind_DoubleClick(sender As Object, e As EventArgs) Handles GrdFind.DoubleClick
        ' Double-click edits through the same handler as the edit menu, with no sender, and only
        ' when at least one row is selected.
        If Not GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected) > 0 Then Exit Sub
        Mnu검색수정_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Keeps the visible columns filling the grid after the user drags a column edge in the header,
    ''' by letting the rightmost visible column absorb the difference.
    ''' </summary>
    Private Sub GrdFind_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GrdFind.ColumnWidthChanged
        ' Runs only after the form has fully loaded, not while columns are being reordered, only
        ' after a press in the header, and not in memo view.
        If Not iM폼완전실행이후 Then Exit Sub
        If iM검색칼럼순서조정 Then Exit Sub
        If Not Grd추진헤더클릭 Then Exit Sub
        If Mnu메모형보기.Checked Then Exit Sub
        Dim i As Integer
        Dim gridWidt As Integer = 0
        Dim dgvTmp As DataGridViewColumn = Nothing
        Dim maxX As Integer = 0
        Dim maxXd As Integer = -1
        Dim difWid As Integer
        ' Sums the visible widths and finds the visible column with the highest DisplayIndex,
        ' which is the rightmost on screen.
        For i = 0 To GrdFind.ColumnCount - 1
            If GrdFind.Columns(i).Visible Then
                gridWidt = gridWidt + GrdFind.Columns(i).Width
                If GrdFind.Columns(i).DisplayIndex > maxXd Then
                    dgvTmp = GrdFind.Columns(i)
                    maxXd = GrdFind.Columns(i).DisplayIndex
                End If
            End If
        Next
        ' The flag is cleared before widths change, so the ColumnWidthChanged events those changes
        ' raise stop at the guard and the adjustment runs once per drag.
        Grd추진헤더클릭 = False            '헤드더 클릭 외에는 칼럼 누적 폭 조정되지않음
        If Not gridWidt = GrdFind.Width Then
            difWid = GrdFind.Width - gridWidt
            ' The columns are narrower than the grid, so the last column grows by the gap.
            If difWid > 0 Then
                dgvTmp.Width += difWid
            Else
                ' The columns are too wide, so the last column shrinks by the excess but keeps 10
                ' extra. With grid 500, columns 600 and a last column of 200, it becomes 110. If
                ' the result would be negative (last column 50: 50+10-100=-40), the dragged column
                ' gives back 60 and the last column is set to 10, making the total exactly 500.
                If dgvTmp.Width + 10 + difWid < 0 Then
                    GrdFind.Columns(e.Column.Index).Width +=
                        difWid + (dgvTmp.Width - 10)
                    dgvTmp.Width = 10
                Else
                    dgvTmp.Width += 10 + difWid
                End If
            End If
        End If
    End Sub

    Private Sub GrdFind_MouseDown(sender As Object, e As MouseEventArgs) Handles GrdFind.MouseDown
        ' Each press resets the flag, so it describes only the most recent press when a width
        ' change follows.
        Grd추진헤더클릭 = False
        Dim hti As DataGridView.HitTestInfo = GrdFind.HitTest(e.X, e.Y)
        If hti.RowIndex = -1 Then           '--->0 : 첫번째줄
            '폭조정이 행없는 헤드더에서 일어났다
            '헤드더 이외에는 칼럼 누적 폭 조정되지않게 하기위해
            Grd추진헤더클릭 = True
        End If
    End Sub

    Private Sub btn기호_Click_1(sender As Object, e As EventArgs) Handles btn기호.Click
        Try
            ' Opens the symbol dialog modally, passing "통합검색" as the caller.
            frmGiho.ShowDialog(Me, "통합검색")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub rbtn완료검색_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn완료검색.CheckedChanged

    End Sub

    ''' <summary>
    ''' Sorts by column 11 in the direction rbtn정순 gives. Switching options raises this event and
    ''' the rbtn역순 one, so the grid is sorted twice to the same result. Any exception, such as a
    ''' grid with fewer than twelve columns, is ignored and the order stays as it was.
    ''' </summary>
    Private Sub rbtn정순_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn정순.CheckedChanged
        Try
            Dim col As DataGridViewColumn = GrdFind.Columns(11)
            Dim dir As ListSortDirection
            If rbtn정순.Checked Then
                dir = ListSortDirection.Ascending
            Else
                dir = ListSortDirection.Descending
            End If
            GrdFind.Sort(col, dir)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the rbtn정순 handler; the direction is read from rbtn정순, not from this
    ''' button.
    ''' </summary>
    Private Sub rbtn역순_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn역순.CheckedChanged
        Try
            Dim col As DataGridViewColumn = GrdFind.Columns(11)
            Dim dir As ListSortDirection
            If rbtn정순.Checked Then
                dir = ListSortDirection.Ascending
            Else
                dir = ListSortDirection.Descending
            End If
            GrdFind.Sort(col, dir)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Collects the id and kind of each selected schedule or to-do into the shared strMoveidArr,
    ''' then opens the category dialog with their count; memo rows are left out.
    ''' </summary>
    Private Sub Mnu검색카테고리변경_Click(sender As Object, e As EventArgs) Handles Mnu검색카테고리변경.Click
        Dim i As Short
        Dim k As Short
        Dim row_count As Integer
        Dim loopptr As Short
        Dim gridcount As Short

        Try
            '----그리드에서 선택되어진 행의 수를 알아낸다.
            row_count = GrdFind.Rows.Count

            If row_count.ToString = 0 Then
                MsgBox("카테고리 변경 할 선택된 일정이 없습니다.")
                Exit Sub
            Else
                '선택된 행이 존재하는가?
                If GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                    Exit Sub
                End If
            End If
            row_count = Me.GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)
            k = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim j As Short = GrdFind.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' A move leaves this shared array in its own shape; ReDim Preserve only grows the last dimension.
            Erase strMoveidArr
            loopptr = 0
            gridcount = -1
            For i = k To k + row_count - 1
                If loopptr = -1 Then
                    Exit For
                End If
                gridcount = GrdFind.Rows.GetNextRow(gridcount, DataGridViewElementStates.Selected)
                '----카테고리(추진)변경의 (행,id) 배열을 만든다.
                If Trim(GrdFind.Item(1, gridcount).Value) = "일정" Or
                        Trim(GrdFind.Item(1, gridcount).Value) = "추진" Then

                    ' Each match grows the second dimension by one. Selected rows 2 (schedule), 4
                    ' (day memo) and 5 (to-do) give a 2-by-2 array and a count of 2; with no match
                    ' the array stays erased and the count is 0.
                    ReDim Preserve strMoveidArr(1, loopptr)
                    strMoveidArr(0, loopptr) = Trim(GrdFind.Item(0, gridcount).Value)
                    strMoveidArr(1, loopptr) = Trim(GrdFind.Item(1, gridcount).Value)
                    loopptr = loopptr + 1
                End If
            Next
            frmCategoriChage.ShowDialog(Me, "통합검색", loopptr)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Only for column 5, loads the hovered record's full content from its table by id and shows it
    ''' as a tooltip wrapped by SetWidth at 630. Hovering other cells leaves the tooltip text
    ''' unchanged.
    ''' </summary>
    Private Sub GrdFind_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GrdFind.CellMouseEnter
        Dim iCol As Integer = e.ColumnIndex
        Dim iRow As Integer = e.RowIndex
        Dim strHarId As String
        Dim dr As OleDb.OleDbDataReader
        ' Hovering the header row clears the tooltip.
        If iRow = -1 Then
            ToolTipCell.SetToolTip(GrdFind, "")
            Exit Sub
        End If
        ' An empty (DBNull) cell clears the tooltip instead of querying.
        If IsDBNull(GrdFind.Item(iCol, iRow).Value) Then
            ToolTipCell.SetToolTip(GrdFind, "")
            Exit Sub
        End If
        ToolTipCell.Active = True
        If iCol = 5 Then
            strHarId = Trim(GrdFind.Item(0, iRow).Value)
            '-----------------------------------------
            If Not Db_Open_Plag Then DbOpen()
            If Trim(GrdFind.Item(1, iRow).Value) = "일정" Then
                dr = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(strHarId) & "'")
                If dr.Read() Then
                    ToolTipCell.SetToolTip(GrdFind, SetWidth(dr("f_일정내용"), GrdFind.Font, 630, "통합검색"))
                End If
                dr.Close()
            ElseIf Trim(GrdFind.Item(1, iRow).Value) = "추진" Then
                dr = db.ExecuteReader("Select f_추진내용 from T_TodoTask where str(f_id) = '" & Str(strHarId) & "'")
                If dr.Read() Then
                    ToolTipCell.SetToolTip(GrdFind, SetWidth(dr("f_추진내용"), GrdFind.Font, 630, "통합검색"))
                End If
                dr.Close()
            ElseIf Trim(GrdFind.Item(1, iRow).Value) = "일메모" Then
                dr = db.ExecuteReader("Select f_년월일, f_일메모 from T_Daymemo where str(f_id) = '" & Str(strHarId) & "'")
                If dr.Read Then
                    ' Memo text is stored with bare LF; converting it to CRLF lets the tooltip
                    ' break lines.
                    Dim strTmp As Object = Replace(dr("f_일메모"), vbLf, vbCrLf)
                    ToolTipCell.SetToolTip(GrdFind, SetWidth(strTmp, GrdFind.Font, 630, "통합검색"))
                End If
                dr.Close()
            ElseIf Trim(GrdFind.Item(1, iRow).Value) = "월메모" Then
                dr = db.ExecuteReader2("Select f_년월, f_월메모 from T_Monthmemo where str(f_id) = '" & Str(strHarId) & "'")
                If dr.Read() Then
                    Dim strTmp As Object = Replace(dr("f_월메모"), vbLf, vbCrLf)
                    ToolTipCell.SetToolTip(GrdFind, SetWidth(strTmp, GrdFind.Font, 630, "통합검색"))
                End If
                dr.Close()
            End If
            '-----------------------------------------
        End If
    End Sub

    Private Sub GrdFind_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GrdFind.CellMouseLeave
        ' Leaving a cell clears the tooltip, so content shown for column 5 does not linger over
        ' other cells.
        ToolTipCell.SetToolTip(GrdFind, "")
    End Sub

    Private Sub txtFind_TextChanged(sender As Object, e As EventArgs) Handles txtFind.TextChanged
        ' Typing in the first find box clears the other two, so a search starts from a single
        ' term.
        txtFind2.Text = ""
        txtFind3.Text = ""
    End Sub

    Private Sub txtFind2_TextChanged(sender As Object, e As EventArgs) Handles txtFind2.TextChanged

    End Sub

    Private Sub GrdFind_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdFind.CellContentClick

    End Sub

End Class
