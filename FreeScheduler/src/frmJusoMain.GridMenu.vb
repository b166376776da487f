' Handles mouse-up on the GrdJuso address grid in two ways, both through the shared db object. A
' left-button release outside any data row, such as on the column header after a resize, saves
' column widths to the two T_Columnwv rows named 주소록1 and 주소록2. A right-button release relabels
' and checks the column menu items from T_JusoName and T_Columnwv before the menu appears. Any
' error closes an open reader and is shown in a message box instead of being raised.
Imports System.Runtime.InteropServices.Marshal


Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form


    Private Sub GrdJuso_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GrdJuso.MouseUp
        Dim lRead As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            If e.Button = MouseButtons.Left Then
                ' HitTest gives RowIndex -1 for the header and for empty grid area, so ordinary
                ' cell clicks never trigger a save.
                If GrdJuso.HitTest(e.X, e.Y).RowIndex = -1 Then
                    ' Opens the connection through DbOpen only when the Db_Open_Plag flag says it
                    ' is not yet open; the right-button branch does the same.
                    If Db_Open_Plag = False Then Call DbOpen()
                    ' Grid columns 1 to 13 go into f_col1w to f_col13w of row 주소록1, and column 0
                    ' is never saved. Str puts a leading space before a positive number, so a
                    ' width of 120 becomes " 120" and Trim stores "120" as text.
                    Dim LsSql As String = "Update T_Columnwv set f_col1w = '" & Trim(Str(GrdJuso.Columns(1).Width)) & "',f_col2w = '" & Trim(Str(GrdJuso.Columns(2).Width)) & "',f_col3w = '" & Trim(Str(GrdJuso.Columns(3).Width)) & "',f_col4w = '" & Trim(Str(GrdJuso.Columns(4).Width)) & "',f_col5w = '" & Trim(Str(GrdJuso.Columns(5).Width)) & "',f_col6w = '" & Trim(Str(GrdJuso.Columns(6).Width)) & "',f_col7w = '" & Trim(Str(GrdJuso.Columns(7).Width)) & "',f_col8w = '" & Trim(Str(GrdJuso.Columns(8).Width)) & "',f_col9w = '" & Trim(Str(GrdJuso.Columns(9).Width)) & "',f_col10w = '" & Trim(Str(GrdJuso.Columns(10).Width)) & "',f_col11w = '" & Trim(Str(GrdJuso.Columns(11).Width)) & "',f_col12w = '" & Trim(Str(GrdJuso.Columns(12).Width)) & "',f_col13w = '" & Trim(Str(GrdJuso.Columns(13).Width)) & "'where f_name = '주소록1'"
                    db.ExecuteNonQuery(LsSql)
                    ' The remaining columns 14 to 25 reuse the same field names, f_col1w to
                    ' f_col12w, under row 주소록2, since one row holds at most thirteen widths.
                    LsSql = "Update T_Columnwv set f_col1w = '" & Trim(Str(GrdJuso.Columns(14).Width)) & "',f_col2w = '" & Trim(Str(GrdJuso.Columns(15).Width)) & "',f_col3w = '" & Trim(Str(GrdJuso.Columns(16).Width)) & "',f_col4w = '" & Trim(Str(GrdJuso.Columns(17).Width)) & "',f_col5w = '" & Trim(Str(GrdJuso.Columns(18).Width)) & "',f_col6w = '" & Trim(Str(GrdJuso.Columns(19).Width)) & "',f_col7w = '" & Trim(Str(GrdJuso.Columns(20).Width)) & "',f_col8w = '" & Trim(Str(GrdJuso.Columns(21).Width)) & "',f_col9w = '" & Trim(Str(GrdJuso.Columns(22).Width)) & "',f_col10w = '" & Trim(Str(GrdJuso.Columns(23).Width)) & "',f_col11w = '" & Trim(Str(GrdJuso.Columns(24).Width)) & "',f_col12w = '" & Trim(Str(GrdJuso.Columns(25).Width)) & "'where f_name = '주소록2'"
                    db.ExecuteNonQuery(LsSql)
                End If
            ElseIf e.Button = MouseButtons.Right Then
                If Db_Open_Plag = False Then Call DbOpen()
                ' The row whose f_구분 is '이름' holds the display label for each field, and those
                ' labels become the menu item captions.
                lRead = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")
                ' If no such row exists, the captions keep their previous text and the code goes
                ' straight on to the check marks.
                If lRead.Read Then
                    Mnu성명.Text = lRead.Item("f_성명")
                    Mnu휴대폰.Text = lRead.Item("f_휴대폰")
                    Mnu회사명.Text = lRead.Item("f_회사명")
                    Mnu그룹.Text = lRead.Item("f_그룹")
                    Mnu직책.Text = lRead.Item("f_직책")
                    Mnu부서.Text = lRead.Item("f_부서")
                    Mnu회사전화.Text = lRead.Item("f_회사전화")
                    Mnu자택전화.Text = lRead.Item("f_자택전화")
                    Mnu팩스.Text = lRead.Item("f_팩스")
                    Mnu홈페이지.Text = lRead.Item("f_홈페이지")
                    Mnu이메일.Text = lRead.Item("f_이메일")
                    Mnu생일.Text = lRead.Item("f_생일")
                    Mnu기념일.Text = lRead.Item("f_기념일")
                    Mnu회사우편.Text = lRead.Item("f_회사우편")
                    Mnu회사주소1.Text = lRead.Item("f_회사주소")
                    ' Both address lines share one stored label, so the second menu item takes the
                    ' same text with "2" appended.
                    Mnu회사주소2.Text = lRead.Item("f_회사주소") & "2"
                    Mnu자택우편.Text = lRead.Item("f_자택우편")
                    Mnu자택주소1.Text = lRead.Item("f_자택주소")
                    Mnu자택주소2.Text = lRead.Item("f_자택주소") & "2"
                    Mnu사용자1.Text = lRead.Item("f_사용자1")
                    Mnu사용자2.Text = lRead.Item("f_사용자2")
                    Mnu사용자3.Text = lRead.Item("f_사용자3")
                    Mnu사용자4.Text = lRead.Item("f_사용자4")
                    Mnu사용자5.Text = lRead.Item("f_사용자5")
                    Mnu사용자6.Text = lRead.Item("f_사용자6")
                End If
                ' The reader must be closed before the variable is reused; otherwise the Catch
                ' block could only reach the second reader, and the first would stay open.
                lRead.Close()
                ' Both settings rows are read in one query, and each row is identified by its
                ' f_name rather than its position, so the order they come back in does not matter.
                lRead = db.ExecuteReader("Select * from T_Columnwv where f_name = '주소록1' or f_name = '주소록2'")
                Do Until lRead.Read = False
                    If lRead.Item("f_name") = "주소록1" Then
                        ' A flag is treated as visible only when its trimmed text is exactly "1";
                        ' any other value leaves the item unchecked.
                        Mnu성명.Checked = IIf(Trim(lRead.Item("f_col1v")) = "1", True, False)
                        Mnu휴대폰.Checked = IIf(Trim(lRead.Item("f_col2v")) = "1", True, False)
                        Mnu회사명.Checked = IIf(Trim(lRead.Item("f_col3v")) = "1", True, False)
                        Mnu그룹.Checked = IIf(Trim(lRead.Item("f_col4v")) = "1", True, False)
                        Mnu직책.Checked = IIf(Trim(lRead.Item("f_col5v")) = "1", True, False)
                        Mnu부서.Checked = IIf(Trim(lRead.Item("f_col6v")) = "1", True, False)
                        Mnu회사전화.Checked = IIf(Trim(lRead.Item("f_col7v")) = "1", True, False)
                        Mnu자택전화.Checked = IIf(Trim(lRead.Item("f_col8v")) = "1", True, False)
                        Mnu팩스.Checked = IIf(Trim(lRead.Item("f_col9v")) = "1", True, False)
                        Mnu홈페이지.Checked = IIf(Trim(lRead.Item("f_col10v")) = "1", True, False)
                        Mnu이메일.Checked = IIf(Trim(lRead.Item("f_col11v")) = "1", True, False)
                        Mnu생일.Checked = IIf(Trim(lRead.Item("f_col12v")) = "1", True, False)
                        Mnu기념일.Checked = IIf(Trim(lRead.Item("f_col13v")) = "1", True, False)
                    ElseIf lRead.Item("f_name") = "주소록2" Then
                        ' The second row supplies twelve flags, f_col1v to f_col12v, for the
                        ' address, postal and user-defined items, matching the twelve widths saved
                        ' for 주소록2.
                        Mnu회사우편.Checked = IIf(Trim(lRead.Item("f_col1v")) = "1", True, False)
                        Mnu회사주소1.Checked = IIf(Trim(lRead.Item("f_col2v")) = "1", True, False)
                        Mnu회사주소2.Checked = IIf(Trim(lRead.Item("f_col3v")) = "1", True, False)
                        Mnu자택우편.Checked = IIf(Trim(lRead.Item("f_col4v")) = "1", True, False)
                        Mnu자택주소1.Checked = IIf(Trim(lRead.Item("f_col5v")) = "1", True, False)
                        Mnu자택주소2.Checked = IIf(Trim(lRead.Item("f_col6v")) = "1", True, False)
                        Mnu사용자1.Checked = IIf(Trim(lRead.Item("f_col7v")) = "1", True, False)
                        Mnu사용자2.Checked = IIf(Trim(lRead.Item("f_col8v")) = "1", True, False)
                        Mnu사용자3.Checked = IIf(Trim(lRead.Item("f_col9v")) = "1", True, False)
                        Mnu사용자4.Checked = IIf(Trim(lRead.Item("f_col10v")) = "1", True, False)
                        Mnu사용자5.Checked = IIf(Trim(lRead.Item("f_col11v")) = "1", True, False)
                        Mnu사용자6.Checked = IIf(Trim(lRead.Item("f_col12v")) = "1", True, False)
                    End If
                Loop
                lRead.Close()
            End If
        Catch ex As Exception
            ' The reader may be Nothing if the failure happened before the first query, or already
            ' closed if it happened after a Close, so both cases are checked before closing.
            If lRead IsNot Nothing AndAlso Not lRead.IsClosed Then lRead.Close()
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub


End Class
