' Soft-deletes selected rows of the task grid Grd할일 and the 추진사항 grid Grd추진사항 by replacing f_삭제여부
' '0' with a yyyyMMddHHmmss timestamp, and manages the 추진사항 grid's header and context-menu
' behaviour. Each delete asks for confirmation and marks rows one UPDATE at a time, then calls
' Save_DateHourUpdate and reloads the affected grids. The shared flag bln삭제중 stays True while a
' delete runs and is cleared in Finally. Database work first calls DbOpen whenever Db_Open_Plag is
' False, then goes through db. Mouse-up on the 추진사항 grid either saves column widths to T_Columnwv
' or fills the context menu from T_Columnwv, T_Option and T_Link, and content clicks in each
' grid's link column pass the cell to Process_Start_Link.
Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With one row selected, the id in column 0 is looked up in T_Task among rows whose f_삭제여부 is
    ''' still '0'; linked rows go to frmdeletemove, otherwise the row is stamped. With several rows
    ''' selected, each one is stamped in turn. Every path that reaches the end saves through
    ''' Save_DateHourUpdate, reloads the task, 특기사항 and today-alarm grids, and starts
    ''' BackgroundWorker2. The early Return and Exit Sub paths skip all of that.
    ''' </summary>
    Private Sub Mnu일정삭제_Click(sender As Object, e As EventArgs) Handles Mnu일정삭제.Click
        Try

            Dim Lngi As Integer, Str할일번호 As String, sht행번호 As Int16
            Dim strsql As String, strnow As String, j As Int16
            Dim hrd할일번호 As Integer
            Dim intRowCount As Integer = Grd할일.Rows.Count
            '데이터 없으면 종료
            If intRowCount.ToString = 0 Then
                MsgBox("삭제할 선택된 일정이 없습니다.")
                Return
            End If
            ' Raised for the whole handler; the Finally block clears it again, including after
            ' Return, Exit Sub and errors.
            bln삭제중 = True

            ' The branch below depends on the selected-row count rather than the current cell:
            ' exactly 1, more than 1, or 0. With none selected, the final Else exits without
            ' touching the database.
            hrd할일번호 = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If hrd할일번호 = 1 Then
                Str할일번호 = Trim(Grd할일(0, Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                sht행번호 = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' A row whose column 11 holds "Y" needs an extra Yes/No whose text opens with the
                ' first 20 characters of column 5. Answering No ends here, before any database
                ' work.
                If Trim(Grd할일(11, sht행번호).Value) = "Y" Then
                    If MsgBox(Microsoft.VisualBasic.Left(Grd할일(5, sht행번호).Value, 20) & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & "위의 일정을 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "삭제") = vbNo Then
                        Exit Sub
                    End If
                End If

                'Grd할일의 할일이 연결 할일이 있는지를 파악
                If Db_Open_Plag = False Then DbOpen()
                Dim readers As OleDb.OleDbDataReader
                ' The id is compared as text, through str() on the database side and Str() here.
                ' Only rows still marked '0' match, so a row already stamped is not found and the
                ' handler returns at the Else below without refreshing.
                readers = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(Str할일번호) & "' and f_삭제여부 = '0'")
                If readers.Read = True Then
                    ' A nonblank f_연결문자 means the row is tied to other rows; the link string is
                    ' copied out and the reader closed before the modal dialog runs.
                    If Trim(readers("f_연결문자")) <> "" Then
                        Dim Str연결문자, Str선택코드 As String
                        Str연결문자 = Trim(readers("f_연결문자"))
                        readers.Close()
                        Str선택코드 = Microsoft.VisualBasic.Left(Grd할일(5, sht행번호).Value, 20)
                        ' frmdeletemove receives the link string, the label "일정삭제", the
                        ' 20-character preview, the id and the calendar's selected date, and
                        ' handles the linked rows itself. After it closes, control falls through
                        ' to the save-and-refresh steps at the end.
                        frmdeletemove.ShowDialog(Me, Str연결문자, "일정삭제", Str선택코드, Str할일번호, MCalen.SelectionStart.Date) '연결된 일정들을 이동이냐 삭제냐를 물어보도록 한다. 전부 이동하면 어차피 삭제대기 상태라 삭제대기가 되는거다
                    Else
                        readers.Close()
                        If MsgBox("선택한 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "삭제") = vbYes Then
                            ' The deletion is a mark, not a row removal: f_삭제여부 goes from '0' to a
                            ' 14-digit yyyyMMddHHmmss stamp. A deletion at 14:05:09 ends in
                            ' "140509", and the row then drops out of the '0' filter used above.
                            strnow = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                            strsql = "Update T_Task set f_삭제여부 = '" & strnow & "'where str(f_id) = '" & Str(Str할일번호) & "'"
                            db.ExecuteNonQuery(strsql)
                        Else
                            Return
                        End If

                    End If
                Else
                    readers.Close()
                    Return
                End If

            ElseIf hrd할일번호 > 1 Then

                Dim int시작행번호, intlast행번호, hrd선택여러행(1) As Integer, sht순번 As Int16, sht선택여러행번호 As Int16
                int시작행번호 = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                intlast행번호 = Grd할일.Rows.GetLastRow(DataGridViewElementStates.Selected)
                ' Sized to exactly the selected count; the loop below fills it in ascending row
                ' order.
                ReDim hrd선택여러행(hrd할일번호 - 1)
                sht순번 = 0
                sht선택여러행번호 = -1
                ' GetNextRow starting from -1 returns the first selected row, and each later call
                ' returns the next one. Selecting rows 2, 5 and 7 fills the array with 2, 5, 7;
                ' the loop counter only limits the iterations to the selected count.
                For Lngi = int시작행번호 To int시작행번호 + hrd할일번호 - 1
                    If sht순번 = -1 Then Exit For
                    sht선택여러행번호 = Grd할일.Rows.GetNextRow(sht선택여러행번호, DataGridViewElementStates.Selected)
                    hrd선택여러행(sht순번) = sht선택여러행번호
                    sht순번 = sht순번 + 1
                Next
                ' One confirmation covers the whole batch, and its message includes the number of
                ' selected rows.
                If MsgBox("다중삭제를 선택하셨습니다." & vbCrLf & "다중삭제는 반복된 이전 이후의 다른 일정은 함께 휴지통에 버릴 수 없습니다." & vbCrLf & "반복된 이전 이후의 다른 일정을 휴지통에 버릴려면 일정 1건을 선택해 삭제하셔야 합니다." & vbCrLf & vbCrLf & "선택하신  " & hrd할일번호 & "개의 일정을 휴지통에 버리립니다." & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "삭제") = vbYes Then
                    If Db_Open_Plag = False Then DbOpen()
                    For Lngi = 0 To hrd할일번호 - 1
                        Str할일번호 = Trim(Grd할일(0, hrd선택여러행(Lngi)).Value)
                        ' A "Y" row stops the batch at that point. Rows earlier in the array are
                        ' already stamped and stay stamped; later rows are untouched. With 2, 5
                        ' and 7 selected and row 5 marked, only row 2 is deleted.
                        If Trim(Grd할일(11, hrd선택여러행(Lngi)).Value) = "Y" Then
                            MsgBox(Microsoft.VisualBasic.Left(Grd할일(5, hrd선택여러행(Lngi)).Value, 20) & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & "마지막 일정은 개별적으로 삭제하십시오. 삭제가 종료됩니다.")
                            ' Save_DateHourUpdate runs only if at least one row was stamped before
                            ' the stop. The grids are reloaded either way, because the Exit Sub
                            ' below skips the common ending.
                            If Lngi > 0 Then Call Save_DateHourUpdate()
                            Call Grd할일조회()
                            Call Grd특기사항조회()
                            FrmMain.Grd오늘알람조회()
                            Exit Sub
                        End If
                        ' Same timestamp mark as the single-row case, but computed per row, so
                        ' rows in one batch can differ in their seconds.
                        strnow = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strsql = "Update T_Task set f_삭제여부 = '" & strnow & "'where str(f_id) = '" & Str(Str할일번호) & "'"
                        db.ExecuteNonQuery(strsql)
                    Next
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            ' Reached after a single-row stamp, after frmdeletemove closes, or after a full batch;
            ' the three reloads pick up the new marks.
            Call Save_DateHourUpdate()
            Call Grd할일조회()
            Call Grd특기사항조회()
            FrmMain.Grd오늘알람조회()
            ' The inner Try swallows any failure to start the worker, such as the worker still
            ' running from an earlier call, so the deletion is not reported as failed.
            Try
                BackgroundWorker2.RunWorkerAsync()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            bln삭제중 = False
        End Try
    End Sub

    Private Sub Mnu추진추가_Click(sender As Object, e As EventArgs) Handles Mnu추진추가.Click
        Call Add추진사항()
    End Sub

    Private Sub Mnu추진수정_Click(sender As Object, e As EventArgs) Handles Mnu추진수정.Click
        Call Edit추진사항()
    End Sub

    ''' <summary>
    ''' Works like the multi-row task delete, but on T_Todotask and with no per-row check or
    ''' linked-row dialog. Every selected row is stamped after one confirmation, then
    ''' Save_DateHourUpdate and Grd추진사항조회 run.
    ''' </summary>
    Private Sub Mnu추진삭제_Click(sender As Object, e As EventArgs) Handles Mnu추진삭제.Click

        Try
            Dim Lngi As Int16, Str추진사항번호 As String, sht행번호 As Int16
            Dim strsql As String, strnow As String, j As Int16
            Dim hrd추진사항번호 As Integer, sht시작행번호, sht마지막행번호, hrd선택여러행(1) As Integer, sht순번, sht선택여러행번호 As Int16
            hrd추진사항번호 = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            sht시작행번호 = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            sht마지막행번호 = Grd추진사항.Rows.GetLastRow(DataGridViewElementStates.Selected)

            bln삭제중 = True

            ' Built before the count is checked. With nothing selected the array is empty, the
            ' loop bounds (-1 to -2) skip the loop, and the count test below exits.
            ReDim hrd선택여러행(hrd추진사항번호 - 1)
            sht순번 = 0
            sht선택여러행번호 = -1
            For Lngi = sht시작행번호 To sht시작행번호 + hrd추진사항번호 - 1
                If sht순번 = -1 Then Exit For
                sht선택여러행번호 = Grd추진사항.Rows.GetNextRow(sht선택여러행번호, DataGridViewElementStates.Selected)
                hrd선택여러행(sht순번) = sht선택여러행번호
                sht순번 = sht순번 + 1
            Next

            If hrd추진사항번호 > 0 Then

                If MsgBox("선택하신 " & hrd추진사항번호 & "개의 추진사항을 휴지통에 버리겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "삭제") = vbYes Then
                    If Db_Open_Plag = False Then DbOpen()
                    For Lngi = 0 To hrd추진사항번호 - 1
                        Str추진사항번호 = Trim(Grd추진사항(0, hrd선택여러행(Lngi)).Value)
                        ' Each row gets the yyyyMMddHHmmss mark in f_삭제여부 instead of '0', as for
                        ' tasks.
                        strnow = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strsql = "Update T_Todotask set f_삭제여부 = '" & strnow & "'where str(f_id) = '" & Str(Str추진사항번호) & "'"
                        db.ExecuteNonQuery(strsql)
                    Next
                    Call Save_DateHourUpdate()
                    Call Grd추진사항조회()
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            bln삭제중 = False
        End Try

    End Sub

    ''' <summary>
    ''' A left button on a spot with no row (HitTest RowIndex -1) saves column widths, and a right
    ''' button loads the context-menu state. Grd추진헤더클릭 is cleared on every mouse up, whichever
    ''' button.
    ''' </summary>
    Private Sub Grd추진사항_MouseUp(sender As Object, e As MouseEventArgs) Handles Grd추진사항.MouseUp
        Grd추진헤더클릭 = False
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Grd추진사항.HitTest(e.X, e.Y).RowIndex = -1 Then '좌측클릭시 헤더클릭인지 확인.
                    Dim str설정글자 As String
                    If Db_Open_Plag = False Then DbOpen()
                    ' Each width from column 1 to 8 is stored as a percentage of the grid width,
                    ' rounded to 2 decimals: 120 of 700 pixels gives 17.142… and then 17.14. Str
                    ' adds a leading space to positive numbers, which Trim removes. Column 0 is
                    ' not saved.
                    str설정글자 = "Update T_Columnwv set f_col1w = '" & Trim(Str(Math.Round(Grd추진사항.Columns(1).Width / Grd추진사항.Width * 100, 2))) & "',"
                    str설정글자 = str설정글자 & "f_col2w = '" & Trim(Str(Math.Round(Grd추진사항.Columns(2).Width / Grd추진사항.Width * 100, 2))) & "',"
                    str설정글자 = str설정글자 & "f_col3w = '" & Trim(Str(Math.Round(Grd추진사항.Columns(3).Width / Grd추진사항.Width * 100, 2))) & "',"
                    str설정글자 = str설정글자 & "f_col4w = '" & Trim(Str(Math.Round(Grd추진사항.Columns(4).Width / Grd추진사항.Width * 100, 2))) & "',"
                    str설정글자 = str설정글자 & "f_col5w = '" & Trim(Str(Math.Round(Grd추진사항.Columns(5).Width / Grd추진사항.Width * 100, 2))) & "',"
                    str설정글자 = str설정글자 & "f_col6w = '" & Trim(Str(Math.Round(Grd추진사항.Columns(6).Width / Grd추진사항.Width * 100, 2))) & "',"
                    str설정글자 = str설정글자 & "f_col7w = '" & Trim(Str(Math.Round(Grd추진사항.Columns(7).Width / Grd추진사항.Width * 100, 2))) & "',"
                    str설정글자 = str설정글자 & "f_col8w = '" & Trim(Str(Math.Round(Grd추진사항.Columns(8).Width / Grd추진사항.Width * 100, 2))) & "'"
                    str설정글자 = str설정글자 & "where f_name = '추진'"
                    db.ExecuteNonQuery(str설정글자)
                End If

            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then

                '우측버튼 클릭시이면 숨길 열의 설정 값을 가져옴
                If Db_Open_Plag = False Then DbOpen()
                Dim readers As OleDb.OleDbDataReader
                ' Each f_colNv equal to "1" checks the menu item for column N. If there is no '추진'
                ' row, the checks keep their earlier state.
                readers = db.ExecuteReader("Select * from T_Columnwv where f_name = '추진'")
                If readers.Read = True Then
                    Mnu추진우선순위.Checked = IIf(Trim(readers("f_col1v")) = "1", True, False)
                    Mnu추진카테고리.Checked = IIf(Trim(readers("f_col2v")) = "1", True, False)
                    Mnu추진내용.Checked = IIf(Trim(readers("f_col3v")) = "1", True, False)
                    Mnu추진시작일시.Checked = IIf(Trim(readers("f_col4v")) = "1", True, False)
                    Mnu추진예정일시.Checked = IIf(Trim(readers("f_col5v")) = "1", True, False)
                    Mnu추진완료.Checked = IIf(Trim(readers("f_col6v")) = "1", True, False)
                    Mnu추진상태.Checked = IIf(Trim(readers("f_col7v")) = "1", True, False)
                    Mnu추진링크.Checked = IIf(Trim(readers("f_col8v")) = "1", True, False)
                End If
                readers.Close()

                '추진사항 내용한줄 옵션 값 구하기
                readers = db.ExecuteReader("Select f_추진내용한줄,f_완료추진숨김,f_완료추진숨김일 from T_Option")
                If readers.Read = True Then
                    Mnu추진내용한줄.Checked = IIf(Trim(readers("f_추진내용한줄")) = "1", True, False)
                    Mnu완료숨김.Checked = IIf(Trim(readers("f_완료추진숨김")) = "1", True, False)
                    Mnu완료숨김.Text = "추진사항 완료시 숨김(완료 " & readers("f_완료추진숨김일") & "일후 부터)"
                End If
                readers.Close()

                ' The link-open item starts disabled and is enabled only when the first selected
                ' row has a nonblank column 8.
                Mnu추진링크연결.Enabled = False
                ' With no selection the row-dependent items are disabled. The five link items are
                ' hidden only when a row is selected, so otherwise they keep their last
                ' visibility.
                If Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected) < 1 Then
                    Mnu추진수정.Enabled = False
                    Mnu추진삭제.Enabled = False
                    Mnu추진완료표시.Enabled = False
                    Mnu추진글자굵게.Enabled = False
                Else
                    Mnu추진수정.Enabled = True
                    Mnu추진삭제.Enabled = True
                    Mnu추진완료표시.Enabled = True
                    Mnu추진글자굵게.Enabled = True
                    Mnu추진링크1.Visible = False
                    Mnu추진링크2.Visible = False
                    Mnu추진링크3.Visible = False
                    Mnu추진링크4.Visible = False
                    Mnu추진링크5.Visible = False
                    Dim sht행번호 As Int16, i As Int16, Str코드, Str전체링크() As String, Str파일명 As String
                    ' Only the first selected row is used, even when several are selected.
                    sht행번호 = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    If Grd추진사항.Rows(sht행번호).Cells(8).Value <> "" Then
                        i = 0
                        Mnu추진링크연결.Enabled = True
                        If Db_Open_Plag = False Then DbOpen()
                        Str코드 = Grd추진사항.Rows(sht행번호).Cells(0).Value
                        ' Links for this row's column 0 code in the '추진' group come back in f_순서
                        ' order.
                        readers = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(Str코드) & "' and  f_구분 = '추진' order by f_순서")

                        ' The first five links fill items 1 to 5: Text is the part after the last
                        ' backslash and Tag is the full trimmed path. "docs\plan\report.txt"
                        ' splits into three parts with UBound 2, so the text is "report.txt"; a
                        ' link without a backslash shows whole. Rows after the fifth are read but
                        ' ignored.
                        Do Until readers.Read = False
                            i = i + 1
                            If i = 1 Then
                                Str전체링크 = Split(Trim(readers("f_링크")), "\")
                                Str파일명 = Str전체링크(UBound(Str전체링크))
                                Mnu추진링크1.Text = Str파일명
                                Mnu추진링크1.Tag = Trim(readers("f_링크"))
                                Mnu추진링크1.Visible = True
                            ElseIf i = 2 Then
                                Str전체링크 = Split(Trim(readers("f_링크")), "\")
                                Str파일명 = Str전체링크(UBound(Str전체링크))
                                Mnu추진링크2.Text = Str파일명
                                Mnu추진링크2.Tag = Trim(readers("f_링크"))
                                Mnu추진링크2.Visible = True
                            ElseIf i = 3 Then
                                Str전체링크 = Split(Trim(readers("f_링크")), "\")
                                Str파일명 = Str전체링크(UBound(Str전체링크))
                                Mnu추진링크3.Text = Str파일명
                                Mnu추진링크3.Tag = Trim(readers("f_링크"))
                                Mnu추진링크3.Visible = True
                            ElseIf i = 4 Then
                                Str전체링크 = Split(Trim(readers("f_링크")), "\")
                                Str파일명 = Str전체링크(UBound(Str전체링크))
                                Mnu추진링크4.Text = Str파일명
                                Mnu추진링크4.Tag = Trim(readers("f_링크"))
                                Mnu추진링크4.Visible = True
                            ElseIf i = 5 Then
                                Str전체링크 = Split(Trim(readers("f_링크")), "\")
                                Str파일명 = Str전체링크(UBound(Str전체링크))
                                Mnu추진링크5.Text = Str파일명
                                Mnu추진링크5.Tag = Trim(readers("f_링크"))
                                Mnu추진링크5.Visible = True
                            End If
                        Loop
                        readers.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu특기사항관리_Click(sender As Object, e As EventArgs) Handles Mnu특기사항관리.Click
        frmHoliday.ShowDialog()
    End Sub

    Private Sub Grd추진사항_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd추진사항.CellContentClick
        Try
            ' RowIndex -1 is the column header. Only content clicks in column 8 with a nonblank
            ' value go to Process_Start_Link, and the cursor returns to an arrow after any content
            ' click in the rows.
            If e.RowIndex = -1 Then
                Return
            End If
            If e.ColumnIndex = 8 Then
                If Trim(Grd추진사항.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then
                    Call Process_Start_Link(Grd추진사항.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                End If
            End If
            Grd추진사항.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Grd할일_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd할일.CellContentClick
        Try
            If e.RowIndex = -1 Then
                Return
            End If
            ' Same as the 추진사항 grid handler, but the link column here is 9.
            If e.ColumnIndex = 9 Then
                If Trim(Grd할일.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then
                    Call Process_Start_Link(Grd할일.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                End If
            End If
            Grd할일.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


End Class
