' Keeps the search-results grid's column layout in step with the T_Columnwv row named '통합검색', and
' prepares the grid's right-click menu. The layout is applied once the form is shown. A left
' mouse-up outside the data rows writes the current widths back as percentages of the grid width,
' and the layout routine turns those percentages back into pixels. A right mouse-up sets the
' column-toggle checks from the same row, enables actions by the kind in column 1 of the selected
' row, and fills up to five link entries from T_Link. Memo view replaces the stored layout with a
' fixed one and stops widths from being saved, so the stored percentages survive while it is on.
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    '검색칼럼 그리드조정 이벤트일때 칼럼변경되면 생기는 이벤트 빈번하게 생겨 프로그램 리셋되므로 조정중일때는 생기는 이벤트 강제 중지코드
    ''' <summary>
    ''' Memo view shows only columns 1, 2 and 5 at a fixed 10/10/80 percent split. Otherwise
    ''' visibility and width come from the T_Columnwv row named '통합검색'.
    ''' </summary>
    Private Sub GrdFind칼럼넓이와보이기()
        ' The flag stays True only while columns are being changed. It is cleared on each way out:
        ' the memo-view early exit, the normal end and the Catch block.
        iM검색칼럼순서조정 = True
        Try
            If Mnu메모형보기.Checked = True Then
                With GrdFind
                    .Columns(1).Visible = True
                    .Columns(2).Visible = True
                    .Columns(3).Visible = False
                    .Columns(4).Visible = False
                    .Columns(5).Visible = True
                    .Columns(6).Visible = False
                    .Columns(7).Visible = False
                    .Columns(8).Visible = False
                    .Columns(9).Visible = False
                    .Columns(10).Visible = False
                    ' Widths follow the grid's current pixel width. For a 600-pixel grid this
                    ' gives 60, 60 and 480 pixels for columns 1, 2 and 5.
                    .Columns(1).Width = CInt(.Width * 0.1)
                    .Columns(2).Width = CInt(.Width * 0.1)
                    .Columns(5).Width = CInt(.Width * 0.8)
                End With
                iM검색칼럼순서조정 = False
                Exit Sub
            Else
                ' The database is opened on demand when the open flag is False.
                If Db_Open_Plag = False Then DbOpen()
                Dim RdInfo As OleDb.OleDbDataReader
                RdInfo = db.ExecuteReader2("Select * from T_Columnwv where f_name = '통합검색'")
                Try
                ' If there is no '통합검색' row, the grid keeps whatever visibility and widths it
                ' already has.
                If RdInfo.Read = True Then
                    With GrdFind
                        ' A column is visible only when the trimmed stored value is exactly "1".
                        ' Any other value, including blank, hides it.
                        .Columns(1).Visible = IIf(Trim(RdInfo!f_col1v) = "1", True, False)
                        .Columns(2).Visible = IIf(Trim(RdInfo!f_col2v) = "1", True, False)
                        .Columns(3).Visible = IIf(Trim(RdInfo!f_col3v) = "1", True, False)
                        .Columns(4).Visible = IIf(Trim(RdInfo!f_col4v) = "1", True, False)
                        .Columns(5).Visible = IIf(Trim(RdInfo!f_col5v) = "1", True, False)
                        .Columns(6).Visible = IIf(Trim(RdInfo!f_col6v) = "1", True, False)
                        .Columns(7).Visible = IIf(Trim(RdInfo!f_col7v) = "1", True, False)
                        .Columns(8).Visible = IIf(Trim(RdInfo!f_col8v) = "1", True, False)
                        .Columns(9).Visible = IIf(Trim(RdInfo!f_col9v) = "1", True, False)
                        .Columns(10).Visible = IIf(Trim(RdInfo!f_col10v) = "1", True, False)
                        ' Stored widths are percentages of the grid width, such as "12.5" on an
                        ' 800-pixel grid giving 100 pixels. Val turns a non-numeric value into 0.
                        ' A width below the column's MinimumWidth is rejected by DataGridView with
                        ' an exception, which lands in the outer Catch.
                        .Columns(1).Width = CInt(.Width * (Val(RdInfo!f_col1w) / 100))
                        .Columns(2).Width = CInt(.Width * (Val(RdInfo!f_col2w) / 100))
                        .Columns(3).Width = CInt(.Width * (Val(RdInfo!f_col3w) / 100))
                        .Columns(4).Width = CInt(.Width * (Val(RdInfo!f_col4w) / 100))
                        .Columns(5).Width = CInt(.Width * (Val(RdInfo!f_col5w) / 100))
                        .Columns(6).Width = CInt(.Width * (Val(RdInfo!f_col6w) / 100))
                        .Columns(7).Width = CInt(.Width * (Val(RdInfo!f_col7w) / 100))
                        .Columns(8).Width = CInt(.Width * (Val(RdInfo!f_col8w) / 100))
                        .Columns(9).Width = CInt(.Width * (Val(RdInfo!f_col9w) / 100))
                        .Columns(10).Width = CInt(.Width * (Val(RdInfo!f_col10w) / 100))
                    End With
                End If
                Finally
                ' The reader is closed in Finally, so it is released even when a column assignment
                ' throws partway through.
                RdInfo.Close()
                End Try
            End If
            iM검색칼럼순서조정 = False
        Catch ex As Exception
            iM검색칼럼순서조정 = False
            ' Errors that report as Err.Number 5 are passed over silently, while any other error
            ' is shown in a message box.
            If Err.Number <> 5 Then ' 파라메터 무효 ERROR
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Shown fires after the form is first displayed, so the percentages are applied against the
    ''' grid's displayed width.
    ''' </summary>
    Private Sub FrmFind_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '폼이 실행후 완륜되고 칼럼변경에서 저장하게 하기 위한것(이게 없으면 폼실행하는순간에 디비 칼럼조정함수 실행되면서 칼럼이벤트에서 update디비됨-나중에 칼럼0번 제자리로 돌려짐)
        iM폼완전실행이후 = True
        GrdFind칼럼넓이와보이기()
    End Sub
    ''' <summary>
    ''' When several rows are already selected, the handler exits so that selection is kept.
    ''' Otherwise a right-click on a data row makes that row the only selection, so the context menu
    ''' acts on the row under the pointer.
    ''' </summary>
    Private Sub GrdFind_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdFind.CellMouseDown
        Try
            If GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected) > 1 Then
                Exit Sub
            End If
            If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then
                GrdFind.ClearSelection()
                GrdFind.Rows(e.RowIndex).Selected = True
                GrdFind.Select()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub GrdFind_MouseUp(sender As Object, e As MouseEventArgs) Handles GrdFind.MouseUp
        Try
            ' This flag is cleared on every mouse-up, whichever button was used.
            Grd추진헤더클릭 = False
            If e.Button = MouseButtons.Left Then
                Dim iMhti = GrdFind.HitTest(e.X, e.Y)
                ' A RowIndex of -1 means the click was not on a data row, for example on the
                ' column headers after a column was resized. That is when the widths get saved.
                If iMhti.RowIndex = -1 Then
                    If GrdFind.RowCount = 0 Then
                        LblFindSu.Text = "현위치/총건수 : 0/0"
                    Else
                        LblFindSu.Text = "현위치/총건수 : " & GrdFind.CurrentRow.Index + 1 & "/" & GrdFind.RowCount
                    End If
                    ' In memo view the fixed split is not saved, so the stored user layout is left
                    ' untouched.
                    If Mnu메모형보기.Checked = True Then Exit Sub
                    If Db_Open_Plag = False Then DbOpen()
                    Dim Sql As String
                    ' Each width is saved as a text percentage rounded to two places. For example,
                    ' 100 pixels on a 750-pixel grid gives 13.33. Str puts a leading space before
                    ' positive numbers, which Trim removes. All ten columns are written, hidden
                    ' ones included, and GrdFind칼럼넓이와보이기 reads the values back with Val.
                    Sql = "Update T_Columnwv set f_col1w = '" & Trim(Str(Math.Round((GrdFind.Columns(1).Width / GrdFind.Width) * 100, 2))) & "',f_col2w = '" & Trim(Str(Math.Round((GrdFind.Columns(2).Width / GrdFind.Width) * 100, 2))) & "',f_col3w = '" & Trim(Str(Math.Round((GrdFind.Columns(3).Width / GrdFind.Width) * 100, 2))) & "',f_col4w = '" & Trim(Str(Math.Round((GrdFind.Columns(4).Width / GrdFind.Width) * 100, 2))) & "',f_col5w = '" & Trim(Str(Math.Round((GrdFind.Columns(5).Width / GrdFind.Width) * 100, 2))) & "',f_col6w = '" & Trim(Str(Math.Round((GrdFind.Columns(6).Width / GrdFind.Width) * 100, 2))) & "',f_col7w = '" & Trim(Str(Math.Round((GrdFind.Columns(7).Width / GrdFind.Width) * 100, 2))) & "',f_col8w = '" & Trim(Str(Math.Round((GrdFind.Columns(8).Width / GrdFind.Width) * 100, 2))) & "',f_col9w = '" & Trim(Str(Math.Round((GrdFind.Columns(9).Width / GrdFind.Width) * 100, 2))) & "',f_col10w = '" & Trim(Str(Math.Round((GrdFind.Columns(10).Width / GrdFind.Width) * 100, 2))) & "'where f_name = '통합검색'"
                    db.ExecuteNonQuery(Sql)
                End If
            ElseIf e.Button = MouseButtons.Right Then
                ' The one-line option comes from the INI file and defaults to True when the key is
                ' missing.
                Mnu검색내용한줄.Checked = CBool(ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True"))
                If Mnu메모형보기.Checked = True Then
                    Mnu검색칼럼선택.Enabled = False
                Else
                    Mnu검색칼럼선택.Enabled = True
                End If
                If Db_Open_Plag = False Then DbOpen()
                Dim RdInfo As OleDb.OleDbDataReader
                RdInfo = db.ExecuteReader("Select * from T_Columnwv where f_name = '통합검색'")
                Try
                If RdInfo.Read = True Then
                    ' Each menu check mirrors the stored visibility flag of columns 1 to 10, in
                    ' the same order the layout routine uses.
                    Mnu종류.Checked = IIf(Trim(RdInfo!f_col1v) = "1", True, False)
                    Mnu일자.Checked = IIf(Trim(RdInfo!f_col2v) = "1", True, False)
                    Mnu시간.Checked = IIf(Trim(RdInfo!f_col3v) = "1", True, False)
                    Mnu카테고리.Checked = IIf(Trim(RdInfo!f_col4v) = "1", True, False)
                    Mnu내용.Checked = IIf(Trim(RdInfo!f_col5v) = "1", True, False)
                    Mnu알람.Checked = IIf(Trim(RdInfo!f_col6v) = "1", True, False)
                    Mnu예고.Checked = IIf(Trim(RdInfo!f_col7v) = "1", True, False)
                    Mnu완료.Checked = IIf(Trim(RdInfo!f_col8v) = "1", True, False)
                    Mnu반복기간.Checked = IIf(Trim(RdInfo!f_col9v) = "1", True, False)
                    Mnu참여자.Checked = IIf(Trim(RdInfo!f_col10v) = "1", True, False)
                End If
                Finally
                RdInfo.Close()
                End Try
                ' The link submenu starts disabled and is enabled only once at least one link row
                ' is read.
                Mnu검색링크.Enabled = False '링크우선 일단 메뉴사용False해놓고
                ' With no selected row, every row action is disabled and the link lookup is
                ' skipped.
                If GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected) < 1 Then
                    Mnu검색수정.Enabled = False
                    Mnu검색삭제.Enabled = False
                    Mnu검색완료표시.Enabled = False
                    Mnu검색인쇄.Enabled = False
                    Mnu검색일별이동.Enabled = False
                    Exit Sub
                End If
                '점메뉴 수정,삭제, 검색링크 사용가능설정부분
                If Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then
                    Mnu검색수정.Enabled = True
                    Mnu검색삭제.Enabled = True
                    Mnu검색완료표시.Enabled = True '삽입취소될수있음 단 추진에서
                    Mnu검색인쇄.Enabled = True '삽입취소될수있음 단 추진에서
                    Mnu검색일별이동.Enabled = True
                ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then
                    Mnu검색수정.Enabled = True
                    Mnu검색삭제.Enabled = True
                    Mnu검색완료표시.Enabled = True '삽입취소될수있음 단 추진에서
                    Mnu검색인쇄.Enabled = True '삽입취소될수있음 단 추진에서
                    Mnu검색일별이동.Enabled = False
                Else
                    Mnu검색수정.Enabled = True
                    Mnu검색삭제.Enabled = True
                    Mnu검색완료표시.Enabled = False '삽입취소될수있음 단 추진에서
                    Mnu검색인쇄.Enabled = True '삽입취소될수있음 단 추진에서
                    Mnu검색일별이동.Enabled = True
                    Exit Sub
                End If
                ' All five entries are hidden first, so links left over from a previously clicked
                ' row do not show.
                Mnu검색링크1.Visible = False
                Mnu검색링크2.Visible = False
                Mnu검색링크3.Visible = False
                Mnu검색링크4.Visible = False
                Mnu검색링크5.Visible = False
                Dim iMRows As Int16 = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Dim iMCount As Int16 = 0
                Dim iMLink As String '-        dsdsd\20130116.pdf 형태
                ' Cell 0 holds the record code that is matched against T_Link, and cell 1 holds
                ' the kind.
                Dim iM코드 As String = GrdFind.Rows(iMRows).Cells(0).Value
                Dim iM구분 As String = GrdFind.Rows(iMRows).Cells(1).Value
                If iM구분 = "일정" Then
                    ' Both sides of the code comparison go through str. Rows come back in f_순서
                    ' order, so the first five in that order fill the five slots.
                    RdInfo = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(iM코드) & "' and  f_구분 = '일정' order by f_순서")
                ElseIf iM구분 = "추진" Then
                    RdInfo = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(iM코드) & "' and  f_구분 = '추진' order by f_순서")
                End If
                Try
                Do While RdInfo.Read
                    ' Rows beyond the fifth are still counted but change no menu entry.
                    iMCount += 1
                    If iMCount = 1 Then
                        ' The entry text is the last backslash-separated segment, and Tag keeps
                        ' the full trimmed path. For example, "folder\plan.pdf" shows as
                        ' "plan.pdf".
                        Dim iMLink_Temp() As String = Split(Trim(RdInfo!f_링크), "\")
                        iMLink = iMLink_Temp(UBound(iMLink_Temp))
                        Mnu검색링크1.Text = iMLink
                        Mnu검색링크1.Tag = Trim(RdInfo!f_링크)
                        Mnu검색링크.Enabled = True
                        Mnu검색링크1.Visible = True
                    ElseIf iMCount = 2 Then
                        Dim iMLink_Temp() As String = Split(Trim(RdInfo!f_링크), "\")
                        iMLink = iMLink_Temp(UBound(iMLink_Temp))
                        Mnu검색링크2.Text = iMLink
                        Mnu검색링크2.Tag = Trim(RdInfo!f_링크)
                        Mnu검색링크.Enabled = True
                        Mnu검색링크2.Visible = True
                    ElseIf iMCount = 3 Then
                        Dim iMLink_Temp() As String = Split(Trim(RdInfo!f_링크), "\")
                        iMLink = iMLink_Temp(UBound(iMLink_Temp))
                        Mnu검색링크3.Text = iMLink
                        Mnu검색링크3.Tag = Trim(RdInfo!f_링크)
                        Mnu검색링크.Enabled = True
                        Mnu검색링크3.Visible = True
                    ElseIf iMCount = 4 Then
                        Dim iMLink_Temp() As String = Split(Trim(RdInfo!f_링크), "\")
                        iMLink = iMLink_Temp(UBound(iMLink_Temp))
                        Mnu검색링크4.Text = iMLink
                        Mnu검색링크4.Tag = Trim(RdInfo!f_링크)
                        Mnu검색링크.Enabled = True
                        Mnu검색링크4.Visible = True
                    ElseIf iMCount = 5 Then
                        Dim iMLink_Temp() As String = Split(Trim(RdInfo!f_링크), "\")
                        iMLink = iMLink_Temp(UBound(iMLink_Temp))
                        Mnu검색링크5.Text = iMLink
                        Mnu검색링크5.Tag = Trim(RdInfo!f_링크)
                        Mnu검색링크.Enabled = True
                        Mnu검색링크5.Visible = True
                    End If
                Loop
                Finally
                RdInfo.Close()
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu새로고침_Click(sender As Object, e As EventArgs) Handles Mnu새로고침.Click
        Grd통합검색()
    End Sub

    Private Sub GrdFind_SelectionChanged(sender As Object, e As EventArgs) Handles GrdFind.SelectionChanged
        If GrdFind.RowCount = 0 Then
            LblFindSu.Text = "현위치/총건수 : 0/0"
        Else
            ' The label shows the current row as a 1-based position against the total row count,
            ' such as 3/20.
            LblFindSu.Text = "현위치/총건수 : " & GrdFind.CurrentRow.Index + 1 & "/" & GrdFind.RowCount
        End If
    End Sub

End Class
