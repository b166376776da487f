' Loads the saved caption, border and color settings from table T_JusoName into this form's
' controls through the shared OleDb connection. Each row's f_구분 value decides how that row's other
' columns are used. The "이름" row supplies text for the txt boxes and the matching Lbl/lbl labels,
' plus a border flag. The "배경색" row supplies ARGB integers for the btn배경 buttons and the label
' backgrounds, and the "글자색" row supplies them for the btn글자 buttons and the label text colors.
' Rows apply in reader order, so when two rows share an f_구분 value the later one overwrites the
' earlier. Any failure is shown in a message box, and the reader is closed on every path.
Imports System.Data.OleDb

Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs the shared db object to be able to run ExecuteReader once the connection is open. An
    ''' exception on any row stops the remaining assignments, but controls already set stay as they
    ''' are, so a failed load can leave the form partly updated.
    ''' </summary>
    Private Sub frm이름색깔로드()
        ' Starts as Nothing, outside the Try, so the Finally block can tell whether ExecuteReader
        ' ever returned a reader before the failure.
        Dim dbRd As OleDbDataReader = Nothing
        Try
            ' Opens the connection only when Db_Open_Plag is False, so repeated loads reuse a
            ' connection that is already open instead of opening another.
            If Db_Open_Plag = False Then DbOpen()


            ' There is no WHERE or ORDER BY, so every row of the table is read in whatever order
            ' the provider returns. Every column name passed to Item below must appear in this
            ' list, because asking the reader for a name it does not have throws and ends the
            ' load.
            dbRd = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화," &
                                        "f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소," &
                                        "f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4," &
                                        "f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName")

            ' Read returns False after the last row. An empty table therefore changes no control
            ' and goes straight to closing the reader.
            Do Until dbRd.Read() = False
                ' The column value is an Object compared to a string through Visual Basic's
                ' late-bound comparison. A row whose f_구분 matches none of the three literals falls
                ' through every branch and is ignored.
                If dbRd.Item("f_구분") = "이름" Then
                    ' Each Text assignment converts the column value to String implicitly. A
                    ' DBNull cell cannot be converted and raises an exception, which the Catch
                    ' reports, stopping the load at that column.
                    txt그룹.Text = dbRd.Item("f_그룹")
                    txt성명.Text = dbRd.Item("f_성명")
                    txt직책.Text = dbRd.Item("f_직책")
                    txt회사명.Text = dbRd.Item("f_회사명")
                    txt부서.Text = dbRd.Item("f_부서")
                    txt회사전화.Text = dbRd.Item("f_회사전화")
                    txt자택전화.Text = dbRd.Item("f_자택전화")
                    txt휴대폰.Text = dbRd.Item("f_휴대폰")
                    txt팩스.Text = dbRd.Item("f_팩스")
                    txt홈페이지.Text = dbRd.Item("f_홈페이지")
                    txt이메일.Text = dbRd.Item("f_이메일")
                    txt생일.Text = dbRd.Item("f_생일")
                    txt기념일.Text = dbRd.Item("f_기념일")
                    txt회사우편.Text = dbRd.Item("f_회사우편")
                    txt회사주소.Text = dbRd.Item("f_회사주소")
                    txt자택우편.Text = dbRd.Item("f_자택우편")
                    txt자택주소.Text = dbRd.Item("f_자택주소")
                    txt라벨인쇄.Text = dbRd.Item("f_라벨인쇄")
                    txt사용자1.Text = dbRd.Item("f_사용자1")
                    txt사용자2.Text = dbRd.Item("f_사용자2")
                    txt사용자3.Text = dbRd.Item("f_사용자3")
                    txt사용자4.Text = dbRd.Item("f_사용자4")
                    txt사용자5.Text = dbRd.Item("f_사용자5")
                    txt사용자6.Text = dbRd.Item("f_사용자6")
                    txt사용자6.Text = "메  모"

                    ' The same values are copied to the labels. These are the controls the color
                    ' rows later restyle, so text, borders and colors all end up on one set of
                    ' labels.
                    Lbl그룹.Text = dbRd.Item("f_그룹")
                    Lbl성명.Text = dbRd.Item("f_성명")
                    Lbl직책.Text = dbRd.Item("f_직책")
                    Lbl회사명.Text = dbRd.Item("f_회사명")
                    Lbl부서.Text = dbRd.Item("f_부서")
                    Lbl회사전화.Text = dbRd.Item("f_회사전화")
                    Lbl자택전화.Text = dbRd.Item("f_자택전화")
                    Lbl휴대폰.Text = dbRd.Item("f_휴대폰")
                    Lbl팩스.Text = dbRd.Item("f_팩스")
                    Lbl홈페이지.Text = dbRd.Item("f_홈페이지")
                    Lbl이메일.Text = dbRd.Item("f_이메일")
                    Lbl생일.Text = dbRd.Item("f_생일")
                    Lbl기념일.Text = dbRd.Item("f_기념일")
                    Lbl회사우편.Text = dbRd.Item("f_회사우편")
                    Lbl회사주소.Text = dbRd.Item("f_회사주소")
                    lbl자택우편.Text = dbRd.Item("f_자택우편")
                    lbl자택주소.Text = dbRd.Item("f_자택주소")
                    lbl라벨인쇄.Text = dbRd.Item("f_라벨인쇄")
                    lbl사용자1.Text = dbRd.Item("f_사용자1")
                    lbl사용자2.Text = dbRd.Item("f_사용자2")
                    lbl사용자3.Text = dbRd.Item("f_사용자3")
                    lbl사용자4.Text = dbRd.Item("f_사용자4")
                    lbl사용자5.Text = dbRd.Item("f_사용자5")
                    lbl사용자6.Text = dbRd.Item("f_사용자6")
                    lbl사용자6.Text = dbRd.Item("f_메모")

                    ' Trim removes surrounding spaces before the test, so "0" or " 0 " gives
                    ' borderless labels. Any other value, such as "1" or an empty string, takes
                    ' the Else branch and gives FixedSingle borders. Only the labels are changed;
                    ' the txt boxes keep their own borders.
                    If Trim(dbRd.Item("f_테두리옵션")) = "0" Then
                        Lbl그룹.BorderStyle = BorderStyle.None
                        Lbl성명.BorderStyle = BorderStyle.None
                        Lbl직책.BorderStyle = BorderStyle.None
                        Lbl회사명.BorderStyle = BorderStyle.None
                        Lbl부서.BorderStyle = BorderStyle.None
                        Lbl회사전화.BorderStyle = BorderStyle.None
                        Lbl자택전화.BorderStyle = BorderStyle.None
                        Lbl휴대폰.BorderStyle = BorderStyle.None
                        Lbl팩스.BorderStyle = BorderStyle.None
                        Lbl홈페이지.BorderStyle = BorderStyle.None
                        Lbl이메일.BorderStyle = BorderStyle.None
                        Lbl생일.BorderStyle = BorderStyle.None
                        Lbl기념일.BorderStyle = BorderStyle.None
                        Lbl회사우편.BorderStyle = BorderStyle.None
                        Lbl회사주소.BorderStyle = BorderStyle.None
                        lbl자택우편.BorderStyle = BorderStyle.None
                        lbl자택주소.BorderStyle = BorderStyle.None
                        lbl라벨인쇄.BorderStyle = BorderStyle.None
                        lbl사용자1.BorderStyle = BorderStyle.None
                        lbl사용자2.BorderStyle = BorderStyle.None
                        lbl사용자3.BorderStyle = BorderStyle.None
                        lbl사용자4.BorderStyle = BorderStyle.None
                        lbl사용자5.BorderStyle = BorderStyle.None
                        lbl사용자6.BorderStyle = BorderStyle.None
                    Else
                        ' Every label in the set gets the same single-line border, so the flag can
                        ' only switch all borders on or off together, never one at a time.
                        Lbl그룹.BorderStyle = BorderStyle.FixedSingle
                        Lbl성명.BorderStyle = BorderStyle.FixedSingle
                        Lbl직책.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사명.BorderStyle = BorderStyle.FixedSingle
                        Lbl부서.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사전화.BorderStyle = BorderStyle.FixedSingle
                        Lbl자택전화.BorderStyle = BorderStyle.FixedSingle
                        Lbl휴대폰.BorderStyle = BorderStyle.FixedSingle
                        Lbl팩스.BorderStyle = BorderStyle.FixedSingle
                        Lbl홈페이지.BorderStyle = BorderStyle.FixedSingle
                        Lbl이메일.BorderStyle = BorderStyle.FixedSingle
                        Lbl생일.BorderStyle = BorderStyle.FixedSingle
                        Lbl기념일.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사우편.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사주소.BorderStyle = BorderStyle.FixedSingle
                        lbl자택우편.BorderStyle = BorderStyle.FixedSingle
                        lbl자택주소.BorderStyle = BorderStyle.FixedSingle
                        lbl라벨인쇄.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자1.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자2.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자3.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자4.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자5.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자6.BorderStyle = BorderStyle.FixedSingle
                    End If

                    '*배경색
                ElseIf dbRd.Item("f_구분") = "배경색" Then

                    ' Each color cell must convert with CInt to a 32-bit integer, which FromArgb
                    ' reads as packed ARGB with alpha in the top byte. For example, -16777216 is
                    ' &HFF000000, which is opaque black. By contrast, 16777215 is &H00FFFFFF,
                    ' which is white with zero alpha, so it shows as transparent. A value that is
                    ' not numeric, or is outside the Int32 range, throws and ends the load.
                    btn배경그룹.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_그룹")))
                    btn배경성명.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_성명")))
                    btn배경직책.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_직책")))
                    btn배경회사명.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사명")))
                    btn배경부서.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_부서")))
                    btn배경회사전화.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사전화")))
                    btn배경자택전화.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택전화")))
                    btn배경휴대폰.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_휴대폰")))
                    btn배경팩스.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_팩스")))
                    btn배경홈페이지.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_홈페이지")))
                    btn배경이메일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_이메일")))
                    btn배경생일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_생일")))
                    btn배경기념일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_기념일")))
                    btn배경회사우편.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사우편")))
                    btn배경회사주소.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사주소")))
                    btn배경자택우편.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택우편")))
                    btn배경자택주소.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택주소")))
                    btn배경라벨인쇄.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_라벨인쇄")))
                    btn배경사용자1.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자1")))
                    btn배경사용자2.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자2")))
                    btn배경사용자3.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자3")))
                    btn배경사용자4.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자4")))
                    btn배경사용자5.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자5")))
                    btn배경사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자6")))
                    btn배경사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_메모")))


                    ' The labels receive the same values as the buttons above. The buttons show
                    ' the stored choice, and the labels preview it on the captions.
                    Lbl그룹.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_그룹")))
                    Lbl성명.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_성명")))
                    Lbl직책.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_직책")))
                    Lbl회사명.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사명")))
                    Lbl부서.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_부서")))
                    Lbl회사전화.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사전화")))
                    Lbl자택전화.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택전화")))
                    Lbl휴대폰.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_휴대폰")))
                    Lbl팩스.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_팩스")))
                    Lbl홈페이지.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_홈페이지")))
                    Lbl이메일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_이메일")))
                    Lbl생일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_생일")))
                    Lbl기념일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_기념일")))
                    Lbl회사우편.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사우편")))
                    Lbl회사주소.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사주소")))
                    lbl자택우편.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택우편")))
                    lbl자택주소.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택주소")))
                    lbl라벨인쇄.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_라벨인쇄")))
                    lbl사용자1.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자1")))
                    lbl사용자2.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자2")))
                    lbl사용자3.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자3")))
                    lbl사용자4.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자4")))
                    lbl사용자5.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자5")))
                    lbl사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자6")))
                    lbl사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_메모")))

                    '*글자색
                ElseIf dbRd.Item("f_구분") = "글자색" Then

                    ' For the text-color row it is still the buttons' BackColor that is set, not
                    ' their ForeColor. Each btn글자 button face therefore works as a swatch of the
                    ' chosen text color.
                    btn글자그룹.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_그룹")))
                    btn글자성명.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_성명")))
                    btn글자직책.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_직책")))
                    btn글자회사명.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사명")))
                    btn글자부서.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_부서")))
                    btn글자회사전화.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사전화")))
                    btn글자자택전화.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택전화")))
                    btn글자휴대폰.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_휴대폰")))
                    btn글자팩스.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_팩스")))
                    btn글자홈페이지.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_홈페이지")))
                    btn글자이메일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_이메일")))
                    btn글자생일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_생일")))
                    btn글자기념일.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_기념일")))
                    btn글자회사우편.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사우편")))
                    btn글자회사주소.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사주소")))
                    btn글자자택우편.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택우편")))
                    btn글자자택주소.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택주소")))
                    btn글자라벨인쇄.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_라벨인쇄")))
                    btn글자사용자1.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자1")))
                    btn글자사용자2.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자2")))
                    btn글자사용자3.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자3")))
                    btn글자사용자4.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자4")))
                    btn글자사용자5.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자5")))
                    btn글자사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자6")))
                    btn글자사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_메모")))


                    ' Here the same integers become the labels' ForeColor, so the captions draw in
                    ' the colors the btn글자 swatches show. The background set by the "배경색" row is
                    ' left as it was.
                    Lbl그룹.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_그룹")))
                    Lbl성명.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_성명")))
                    Lbl직책.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_직책")))
                    Lbl회사명.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사명")))
                    Lbl부서.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_부서")))
                    Lbl회사전화.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사전화")))
                    Lbl자택전화.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택전화")))
                    Lbl휴대폰.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_휴대폰")))
                    Lbl팩스.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_팩스")))
                    Lbl홈페이지.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_홈페이지")))
                    Lbl이메일.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_이메일")))
                    Lbl생일.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_생일")))
                    Lbl기념일.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_기념일")))
                    Lbl회사우편.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사우편")))
                    Lbl회사주소.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_회사주소")))
                    lbl자택우편.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택우편")))
                    lbl자택주소.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_자택주소")))
                    lbl라벨인쇄.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_라벨인쇄")))
                    lbl사용자1.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자1")))
                    lbl사용자2.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자2")))
                    lbl사용자3.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자3")))
                    lbl사용자4.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자4")))
                    lbl사용자5.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자5")))
                    lbl사용자6.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_사용자6")))
                    lbl사용자6.ForeColor = System.Drawing.Color.FromArgb(CInt(dbRd.Item("f_메모")))
                End If
            Loop

            ' The reader is closed here once every row has been read, or in the Finally otherwise.
            dbRd.Close()
        Catch ex As Exception
            ' The form's own Text is used as the message box title. After the message the method
            ' returns normally, so a caller cannot tell from the return that the load failed.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            ' Runs after both success and failure. The Nothing test covers failures before
            ' ExecuteReader returned, such as inside DbOpen. The IsClosed test skips the reader
            ' that the normal path already closed, so only a reader left open by an exception is
            ' closed here.
            If dbRd IsNot Nothing AndAlso Not dbRd.IsClosed Then dbRd.Close()
        End Try
    End Sub


End Class
