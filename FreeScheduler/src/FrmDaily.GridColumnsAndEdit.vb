' Restores and saves the column layout of the two grids on the daily form, and opens the add and
' edit dialogs for their rows. Column order is stored in T_Option as a string of two-digit display
' indexes. Visibility and widths come from the T_Columnwv row for each grid name, with widths
' given as a percentage of the grid width. While a stored order is being applied, iM추진칼럼순서조정 and
' iM할일칼럼순서조정 are set so the change handlers ignore those moves. A calendar date change reloads
' every date-dependent view through ChangeDate_View.
Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

    Private Sub Grd추진칼럼순서조정()
        Try
            ' Setting DisplayIndex below raises ColumnDisplayIndexChanged, and this flag makes
            ' that handler return without writing the order straight back to T_Option.
            iM추진칼럼순서조정 = True
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            Dim DrRes As System.Data.OleDb.OleDbDataReader
            DrRes = db.ExecuteReader2("Select f_추진란표시순서 from T_Option")
            If DrRes.Read Then
                With Grd추진사항
                    ' Column n takes the two characters starting at position n*2+1. For a stored
                    ' value beginning "0300", column 0 gets display index 3 and column 1 gets
                    ' display index 0.
                    .Columns.Item(0).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 1, 2))
                    .Columns.Item(1).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 3, 2))
                    .Columns.Item(2).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 5, 2))
                    .Columns.Item(3).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 7, 2))
                    .Columns.Item(4).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 9, 2))
                    .Columns.Item(5).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 11, 2))
                    .Columns.Item(6).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 13, 2))
                    .Columns.Item(7).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 15, 2))
                    .Columns.Item(8).DisplayIndex = Val(Mid$(DrRes.Item("f_추진란표시순서"), 17, 2))
                End With
            End If
            DrRes.Close()
            ' The flag is cleared on both the normal path and the error path, so later moves the
            ' user makes are saved again.
            If iM추진칼럼순서조정 = True Then
                iM추진칼럼순서조정 = False
            End If
        Catch ex As Exception
            If iM추진칼럼순서조정 = True Then
                iM추진칼럼순서조정 = False
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Public Sub Grd추진칼럼넓이와보이기()
        ' This does nothing until the form has fully loaded. The grid's Width is only meaningful
        ' by then, and it is the base for the percentages.
        If iM폼완전실행이후 = True Then     '(있으므로) 다른번에 조회해서 사용
            Try
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                Dim DrRes As System.Data.OleDb.OleDbDataReader
                DrRes = db.ExecuteReader2("Select * from T_Columnwv where f_name = '추진'")
                If DrRes.Read Then
                    With Grd추진사항
                        ' Only columns 1 to 8 are set here. Column 0 keeps its designer visibility
                        ' and width, and a stored value of exactly "1" after trimming means
                        ' visible.
                        .Columns.Item(1).Visible = IIf(Trim$(DrRes.Item("f_col1v")) = "1", True, False)
                        .Columns.Item(2).Visible = IIf(Trim$(DrRes.Item("f_col2v")) = "1", True, False)
                        .Columns.Item(3).Visible = IIf(Trim$(DrRes.Item("f_col3v")) = "1", True, False)
                        .Columns.Item(4).Visible = IIf(Trim$(DrRes.Item("f_col4v")) = "1", True, False)
                        .Columns.Item(5).Visible = IIf(Trim$(DrRes.Item("f_col5v")) = "1", True, False)
                        .Columns.Item(6).Visible = IIf(Trim$(DrRes.Item("f_col6v")) = "1", True, False)
                        .Columns.Item(7).Visible = IIf(Trim$(DrRes.Item("f_col7v")) = "1", True, False)
                        .Columns.Item(8).Visible = IIf(Trim$(DrRes.Item("f_col8v")) = "1", True, False)
                        ' Widths are percentages of the whole grid width. For an 800-pixel grid
                        ' and f_col1w of 25, column 1 becomes 800 * 0.25 = 200 pixels.
                        .Columns.Item(1).Width = .Width * (Val(DrRes.Item("f_col1w")) / 100)
                        .Columns.Item(2).Width = .Width * (Val(DrRes.Item("f_col2w")) / 100)
                        .Columns.Item(3).Width = .Width * (Val(DrRes.Item("f_col3w")) / 100)
                        .Columns.Item(4).Width = .Width * (Val(DrRes.Item("f_col4w")) / 100)
                        .Columns.Item(5).Width = .Width * (Val(DrRes.Item("f_col5w")) / 100)
                        .Columns.Item(6).Width = .Width * (Val(DrRes.Item("f_col6w")) / 100)
                        .Columns.Item(7).Width = .Width * (Val(DrRes.Item("f_col7w")) / 100)
                        .Columns.Item(8).Width = .Width * (Val(DrRes.Item("f_col8w")) / 100)
                    End With
                End If
                DrRes.Close()
            Catch ex As Exception
                ' VB error number 5 is dropped without a message. Every other failure is shown to
                ' the user.
                If Err.Number <> 5 Then
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Restores the task grid's column order from f_일정란표시순서, two digits per column (columns 0-11).
    ''' </summary>
    Private Sub Grd할일칼럼순서조정()
        Try
            iM할일칼럼순서조정 = True
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            Dim DrRes As System.Data.OleDb.OleDbDataReader
            Dim i As Integer
            DrRes = db.ExecuteReader2("Select f_일정란표시순서 from T_Option")
            If DrRes.Read Then
                ' This uses the same two-digits-per-column layout as the 추진 grid, but for twelve
                ' columns. Column 11 reads characters 23 and 24.
                For i = 0 To 11
                    Grd할일.Columns.Item(i).DisplayIndex = Val(Mid$(DrRes.Item("f_일정란표시순서"), i * 2 + 1, 2))
                Next
            End If
            DrRes.Close()
            iM할일칼럼순서조정 = False
        Catch ex As Exception
            iM할일칼럼순서조정 = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides columns 1-10 of the task grid and sizes them from the '일정' row of T_Columnwv
    ''' (widths in percent of the grid width), once the form has fully loaded.
    ''' </summary>
    Public Sub Grd할일칼럼넓이와보이기()
        If iM폼완전실행이후 = True Then
            Try
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                Dim DrRes As System.Data.OleDb.OleDbDataReader
                Dim i As Integer
                DrRes = db.ExecuteReader2("Select * from T_Columnwv where f_name = '일정'")
                If DrRes.Read Then
                    With Grd할일
                        ' Visibility and width are set in two separate passes over columns 1 to
                        ' 10. Column 0 is left as it is.
                        For i = 1 To 10
                            .Columns.Item(i).Visible = IIf(Trim$(DrRes.Item("f_col" & i & "v")) = "1", True, False)
                        Next
                        For i = 1 To 10
                            .Columns.Item(i).Width = .Width * (Val(DrRes.Item("f_col" & i & "w")) / 100)
                        Next
                    End With
                End If
                DrRes.Close()
            Catch ex As Exception
                If Err.Number <> 5 Then
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                End If
            End Try
        End If
    End Sub
    Private Sub Add추진사항()
        ' False with an empty id opens the dialog in add mode.
        frmTodoadd.ShowDialog(Me, False, "")
    End Sub
    Private Sub Edit추진사항()
        Dim Id As String
        ' An empty grid, or a grid with no selected row, leaves the dialog unopened.
        If Grd추진사항.Rows.Count.ToString = 0 Then Exit Sub
        If Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) <> -1 Then
            ' The record id is taken from column 0 of the first selected row, whatever that
            ' column's current display position is.
            Id = Trim$(Grd추진사항.Item(0, Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            frmTodoadd.ShowDialog(Me, True, Id)  '수정 입력은 True
        End If
    End Sub
    Private Sub MCalen_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MCalen.DateChanged
        ' The calendar and its panel keep the default colour only when today is selected. Any
        ' other date gets a different background as a visual cue.
        If MCalen.SelectionStart.Date = Now.Date Then
            MCalen.BackColor = Color.FromArgb(-1)
            PnlCalen.BackColor = Color.FromArgb(-1)
        Else
            MCalen.BackColor = Color.FromArgb("-128")
            PnlCalen.BackColor = Color.FromArgb("-128")
        End If
        ' Reloading happens only when the date really changed and the form has finished loading.
        ' ChangeDate_View records the new date, so a repeated event for the same day does nothing.
        If Str이전날짜 <> MCalen.SelectionStart.Date Then
            If iM폼완전실행이후 = True Then
                Try
                    BackgroundWorker2.RunWorkerAsync()
                    ChangeDate_View()
                Catch ex As Exception
                    ' If the background worker cannot start, for example because it is still busy,
                    ' the views are still refreshed.
                    ChangeDate_View()
                End Try
            End If
        End If

    End Sub
    Public Sub ChangeDate_View()
        Try
            ' Both remembered values are stored before the queries run, so the DateChanged check
            ' and other code see the new date even if a query fails.
            Str이전날짜 = MCalen.SelectionStart.Date
            Str달력이전시작날짜 = MCalen.GetDisplayRange(True).Start.Date
            Grd할일조회()
            Grd특기사항조회()
            DayMemo조회()
            MonthMemo조회()
            Grd추진사항조회()
            FrmMain.Grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
    Private Sub PnlCalen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlCalen.Resize
        If iM폼완전실행이후 = True Then
            CalenSize()
        End If
    End Sub
    Public Sub CalenSize()
        Dim Col As Short = 1, Row As Short = 1
        ' This is the number of whole calendar months that fit in the panel, at least one. For
        ' example, a 500-pixel panel with MCalen_W of 220 gives floor(2.27) = 2 columns.
        Col = Math.Max(1, Math.Floor(PnlCalen.Width / MCalen_W))
        Row = Math.Max(1, Math.Floor(PnlCalen.Height / MCalen_H))
        MCalen.CalendarDimensions = New Size(Col, Row)
        ' After the month grid changes, the calendar's width changes too. Its left edge is
        ' recomputed to centre it horizontally.
        MCalen.Left = (PnlCalen.Width - MCalen.Width) / 2
    End Sub
    Private Sub Grd추진사항_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Grd추진사항.ColumnDisplayIndexChanged
        Try
            Dim Str추진칼럼, Str추진칼럼SQL As String
            If iM폼완전실행이후 = False Then Exit Sub
            ' These events come from Grd추진칼럼순서조정 restoring the stored order, not from the user, so
            ' they are not saved.
            If iM추진칼럼순서조정 = True Then Exit Sub
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            'T_옵션 필드 9개만 들어옴
            Str추진칼럼 = Format$(Grd추진사항.Columns.Item(0).DisplayIndex, "00")
            Str추진칼럼 = Str추진칼럼 & Format$(Grd추진사항.Columns.Item(1).DisplayIndex, "00")
            Str추진칼럼 = Str추진칼럼 & Format$(Grd추진사항.Columns.Item(2).DisplayIndex, "00")
            Str추진칼럼 = Str추진칼럼 & Format$(Grd추진사항.Columns.Item(3).DisplayIndex, "00")
            Str추진칼럼 = Str추진칼럼 & Format$(Grd추진사항.Columns.Item(4).DisplayIndex, "00")
            Str추진칼럼 = Str추진칼럼 & Format$(Grd추진사항.Columns.Item(5).DisplayIndex, "00")
            Str추진칼럼 = Str추진칼럼 & Format$(Grd추진사항.Columns.Item(6).DisplayIndex, "00")
            Str추진칼럼 = Str추진칼럼 & Format$(Grd추진사항.Columns.Item(7).DisplayIndex, "00")
            Str추진칼럼 = Str추진칼럼 & Format$(Grd추진사항.Columns.Item(8).DisplayIndex, "00")
            ' After the nine real columns, the string is padded with the fixed two-digit values 10
            ' to 27.
            Str추진칼럼 = Str추진칼럼 & "101112131415161718192021222324252627"
            Str추진칼럼SQL = "Update T_Option set f_추진란표시순서 = '" & Str추진칼럼 & "'"
            db.ExecuteNonQuery(Str추진칼럼SQL)
            Save_DateHourUpdate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Grd추진사항_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd추진사항.DoubleClick
        ' With no selected row the double-click adds a record. Otherwise it edits the first
        ' selected one.
        If Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
            Add추진사항()
        Else
            If Grd추진사항.Rows.Count.ToString = 0 Then
                Add추진사항()
            Else
                Edit추진사항()
            End If
        End If
    End Sub
    Private Sub Mnu일정추가_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu일정추가.Click
        Add일정()
    End Sub
    Private Sub Mnu일정수정_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu일정수정.Click
        Edit일정()
    End Sub
    Private Sub Grd할일_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd할일.ColumnHeaderMouseClick
    End Sub

    Private Sub Grd할일_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Grd할일.ColumnWidthChanged
        If iM폼완전실행이후 = False Then Exit Sub
        If iM할일칼럼순서조정 = True Then Exit Sub
        ' This runs only for a width change that follows a header click. The flag is cleared
        ' before any widths are adjusted, so the ColumnWidthChanged events caused here return
        ' early.
        If Grd할일헤더클릭 = False Then Exit Sub

        Dim Sum넓이 As Integer = 0
        Dim Moveobj As DataGridViewColumn = Nothing
        Dim i As Integer = 0
        Dim Mdi As Integer = -1
        ' This sums the widths of the visible columns and finds the one shown last, meaning the
        ' visible column with the highest DisplayIndex. That column absorbs any difference from
        ' the grid width.
        For i = 0 To Grd할일.ColumnCount - 1
            If Grd할일.Columns.Item(i).Visible = True Then
                Sum넓이 += Grd할일.Columns.Item(i).Width
                If Grd할일.Columns.Item(i).DisplayIndex > Mdi Then
                    Moveobj = Grd할일.Columns.Item(i)
                    Mdi = Grd할일.Columns.Item(i).DisplayIndex
                End If
            End If
        Next
        Grd할일헤더클릭 = False
        If Sum넓이 <> Grd할일.Width Then
            Dim Dif As Integer = 0
            Dif = Grd할일.Width - Sum넓이
            If Dif > 0 Then
                ' For example, a 600-pixel grid with visible columns totalling 560 widens the last
                ' column by 40.
                Moveobj.Width += Dif  '마지막오브젝트 증가
            Else
                ' For example, with a grid of 600, a total of 650 and a last column of 100, Dif is
                ' -50 and 100+10-50 = 60, so the else branch sets the last column to 60.
                If Moveobj.Width + 10 + Dif < 0 Then
                    ' For example, with a last column of 20 and Dif of -50, 20+10-50 is negative.
                    ' The resized column changes by -50+20-10 = -40, and the last column is pinned
                    ' at 10.
                    Grd할일.Columns.Item(e.Column.Index).Width = Grd할일.Columns.Item(e.Column.Index).Width + Dif + Moveobj.Width - 10   '정말 더 좁아야 되면 이전 칼럼넓이에서 그 차이 만큼도 좁이다.
                    Moveobj.Width = 10
                Else
                    Moveobj.Width += 10 + Dif  '마지막오브젝트 증가  +10은 더 갖다 대면...
                End If
            End If
        End If
    End Sub

    Private Sub Grd할일_DoubleClick(sender As Object, e As EventArgs) Handles Grd할일.DoubleClick
        ' This follows the same add-or-edit choice as the 추진 grid's double-click.
        If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
            Add일정()
        Else
            If Grd할일.Rows.Count.ToString = 0 Then
                Add일정()
            Else
                Edit일정()
            End If
        End If
    End Sub
    Private Sub Add일정()
        Try
            ' The new task is preset to the date selected in the calendar. The three empty strings
            ' mean no link string, no edit mode and no id.
            frmTaskadd.ShowDialog(Me, "", "", "", MCalen.SelectionStart.Date)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub Edit일정()
        Dim iMid As String
        Try
            If Grd할일.Rows.Count.ToString = 0 Then Exit Sub
            '부분선택 되었지만 속성이 선택은 안되어 있는것 확인
            If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            iMid = Trim$(Grd할일.Item(0, Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            ' The id is read from column 0 of the first selected row, just as in Edit추진사항.
            Edit일정frmTaskAddShow(iMid)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Public Sub Edit일정frmTaskAddShow(iMid As String)
        Dim DrRes As System.Data.OleDb.OleDbDataReader
        Dim str예약문자 As String = "0"
        Dim MsgBoxYou As String
        Try
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' Only a task row that is not deleted is looked up. If no row matches, the method
            ' exits without opening the dialog.
            DrRes = db.ExecuteReader("Select f_연결문자 from T_Task where str(f_id) = '" & Str$(iMid) & "' and f_삭제여부 = '0'")
            If DrRes.Read Then
                ' A blank link string is treated as "0", meaning not part of a repeat series.
                If Trim$(DrRes.Item("f_연결문자")) = "" Then
                    str예약문자 = "0"  '언제부턴가 로딩은 정확한데 널이 나옴.
                Else
                    str예약문자 = DrRes.Item("f_연결문자")
                End If
                DrRes.Close()
            Else
                DrRes.Close()
                Exit Sub
            End If

            ' This is a string comparison, so any link value that sorts after "0" is treated as a
            ' repeat series.
            If str예약문자 > "0" Then
                MsgBoxYou = MsgBox("반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf & "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf & "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", MsgBoxStyle.YesNoCancel)

                ' No opens the dialog in mode "1", which edits only this task. Yes uses mode "2",
                ' which edits it together with the repeats after it. Cancel opens nothing.
                If MsgBoxYou = MsgBoxResult.No Then
                    frmTaskadd.ShowDialog(Me, str예약문자, "1", iMid, MCalen.SelectionStart.Date)
                ElseIf MsgBoxYou = MsgBoxResult.Yes Then
                    frmTaskadd.ShowDialog(Me, str예약문자, "2", iMid, MCalen.SelectionStart.Date)
                Else
                    Exit Sub
                End If
            Else
                ' Tasks that are not in a series open in mode "0".
                frmTaskadd.ShowDialog(Me, str예약문자, "0", iMid, MCalen.SelectionStart.Date)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
End Class
