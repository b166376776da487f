' Loads, saves and lays out the address grid GrdJuso and the detail controls beside it. Column
' visibility and widths are read from two rows of T_Columnwv: 주소록1 drives grid columns 1–13 and
' 주소록2 drives columns 14–25. Column order is written back to T_JusoOption as one string of
' two-digit display indexes. The Resize handler places the tab control and the grid according to
' two extend checkboxes, then sizes each control inside the tab from the tab's width. Both
' database paths open the connection on demand through the shared Db_Open_Plag flag and do nothing
' until iM폼완전실행이후 is True.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the saved visibility and width settings to the grid columns, but only after the form
    ''' has fully started; before that the call returns without touching the grid.
    ''' </summary>
    Public Sub GrdJuso칼럼넓이와보이기()
        If iM폼완전실행이후 = True Then
            Dim Reader As OleDb.OleDbDataReader = Nothing
            Try
                ' Opens the shared connection only when the flag says it is not already open.
                If Db_Open_Plag = False Then Call DbOpen()

                ' Each matching row overwrites the settings for its column range, so if a name
                ' appears more than once, the last row read wins.
                Reader = db.ExecuteReader("Select * from T_Columnwv where f_name = '주소록1' or f_name = '주소록2'")
                Do While Reader.Read
                    ' Column 0 is never set here, so its visibility and width stay as designed.
                    If Reader("f_name") = "주소록1" Then
                        With GrdJuso
                            ' A column is shown only when the trimmed text is exactly "1"; "0", a
                            ' blank or any other text hides it.
                            .Columns(1).Visible = IIf(Trim(Reader("f_col1v")) = "1", True, False)
                            .Columns(2).Visible = IIf(Trim(Reader("f_col2v")) = "1", True, False)
                            .Columns(3).Visible = IIf(Trim(Reader("f_col3v")) = "1", True, False)
                            .Columns(4).Visible = IIf(Trim(Reader("f_col4v")) = "1", True, False)
                            .Columns(5).Visible = IIf(Trim(Reader("f_col5v")) = "1", True, False)
                            .Columns(6).Visible = IIf(Trim(Reader("f_col6v")) = "1", True, False)
                            .Columns(7).Visible = IIf(Trim(Reader("f_col7v")) = "1", True, False)
                            .Columns(8).Visible = IIf(Trim(Reader("f_col8v")) = "1", True, False)
                            .Columns(9).Visible = IIf(Trim(Reader("f_col9v")) = "1", True, False)
                            .Columns(10).Visible = IIf(Trim(Reader("f_col10v")) = "1", True, False)
                            .Columns(11).Visible = IIf(Trim(Reader("f_col11v")) = "1", True, False)
                            .Columns(12).Visible = IIf(Trim(Reader("f_col12v")) = "1", True, False)
                            .Columns(13).Visible = IIf(Trim(Reader("f_col13v")) = "1", True, False)

                            ' Val reads the leading number of the text, so "120px" gives 120 and
                            ' non-numeric text gives 0. A width below the column's minimum makes
                            ' the setter throw, and the exception skips every setting after it.
                            .Columns(1).Width = Val(Reader("f_col1w"))
                            .Columns(2).Width = Val(Reader("f_col2w"))
                            .Columns(3).Width = Val(Reader("f_col3w"))
                            .Columns(4).Width = Val(Reader("f_col4w"))
                            .Columns(5).Width = Val(Reader("f_col5w"))
                            .Columns(6).Width = Val(Reader("f_col6w"))
                            .Columns(7).Width = Val(Reader("f_col7w"))
                            .Columns(8).Width = Val(Reader("f_col8w"))
                            .Columns(9).Width = Val(Reader("f_col9w"))
                            .Columns(10).Width = Val(Reader("f_col10w"))
                            .Columns(11).Width = Val(Reader("f_col11w"))
                            .Columns(12).Width = Val(Reader("f_col12w"))
                            .Columns(13).Width = Val(Reader("f_col13w"))
                        End With

                    ElseIf Reader("f_name") = "주소록2" Then
                        ' The 주소록2 row reuses the same field names shifted by 13: f_col1 sets
                        ' column 14 and f_col12 sets column 25. Its f_col13 fields are not read.
                        With GrdJuso
                            .Columns(14).Visible = IIf(Trim(Reader("f_col1v")) = "1", True, False)
                            .Columns(15).Visible = IIf(Trim(Reader("f_col2v")) = "1", True, False)
                            .Columns(16).Visible = IIf(Trim(Reader("f_col3v")) = "1", True, False)
                            .Columns(17).Visible = IIf(Trim(Reader("f_col4v")) = "1", True, False)
                            .Columns(18).Visible = IIf(Trim(Reader("f_col5v")) = "1", True, False)
                            .Columns(19).Visible = IIf(Trim(Reader("f_col6v")) = "1", True, False)
                            .Columns(20).Visible = IIf(Trim(Reader("f_col7v")) = "1", True, False)
                            .Columns(21).Visible = IIf(Trim(Reader("f_col8v")) = "1", True, False)
                            .Columns(22).Visible = IIf(Trim(Reader("f_col9v")) = "1", True, False)
                            .Columns(23).Visible = IIf(Trim(Reader("f_col10v")) = "1", True, False)
                            .Columns(24).Visible = IIf(Trim(Reader("f_col11v")) = "1", True, False)
                            .Columns(25).Visible = IIf(Trim(Reader("f_col12v")) = "1", True, False)

                            .Columns(14).Width = Val(Reader("f_col1w"))
                            .Columns(15).Width = Val(Reader("f_col2w"))
                            .Columns(16).Width = Val(Reader("f_col3w"))
                            .Columns(17).Width = Val(Reader("f_col4w"))
                            .Columns(18).Width = Val(Reader("f_col5w"))
                            .Columns(19).Width = Val(Reader("f_col6w"))
                            .Columns(20).Width = Val(Reader("f_col7w"))
                            .Columns(21).Width = Val(Reader("f_col8w"))
                            .Columns(22).Width = Val(Reader("f_col9w"))
                            .Columns(23).Width = Val(Reader("f_col10w"))
                            .Columns(24).Width = Val(Reader("f_col11w"))
                            .Columns(25).Width = Val(Reader("f_col12w"))
                        End With
                    End If
                Loop
                ' The IsClosed check in Finally keeps this reader from being closed a second time.
                Reader.Close()

            Catch ex As Exception
                ' Errors with VB error number 5 are swallowed silently; any other error is shown
                ' in a message box titled with the form caption.
                If Err.Number <> 5 Then
                    MsgBox(ex.Message, vbExclamation, Me.Text)
                End If
            Finally
                ' Releases the reader when an exception left it open mid-loop.
                If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Right-extend hides the detail side and gives the grid the whole form width less 27.
    ''' Otherwise the grid takes what the tab control leaves. For example, a form width of 1000 with
    ''' neither box checked gives a tab width of 480 and a grid width of 493.
    ''' </summary>
    Private Sub frmJusoMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If chkRightExtend.Checked = True Then
            TCtrlJuso.Visible = False
            Lbl입력일.Visible = False
            pnl버튼.Visible = False
            GrdJuso.Width = Me.Width - 27
        Else
            TCtrlJuso.Visible = True
            Lbl입력일.Visible = True
            pnl버튼.Visible = True
            GrdJuso.Width = (Me.Width - TCtrlJuso.Width) - 27
        End If

        ' Left-extend is tested after right-extend, so when both are checked the grid is fixed at
        ' 296 and the tab control is shown again, taking the remaining width.
        If chkLeftExtend.Checked = True Then
            GrdJuso.Width = 296
            TCtrlJuso.Visible = True
            Lbl입력일.Visible = True
            pnl버튼.Visible = True
            TCtrlJuso.Width = (Me.Width - GrdJuso.Width) - 27
        ElseIf chkRightExtend.Checked = False Then
            ' Default layout, with neither box checked: the tab width is fixed at 480 and the grid
            ' fills the rest.
            TCtrlJuso.Width = 480
            GrdJuso.Width = (Me.Width - TCtrlJuso.Width) - 27
        End If

        ' The tab control is right-aligned with a 13-pixel margin (1000 − 480 − 13 = 507 in the
        ' example above). The date label and button panel align to its right edge.
        TCtrlJuso.Left = (Me.Width - TCtrlJuso.Width) - 13
        Lbl입력일.Left = (TCtrlJuso.Left + TCtrlJuso.Width) - Lbl입력일.Width - 2
        pnl버튼.Left = (TCtrlJuso.Left + TCtrlJuso.Width) - pnl버튼.Width - 5

        ' Controls inside the tab are placed from TCtrlJuso.Width rather than the form width, so
        ' they follow the tab's right edge.
        PBSajin.Left = (TCtrlJuso.Width - PBSajin.Width) - 15
        btn사진추가.Left = (TCtrlJuso.Width - PBSajin.Width) - 35
        btn사진삭제.Left = (TCtrlJuso.Width - PBSajin.Width) - 35
        Lbl사진없음.Left = PBSajin.Left + 2
        btn그룹명관리.Left = (PBSajin.Left - btn그룹명관리.Width) - 35

        ' Fields beside the photo stop left of it. With a tab width of 480 and a photo width of
        ' 100, txt성명 gets a width of 253 and cmb그룹 gets 220.
        cmb그룹.Width = (TCtrlJuso.Width - PBSajin.Width) - 160
        txt성명.Width = (TCtrlJuso.Width - PBSajin.Width) - 127
        txt직책.Width = (TCtrlJuso.Width - PBSajin.Width) - 127
        txt회사명.Width = (TCtrlJuso.Width - PBSajin.Width) - 127
        txt부서.Width = (TCtrlJuso.Width - PBSajin.Width) - 127
        txt자택전화.Width = (TCtrlJuso.Width - txt자택전화.Left) - 15
        txt팩스.Width = (TCtrlJuso.Width - txt팩스.Left) - 15

        btn인터넷이동.Left = (TCtrlJuso.Width - btn인터넷이동.Width) - 15
        ' The homepage and email boxes end 2 pixels before their trailing buttons, which sit 15
        ' pixels from the edge.
        txt홈페이지.Width = (TCtrlJuso.Width - txt홈페이지.Left - (btn인터넷이동.Width)) - 17
        btnMail.Left = (TCtrlJuso.Width - btnMail.Width) - 15
        txt이메일.Width = (TCtrlJuso.Width - txt이메일.Left - btnMail.Width) - 17

        txt자택주소1.Width = (TCtrlJuso.Width - txt자택주소1.Left) - 15
        txt자택주소2.Width = (TCtrlJuso.Width - txt자택주소2.Left) - 15
        txt회사주소1.Width = (TCtrlJuso.Width - txt회사주소1.Left) - 15
        txt회사주소2.Width = (TCtrlJuso.Width - txt회사주소2.Left) - 15
        txt사용자1.Width = (TCtrlJuso.Width - txt사용자1.Left) - 15
        txt사용자3.Width = (TCtrlJuso.Width - txt사용자3.Left) - 15
        txt사용자5.Width = (TCtrlJuso.Width - txt사용자5.Left) - 15

        pnl메모2.Width = (TCtrlJuso.Width - pnl메모2.Left) - 15
        Pnl메모.Width = (TCtrlJuso.Width - Pnl메모.Left) - 15

        btn날짜.Left = (TCtrlJuso.Width - btn날짜.Width) - 15
        grdiLjung.Width = (TCtrlJuso.Width - grdiLjung.Left) - 15
        chk반복일정하나만.Left = (TCtrlJuso.Width - chk반복일정하나만.Width) - 15
        ' This places the one-line checkbox 20 pixels to the left of chk반복일정하나만. Chk6Month shares
        ' its left edge, so the two line up in one column.
        chk일정내용한줄표시.Left = (TCtrlJuso.Width - chk반복일정하나만.Width - chk일정내용한줄표시.Width) - 35
        Chk6Month.Left = chk일정내용한줄표시.Left

        ' Vertical layout: the navigation panel sits directly under the grid, and the refresh
        ' panel overlaps the navigation panel by one pixel. The button panel sits just below the
        ' tab control.
        GrdJuso.Height = Me.Height - 130
        pnl탐색.Top = GrdJuso.Top + GrdJuso.Height
        pnl새로고침.Top = (pnl탐색.Top + pnl탐색.Height) - 1
        TCtrlJuso.Height = Me.Height - 104
        pnl메모2.Height = (TCtrlJuso.Height - pnl메모2.Top) - 30
        pnl버튼.Top = (TCtrlJuso.Top + TCtrlJuso.Height) + 0

        Pnl메모.Height = (TCtrlJuso.Height - Pnl메모.Top) - 35
        grdiLjung.Height = Me.Height - 165
    End Sub

    Private Sub GrdJuso_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdJuso.CellMouseDown

    End Sub

    ''' <summary>
    ''' Saves the grid's column order. It is skipped before startup completes and while iMJuso칼럼순서조정
    ''' is True, so reordering done while that flag is set is not written back.
    ''' </summary>
    Private Sub GrdJuso_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GrdJuso.ColumnDisplayIndexChanged
        Try
            If iM폼완전실행이후 = False Then Exit Sub
            If iMJuso칼럼순서조정 = True Then Exit Sub

            If Db_Open_Plag = False Then Call DbOpen()

            Dim a As String
            Dim query As String

            ' Columns 0–25 each add their DisplayIndex as two digits, column 0 first. For example,
            ' display indexes 0, 2 and 1 for columns 0–2 give "000201".
            a = Format(GrdJuso.Columns(0).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(1).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(2).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(3).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(4).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(5).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(6).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(7).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(8).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(9).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(10).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(11).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(12).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(13).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(14).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(15).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(16).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(17).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(18).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(19).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(20).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(21).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(22).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(23).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(24).DisplayIndex, "00")
            a = a & Format(GrdJuso.Columns(25).DisplayIndex, "00")
            ' A fixed suffix fills slots 26 through 33 in natural order, making a 68-character
            ' string that covers 34 slots.
            a = a & "2627282930313233"
            ' The update has no WHERE clause, so every row of T_JusoOption receives the same order
            ' string.
            query = "Update T_JusoOption set f_주소란표시순서 = '" & a & "'"
            db.ExecuteNonQuery(query)

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub

    Private Sub GrdJuso_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdJuso.CellContentClick
        Try
            ' Clicks on the header row arrive with RowIndex −1 and are ignored.
            If e.RowIndex = -1 Then Exit Sub

            ' Only column 10 is treated as a link, and blank or whitespace-only values are not
            ' passed to Process_Start_Link.
            If e.ColumnIndex = 10 Then
                If Trim(GrdJuso.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then
                    Call Process_Start_Link(GrdJuso.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                End If
            End If
            ' The cursor is reset to the arrow after any data-row click, whether or not a link was
            ' opened.
            GrdJuso.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub

End Class
