' Handles the address grid's column menus and saves the form's own position and size. A click on
' any column menu item shows or hides one GrdJuso column, then writes the visibility of grid
' columns 1–25 into the two T_Columnwv rows, 주소록1 and 주소록2, as '1' or '0'. The reset item rewrites
' the display order in T_JusoOption and every width and visible flag in T_Columnwv, then calls
' GrdJuso칼럼순서조정 and GrdJuso칼럼넓이와보이기 in that order. Move and resize events write the window's
' location and size to the INI file once iM폼완전실행이후 is True. A KeyPress handler shared by two date
' boxes inserts dots as the user types.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Imports ADOX

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One handler serves all 25 column menu items, and it tells them apart by Name. Each name maps
    ''' to a fixed grid column index from 2 to 25, except Mnu성명, which maps to none. The database is
    ''' opened first when Db_Open_Plag is False, because every click ends in two writes through db.
    ''' </summary>
    Private Sub Mnu그룹_Click(sender As System.Object, e As System.EventArgs) Handles Mnu그룹.Click, Mnu성명.Click, Mnu직책.Click, Mnu회사명.Click, Mnu부서.Click, Mnu회사전화.Click, Mnu자택전화.Click, Mnu휴대폰.Click, Mnu팩스.Click, Mnu홈페이지.Click, Mnu이메일.Click, Mnu생일.Click, Mnu기념일.Click, Mnu회사우편.Click, Mnu회사주소1.Click, Mnu회사주소2.Click, Mnu자택우편.Click, Mnu자택주소1.Click, Mnu자택주소2.Click, Mnu사용자1.Click, Mnu사용자2.Click, Mnu사용자3.Click, Mnu사용자4.Click, Mnu사용자5.Click, Mnu사용자6.Click
        Try
            '데이타 베이스 open
            If Db_Open_Plag = False Then DbOpen()
            '체크 클릭
            With CType(sender, ToolStripMenuItem)
                ' Checked is read as it stands when the click arrives. An unchecked item shows its
                ' column and a checked item hides it.
                If .Checked = False Then
                    ' Mnu성명 matches here but changes nothing, so grid column 1 keeps its current
                    ' visibility. Its state is still written to f_col1v below.
                    If .Name = "Mnu성명" Then
                    ElseIf .Name = "Mnu휴대폰" Then
                        GrdJuso.Columns(2).Visible = True
                    ElseIf .Name = "Mnu회사명" Then
                        GrdJuso.Columns(3).Visible = True
                    ElseIf .Name = "Mnu그룹" Then
                        GrdJuso.Columns(4).Visible = True
                    ElseIf .Name = "Mnu직책" Then
                        GrdJuso.Columns(5).Visible = True
                    ElseIf .Name = "Mnu부서" Then
                        GrdJuso.Columns(6).Visible = True
                    ElseIf .Name = "Mnu회사전화" Then
                        GrdJuso.Columns(7).Visible = True
                    ElseIf .Name = "Mnu자택전화" Then
                        GrdJuso.Columns(8).Visible = True
                    ElseIf .Name = "Mnu팩스" Then
                        GrdJuso.Columns(9).Visible = True
                    ElseIf .Name = "Mnu홈페이지" Then
                        GrdJuso.Columns(10).Visible = True
                    ElseIf .Name = "Mnu이메일" Then
                        GrdJuso.Columns(11).Visible = True
                    ElseIf .Name = "Mnu생일" Then
                        GrdJuso.Columns(12).Visible = True
                    ElseIf .Name = "Mnu기념일" Then
                        GrdJuso.Columns(13).Visible = True
                    ElseIf .Name = "Mnu회사우편" Then
                        GrdJuso.Columns(14).Visible = True
                    ElseIf .Name = "Mnu회사주소1" Then
                        GrdJuso.Columns(15).Visible = True
                    ElseIf .Name = "Mnu회사주소2" Then
                        GrdJuso.Columns(16).Visible = True
                    ElseIf .Name = "Mnu자택우편" Then
                        GrdJuso.Columns(17).Visible = True
                    ElseIf .Name = "Mnu자택주소1" Then
                        GrdJuso.Columns(18).Visible = True
                    ElseIf .Name = "Mnu자택주소2" Then
                        GrdJuso.Columns(19).Visible = True
                    ElseIf .Name = "Mnu사용자1" Then
                        GrdJuso.Columns(20).Visible = True
                    ElseIf .Name = "Mnu사용자2" Then
                        GrdJuso.Columns(21).Visible = True
                    ElseIf .Name = "Mnu사용자3" Then
                        GrdJuso.Columns(22).Visible = True
                    ElseIf .Name = "Mnu사용자4" Then
                        GrdJuso.Columns(23).Visible = True
                    ElseIf .Name = "Mnu사용자5" Then
                        GrdJuso.Columns(24).Visible = True
                    ElseIf .Name = "Mnu사용자6" Then
                        GrdJuso.Columns(25).Visible = True
                    End If
                Else
                    ' This branch uses the same name-to-index map as the show branch. The two
                    ' lists must be kept in step, or one item would show one column and hide a
                    ' different one.
                    If .Name = "Mnu성명" Then
                    ElseIf .Name = "Mnu휴대폰" Then
                        GrdJuso.Columns(2).Visible = False
                    ElseIf .Name = "Mnu회사명" Then
                        GrdJuso.Columns(3).Visible = False
                    ElseIf .Name = "Mnu그룹" Then
                        GrdJuso.Columns(4).Visible = False
                    ElseIf .Name = "Mnu직책" Then
                        GrdJuso.Columns(5).Visible = False
                    ElseIf .Name = "Mnu부서" Then
                        GrdJuso.Columns(6).Visible = False
                    ElseIf .Name = "Mnu회사전화" Then
                        GrdJuso.Columns(7).Visible = False
                    ElseIf .Name = "Mnu자택전화" Then
                        GrdJuso.Columns(8).Visible = False
                    ElseIf .Name = "Mnu팩스" Then
                        GrdJuso.Columns(9).Visible = False
                    ElseIf .Name = "Mnu홈페이지" Then
                        GrdJuso.Columns(10).Visible = False
                    ElseIf .Name = "Mnu이메일" Then
                        GrdJuso.Columns(11).Visible = False
                    ElseIf .Name = "Mnu생일" Then
                        GrdJuso.Columns(12).Visible = False
                    ElseIf .Name = "Mnu기념일" Then
                        GrdJuso.Columns(13).Visible = False
                    ElseIf .Name = "Mnu회사우편" Then
                        GrdJuso.Columns(14).Visible = False
                    ElseIf .Name = "Mnu회사주소1" Then
                        GrdJuso.Columns(15).Visible = False
                    ElseIf .Name = "Mnu회사주소2" Then
                        GrdJuso.Columns(16).Visible = False
                    ElseIf .Name = "Mnu자택우편" Then
                        GrdJuso.Columns(17).Visible = False
                    ElseIf .Name = "Mnu자택주소1" Then
                        GrdJuso.Columns(18).Visible = False
                    ElseIf .Name = "Mnu자택주소2" Then
                        GrdJuso.Columns(19).Visible = False
                    ElseIf .Name = "Mnu사용자1" Then
                        GrdJuso.Columns(20).Visible = False
                    ElseIf .Name = "Mnu사용자2" Then
                        GrdJuso.Columns(21).Visible = False
                    ElseIf .Name = "Mnu사용자3" Then
                        GrdJuso.Columns(22).Visible = False
                    ElseIf .Name = "Mnu사용자4" Then
                        GrdJuso.Columns(23).Visible = False
                    ElseIf .Name = "Mnu사용자5" Then
                        GrdJuso.Columns(24).Visible = False
                    ElseIf .Name = "Mnu사용자6" Then
                        GrdJuso.Columns(25).Visible = False
                    End If

                End If
                ' Every column from 1 to 25 is rewritten after each click, not only the one that
                ' changed, so both stored rows mirror the grid as it now stands.
                Dim K As String
                ' Row 주소록1 holds grid columns 1–13 in f_col1v through f_col13v, one to one.
                K = "Update T_Columnwv set f_col1v = '" & VB.IIf(GrdJuso.Columns(1).Visible = True, "1", "0") & "',"
                K = K + "f_col2v = '" & VB.IIf(GrdJuso.Columns(2).Visible = True, "1", "0") & "',"
                K = K + "f_col3v = '" & VB.IIf(GrdJuso.Columns(3).Visible = True, "1", "0") & "',"
                K = K + "f_col4v = '" & VB.IIf(GrdJuso.Columns(4).Visible = True, "1", "0") & "',"
                K = K + "f_col5v = '" & VB.IIf(GrdJuso.Columns(5).Visible = True, "1", "0") & "',"
                K = K + "f_col6v = '" & VB.IIf(GrdJuso.Columns(6).Visible = True, "1", "0") & "',"
                K = K + "f_col7v = '" & VB.IIf(GrdJuso.Columns(7).Visible = True, "1", "0") & "',"
                K = K + "f_col8v = '" & VB.IIf(GrdJuso.Columns(8).Visible = True, "1", "0") & "',"
                K = K + "f_col9v = '" & VB.IIf(GrdJuso.Columns(9).Visible = True, "1", "0") & "',"
                K = K + "f_col10v = '" & VB.IIf(GrdJuso.Columns(10).Visible = True, "1", "0") & "',"
                K = K + "f_col11v = '" & VB.IIf(GrdJuso.Columns(11).Visible = True, "1", "0") & "',"
                K = K + "f_col12v = '" & VB.IIf(GrdJuso.Columns(12).Visible = True, "1", "0") & "',"
                K = K + "f_col13v = '" & VB.IIf(GrdJuso.Columns(13).Visible = True, "1", "0") & "'"
                K = K & "where f_name = '주소록1'"
                ' If this first update throws, control jumps to the catch and the 주소록2 row is not
                ' written in this click.
                db.ExecuteNonQuery(K)

                ' Row 주소록2 holds grid columns 14–25 shifted down by 13. For example, grid column
                ' 18 goes to f_col5v (18 − 13 = 5). This update does not touch f_col13v of this
                ' row.
                K = "Update T_Columnwv set f_col1v = '" & VB.IIf(GrdJuso.Columns(14).Visible = True, "1", "0") & "',"
                K = K + "f_col2v = '" & VB.IIf(GrdJuso.Columns(15).Visible = True, "1", "0") & "',"
                K = K + "f_col3v = '" & VB.IIf(GrdJuso.Columns(16).Visible = True, "1", "0") & "',"
                K = K + "f_col4v = '" & VB.IIf(GrdJuso.Columns(17).Visible = True, "1", "0") & "',"
                K = K + "f_col5v = '" & VB.IIf(GrdJuso.Columns(18).Visible = True, "1", "0") & "',"
                K = K + "f_col6v = '" & VB.IIf(GrdJuso.Columns(19).Visible = True, "1", "0") & "',"
                K = K + "f_col7v = '" & VB.IIf(GrdJuso.Columns(20).Visible = True, "1", "0") & "',"
                K = K + "f_col8v = '" & VB.IIf(GrdJuso.Columns(21).Visible = True, "1", "0") & "',"
                K = K + "f_col9v = '" & VB.IIf(GrdJuso.Columns(22).Visible = True, "1", "0") & "',"
                K = K + "f_col10v = '" & VB.IIf(GrdJuso.Columns(23).Visible = True, "1", "0") & "',"
                K = K + "f_col11v = '" & VB.IIf(GrdJuso.Columns(24).Visible = True, "1", "0") & "',"
                K = K + "f_col12v = '" & VB.IIf(GrdJuso.Columns(25).Visible = True, "1", "0") & "'"
                K = K + "where f_name = '주소록2'"
                db.ExecuteNonQuery(K)
            End With
        Catch ex As Exception
            ' The error is shown with the form's caption as the title. Any column visibility
            ' already changed above stays as it is.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub


    Private Sub Mnu칼럼초기화_Click(sender As System.Object, e As System.EventArgs) Handles Mnu칼럼초기화.Click
        Try
            Dim H As String
            ' Answering No leaves before the database is opened or anything is written.
            If MsgBox("변경된 칼럼 선택 및 순서를 초기화 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "초기화") = MsgBoxResult.No Then Exit Sub

            '데이타 베이스 open
            If Db_Open_Plag = False Then DbOpen()

            ' Two characters per entry, counting 00, 01 and so on up to 35 in ascending order.
            ' That gives 36 entries in plain sequence.
            Const NewOrder As String = "000102030405060708091011121314151617181920212223242526272829303132333435"
            ' There is no WHERE clause, so every row of T_JusoOption receives this order.
            H = "Update T_JusoOption set f_주소란표시순서 = '" & NewOrder & "'"
            db.ExecuteNonQuery(H)

            ' This width is written into every f_colNw field, and it is stored as text like the
            ' visible flags.
            Const Cnt As String = "100"

            H = "Update T_Columnwv set f_col1w = '" & Cnt & "',"
            H = H + "f_col2w = '" & Cnt & "',"
            H = H + "f_col3w = '" & Cnt & "',"
            H = H + "f_col4w = '" & Cnt & "',"
            H = H + "f_col5w = '" & Cnt & "',"
            H = H + "f_col6w = '" & Cnt & "',"
            H = H + "f_col7w = '" & Cnt & "',"
            H = H + "f_col8w = '" & Cnt & "',"
            H = H + "f_col9w = '" & Cnt & "',"
            H = H + "f_col10w = '" & Cnt & "',"
            H = H + "f_col11w = '" & Cnt & "',"
            H = H + "f_col12w = '" & Cnt & "',"
            H = H + "f_col13w = '" & Cnt & "',"
            H = H + "f_col1v = '1',"
            H = H + "f_col2v = '1',"
            H = H + "f_col3v = '1',"
            H = H + "f_col4v = '1',"
            H = H + "f_col5v = '1',"
            H = H + "f_col6v = '1',"
            H = H + "f_col7v = '1',"
            H = H + "f_col8v = '1',"
            H = H + "f_col9v = '1',"
            H = H + "f_col10v = '1',"
            H = H + "f_col11v = '1',"
            H = H + "f_col12v = '1',"
            H = H + "f_col13v = '1'"
            ' Row 주소록1 is reset to 13 widths and 13 visible flags, matching grid columns 1–13.
            H = H + "where f_name = '주소록1'"

            db.ExecuteNonQuery(H)

            ' Row 주소록2 gets widths f_col1w through f_col12w only, matching its twelve grid
            ' columns. Its visible flags still run from f_col1v to f_col13v.
            H = "Update T_Columnwv set f_col1w = '" & Cnt & "',"
            H = H + "f_col2w = '" & Cnt & "',"
            H = H + "f_col3w = '" & Cnt & "',"
            H = H + "f_col4w = '" & Cnt & "',"
            H = H + "f_col5w = '" & Cnt & "',"
            H = H + "f_col6w = '" & Cnt & "',"
            H = H + "f_col7w = '" & Cnt & "',"
            H = H + "f_col8w = '" & Cnt & "',"
            H = H + "f_col9w = '" & Cnt & "',"
            H = H + "f_col10w = '" & Cnt & "',"
            H = H + "f_col11w = '" & Cnt & "',"
            H = H + "f_col12w = '" & Cnt & "',"
            H = H + "f_col1v = '1',"
            H = H + "f_col2v = '1',"
            H = H + "f_col3v = '1',"
            H = H + "f_col4v = '1',"
            H = H + "f_col5v = '1',"
            H = H + "f_col6v = '1',"
            H = H + "f_col7v = '1',"
            H = H + "f_col8v = '1',"
            H = H + "f_col9v = '1',"
            H = H + "f_col10v = '1',"
            H = H + "f_col11v = '1',"
            H = H + "f_col12v = '1',"
            H = H + "f_col13v = '1'"
            H = H + "where f_name = '주소록2'"
            ' The two grid routines after this line run only when all three updates succeed. An
            ' exception skips them and goes straight to the message box.
            db.ExecuteNonQuery(H)

            '칼럼 순서와 넓이를 조절한다.
            GrdJuso칼럼순서조정()

            '칼럼 넓이 및 보이기
            GrdJuso칼럼넓이와보이기()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the window location to INI section fsched as JusoPoX and JusoPoY. Moves raised while
    ''' iM폼완전실행이후 is False are ignored. Minimized and maximized states are skipped too, so only a
    ''' normal window's location is stored.
    ''' </summary>
    Private Sub frmJusoMain_Move(sender As System.Object, e As System.EventArgs) Handles Me.Move
        If iM폼완전실행이후 Then
            If Me.WindowState = FormWindowState.Minimized Then Exit Sub
            If Me.WindowState = FormWindowState.Maximized Then Exit Sub
            If Me.WindowState = FormWindowState.Normal Then
                WriteIni(IniFileName, "fsched", "JusoPoX", Me.Location.X)
                WriteIni(IniFileName, "fsched", "JusoPoY", Me.Location.Y)
            End If
        Else
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' This uses the same gating as the move handler. Once Minimized and Maximized are ruled out,
    ''' only the Normal state remains, so the normal window's Width and Height are what end up in
    ''' JusoWidth and JusoHeight.
    ''' </summary>
    Private Sub frmJusoMain_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged
        If iM폼완전실행이후 Then
            If Me.WindowState = FormWindowState.Minimized Then Exit Sub
            If Me.WindowState = FormWindowState.Maximized Then Exit Sub

            WriteIni(IniFileName, "fsched", "JusoWidth", Me.Width)
            WriteIni(IniFileName, "fsched", "JusoHeight", Me.Height)

        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' KeyPress fires before the typed character is inserted. When the text already has 4 or 7
    ''' characters and the key is not Backspace, a dot is added first and the key lands after it. For example, typing 12345678
    ''' gives "1234.56.78". Length is counted on the trimmed text and every character counts, not
    ''' only digits.
    ''' </summary>
    Private Sub txt생일_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt생일.KeyPress, txt기념일.KeyPress
        Dim txtbox As TextBox

        ' sender is either txt생일 or txt기념일, and both get the same dot insertion.
        txtbox = sender

        ' The trimmed text is written back before the length is counted. As a result, leading or
        ' trailing spaces never count toward the 4 and 7 thresholds.
        txtbox.Text = Trim(txtbox.Text)

        If (Len(txtbox.Text) = 4 Or Len(txtbox.Text) = 7) And e.KeyChar <> ControlChars.Back Then
            txtbox.Text += "."
            ' After the Text change, the caret is moved to the end so the character being typed is
            ' inserted after the new dot.
            txtbox.SelectionStart = Len(txtbox.Text)
        End If


    End Sub


End Class
