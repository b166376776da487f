' Loads the address-book entry picked in GrdJuso into the detail controls, then fills grdiLjung
' with the schedule tasks linked to that entry. BonmunLoad reads the T_Juso row for the first
' selected grid row and stores its id in txtiMiD. It ends by calling ILjungLoad, which uses
' txtiMiD as the key into T_TaskJuso and then T_Task. The group combo is set from T_Categori by
' code, and its change handler maps the shown name back to a code kept in Tag. Both loaders call
' DbOpen when Db_Open_Plag is False and show any exception in a message box instead of letting it
' propagate.
Imports System.Data.OleDb
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    Sub BonmunLoad()

        BonmunClear() ''' 준 bonmunclear
        ' An empty grid has no row to take an id from, so the method returns before any query and
        ' ILjungLoad is not reached; the count's string form is converted back to a number for
        ' this comparison.
        If GrdJuso.Rows.Count.ToString = 0 Then ''' 잘못된 줄에 들어가더라도 오류안나게
            Exit Sub
        End If

        Try
            If Db_Open_Plag = False Then DbOpen()
            ' If no row is selected, GetFirstRow returns -1 and the grid indexer throws; the Catch
            ' below reports it. txtiMiD then carries the id into ILjungLoad.
            txtiMiD.Text = Trim(GrdJuso.Item(0, Me.GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            ' Both sides go through Str, which puts a leading space before a non-negative number,
            ' so id 15 becomes " 15" in the database and in the literal, and the two match.
            Dim rsJuso As OleDbDataReader = db.ExecuteReader("Select * from T_Juso where str(f_id) = '" & Str(txtiMiD.Text) & "'")
            If rsJuso.Read Then

                ' f_그룹 holds the category code; only its display name is shown. When no category
                ' matches, cmb그룹 keeps whatever text it had.
                Dim rsCategori = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + rsJuso("f_그룹") + "'")
                If rsCategori.Read Then
                    cmb그룹.Text = rsCategori("f_이름")
                End If
                rsCategori.Close()

                ' An empty stored path clears the picture and Tag and shows the no-photo label
                ' instead.
                If Trim(rsJuso("f_사진주소")) = "" Then
                    PBSajin.Image = Nothing
                    PBSajin.Refresh()
                    PBSajin.Tag = ""
                    Lbl사진없음.Visible = True
                    Lbl사진없음.Text = "사진없음"
                    ToolTip1.SetToolTip(PBSajin, "설정된 사진이 없습니다.")
                Else
                    Dim strPhotoDrive As String
                    '''''''사진저장드라이브
                    If ReadIni(IniFileName, "fsched", "strPhotoDrive", "fsd") = "fsd" Then ''' 데이터경로의 드라이브문자
                        strPhotoDrive = Mid(My.Application.Info.DirectoryPath, 1, 3)
                    Else
                        ' A configured drive may come back padded with Chr(0) from the INI read,
                        ' so those characters are stripped before the path is built.
                        strPhotoDrive = Trim(ReadIni(IniFileName, "fsched", "strPhotoDrive", "").Replace(Chr(0), ""))
                    End If
                    ' The stored path is appended directly to the drive root, so "C:\" plus
                    ' "photos\a.jpg" gives "C:\photos\a.jpg".
                    ToolTip1.SetToolTip(PBSajin, strPhotoDrive & rsJuso("f_사진주소"))

                    If My.Computer.FileSystem.FileExists(strPhotoDrive & rsJuso("f_사진주소")) Then
                        ' Image.FromFile keeps the file open for as long as the image is alive.
                        PBSajin.Image = Image.FromFile(strPhotoDrive & rsJuso("f_사진주소"))
                        PBSajin.Tag = rsJuso("f_사진주소")
                        Lbl사진없음.Visible = False
                    Else
                        ' Tag still gets the stored path when the file is missing, so the record's
                        ' value is kept even though nothing is shown.
                        Lbl사진없음.Text = "사진위치틀림" & vbCrLf & vbCrLf & _
                                            "옵션-사진위치" & vbCrLf & _
                                            "드라이브확인"
                        PBSajin.Tag = rsJuso("f_사진주소")
                        Lbl사진없음.Visible = True

                    End If

                End If

                ' Both dates are read as yyyyMMdd text; characters 3–4, 5–6 and 7–8 give a short
                ' yy.MM.dd form for each.
                Lbl입력일.Text = "입력일/수정일 : " & Mid(rsJuso("f_입력일"), 3, 2) & "." & Mid(rsJuso("f_입력일"), 5, 2) & "." & Mid(rsJuso("f_입력일"), 7, 2) & " / " & Mid(rsJuso("f_수정일"), 3, 2) & "." & Mid(rsJuso("f_수정일"), 5, 2) & "." & Mid(rsJuso("f_수정일"), 7, 2)

                txt성명.Text = rsJuso("f_성명")
                txt직책.Text = rsJuso("f_직책")
                txt회사명.Text = rsJuso("f_회사명")
                txt부서.Text = rsJuso("f_부서")
                txt회사전화.Text = rsJuso("f_회사전화")
                txt자택전화.Text = rsJuso("f_자택전화")
                txt휴대폰.Text = rsJuso("f_휴대폰")
                txt팩스.Text = rsJuso("f_팩스")
                txt홈페이지.Text = rsJuso("f_홈페이지")
                txt이메일.Text = rsJuso("f_이메일")

                ' Values shorter than 7 characters count as unset; longer ones are shown as
                ' yyyy.MM.dd.
                If Len(rsJuso("f_생일")) < 7 Then
                    txt생일.Text = ""
                Else
                    txt생일.Text = Mid(rsJuso("f_생일"), 1, 4) _
                        & "." & Mid(rsJuso("f_생일"), 5, 2) _
                        & "." & Mid(rsJuso("f_생일"), 7, 2)
                End If

                If Len(rsJuso("f_기념일")) < 7 Then
                    txt기념일.Text = ""
                Else
                    txt기념일.Text = Mid(rsJuso("f_기념일"), 1, 4) _
                        & "." & Mid(rsJuso("f_기념일"), 5, 2) _
                        & "." & Mid(rsJuso("f_기념일"), 7, 2)
                End If

                ' Only the text "1" ticks the box; any other value, including blank, leaves it
                ' unticked.
                chk생일음력.Checked = IIf(Trim(rsJuso("f_생일음력")) = "1", True, False)
                chk기념일음력.Checked = IIf(Trim(rsJuso("f_기념일음력")) = "1", True, False)

                ' A non-empty link field turns the button hot pink; otherwise it takes btnClose's
                ' colour, which undoes a highlight left by an earlier entry.
                If Trim(rsJuso("f_특기연결1")) = "" Then
                    btn생일등록.BackColor = btnClose.BackColor
                Else
                    btn생일등록.BackColor = Color.HotPink
                End If
                If Trim(rsJuso("f_특기연결2")) = "" Then
                    btn기념일등록.BackColor = btnClose.BackColor
                Else
                    btn기념일등록.BackColor = Color.HotPink
                End If

                If Trim(rsJuso("f_라벨인쇄회사")) = "1" Then
                    rbtn라벨회사.Checked = True
                Else
                    rbtn라벨자택.Checked = True
                End If

                ' While chk고정 is ticked, the address-type choice is left as it is and carries over
                ' from entry to entry.
                If chk고정.Checked = False Then
                    If Trim(rsJuso("f_주소전환회사")) = "1" Then
                        rbtn회사주소.Checked = True
                    Else
                        rbtn자택주소.Checked = True
                    End If
                End If

                cmb라벨존칭.Text = rsJuso("f_라벨인쇄존칭")

                Dim s1 As String = rsJuso("f_라벨인쇄존칭")

                txt회사우편.Text = rsJuso("f_회사우편")
                txt회사주소1.Text = rsJuso("f_회사주소1")
                txt회사주소2.Text = rsJuso("f_회사주소2")
                txt자택우편.Text = rsJuso("f_자택우편")
                txt자택주소1.Text = rsJuso("f_자택주소1")
                txt자택주소2.Text = rsJuso("f_자택주소2")
                txt사용자1.Text = rsJuso("f_사용자1")
                txt사용자2.Text = rsJuso("f_사용자2")
                txt사용자3.Text = rsJuso("f_사용자3")
                txt사용자4.Text = rsJuso("f_사용자4")
                txt사용자5.Text = rsJuso("f_사용자5")
                txt사용자6.Text = rsJuso("f_사용자6")
                txt메모.Text = rsJuso("f_메모")
                ' The same memo text fills both memo boxes.
                txt메모2.Text = rsJuso("f_메모")
                Lbl메모이름.Text = Lbl성명.Text & " : " & txt성명.Text
                lbl일정이름.Text = Lbl성명.Text & " : " & txt성명.Text

            End If
            ' ILjungLoad runs even when no T_Juso row matched, still keyed by txtiMiD.
            rsJuso.Close()
            ILjungLoad()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Rows are appended to grdiLjung; nothing in this method removes rows already there.
    ''' </summary>
    Sub ILjungLoad()
        Dim strBon As String
        Dim rsTask As OleDbDataReader
        Dim rsTask2 As OleDbDataReader
        Dim strGubun As String = ""
        Dim i행수 As Integer

        ' The "0" defaults apply when T_Option has no row, which leaves alternating rows at the
        ' grid's background colour.
        Dim str홀수줄배경색 As String = "0"
        Dim str홀수줄배경색여부 As String = "0"

        Try
            Dim rsOpt As OleDbDataReader = db.ExecuteReader2("Select f_홀수줄배경색,f_홀수줄배경색여부 from T_Option")
            If rsOpt.Read Then
                str홀수줄배경색여부 = Trim(rsOpt("f_홀수줄배경색여부"))
                str홀수줄배경색 = Trim(rsOpt("f_홀수줄배경색"))
            End If
            rsOpt.Close()

            ' Six months before today as yyyyMMdd; fixed-width digit strings compare in the same
            ' order as the dates, so the >= text comparison works.
            Dim str날짜 As String = Format(DateAdd("m", -6, Now.Date), "yyyyMMdd")
            ' One style object is shared by every completed row and gets the same strike-out font
            ' each time.
            Dim grdiCellStyle1 As New DataGridViewCellStyle()

            ' Only links whose f_구분 is '일정' are read; f_일정코드 on each link names the T_Task row.
            rsTask = db.ExecuteReader("Select * from T_TaskJuso where str(f_주소록코드) = '" & Str(txtiMiD.Text) & "' and f_구분 = '일정'")

            Do While rsTask.Read

                If Trim(str홀수줄배경색여부) = "1" Then
                    ' The option holds a colour as an integer in text form, converted when passed
                    ' to FromArgb. It is set inside the loop, so it only changes when at least one
                    ' link exists.
                    grdiLjung.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(str홀수줄배경색)
                Else
                    grdiLjung.AlternatingRowsDefaultCellStyle.BackColor = grdiLjung.BackgroundColor
                End If


                ' Unticked, every linked task gets its own row; ticked, tasks that share an f_연결문자
                ' series key are collapsed to one row.
                If Me.chk반복일정하나만.Checked = False Then

                    If Chk6Month.Checked = True Then

                        If Trim(TxtFilter.Text) = "" Then
                            ' The four queries differ only in the six-month cutoff and the text
                            ' filter; single quotes in the filter are doubled so the SQL literal
                            ' stays intact. Only the first record read is used.
                            rsTask2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(rsTask("f_일정코드")) & "' and Mid(f_년월일, 1, 8) >= '" & str날짜 & "' and f_삭제여부 = '0' order by f_년월일 DESC, f_시분초")
                        Else
                            rsTask2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(rsTask("f_일정코드")) & "' and Mid(f_년월일, 1, 8) >= '" & str날짜 & "' and f_일정내용 Like '%" & Replace(Trim(TxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일 DESC, f_시분초")
                        End If
                    Else
                        If Trim(TxtFilter.Text) = "" Then
                            rsTask2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(rsTask("f_일정코드")) & "' and f_삭제여부 = '0' order by f_년월일 DESC, f_시분초")
                        Else
                            rsTask2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(rsTask("f_일정코드")) & "' and f_일정내용 Like '%" & Replace(Trim(TxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일 DESC, f_시분초")
                        End If

                    End If   ' If 6개월보기

                    If rsTask2.Read Then
                        If Me.chk일정내용한줄표시.Checked = True Then
                            ' CR and LF become spaces so multi-line task text fits on one grid
                            ' line.
                            strBon = Replace(rsTask2("f_일정내용"), Chr(13), " ")
                            strBon = Replace(strBon, Chr(10), " ")
                            grdiLjung.Rows.Add(rsTask2("f_id"), Mid(rsTask2("f_년월일"), 1, 4) & "." & Mid(rsTask2("f_년월일"), 5, 2) & "." & Mid(rsTask2("f_년월일"), 7, 2), strBon, rsTask2("f_연결문자"))
                        Else
                            strBon = rsTask2("f_일정내용")
                            grdiLjung.Rows.Add(rsTask2("f_id"), Mid(rsTask2("f_년월일"), 1, 4) & "." & Mid(rsTask2("f_년월일"), 5, 2) & "." & Mid(rsTask2("f_년월일"), 7, 2), strBon, rsTask2("f_연결문자"))
                        End If

                        ' Any f_완료 other than "0" marks the task done, and the row just added is
                        ' struck out.
                        If Trim(rsTask2("f_완료")) <> "0" Then
                            grdiCellStyle1.Font = New Font(grdiLjung.Font, FontStyle.Strikeout)
                            grdiLjung.Rows(grdiLjung.Rows.Count - 1).DefaultCellStyle = grdiCellStyle1
                        End If


                    End If
                    rsTask2.Close()

                Else

                    If chk6Month.Checked = True Then
                        If Trim(TxtFilter.Text) = "" Then
                            ' The same four query shapes as above, but sorted by series key first.
                            rsTask2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(rsTask("f_일정코드")) & "' and Mid(f_년월일, 1, 8) >= '" & str날짜 & "' and f_삭제여부 = '0' order by f_연결문자 desc, f_년월일 desc, f_시분초")
                        Else
                            rsTask2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(rsTask("f_일정코드")) & "' and Mid(f_년월일, 1, 8) >= '" & str날짜 & "' and f_일정내용 Like '%" & Replace(Trim(TxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_연결문자 desc, f_년월일 desc, f_시분초")
                        End If
                    Else
                        If Trim(TxtFilter.Text) = "" Then
                            rsTask2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(rsTask("f_일정코드")) & "' and f_삭제여부 = '0' order by f_연결문자 desc, f_년월일 desc, f_시분초")
                        Else
                            rsTask2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(rsTask("f_일정코드")) & "' and f_일정내용 Like '%" & Replace(Trim(TxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_연결문자 desc, f_년월일 desc, f_시분초")
                        End If
                    End If


                    If rsTask2.Read Then
                        ' The row count is saved so the check below can tell whether this task
                        ' added a row.
                        i행수 = grdiLjung.Rows.Count

                        If Me.chk일정내용한줄표시.Checked = True Then

                            ' An empty series key means a standalone task, which is always added.
                            If Trim(rsTask2("f_연결문자")) = "" Then
                                strBon = Replace(rsTask2("f_일정내용"), Chr(13), " ")
                                strBon = Replace(strBon, Chr(10), " ")
                                grdiLjung.Rows.Add(rsTask2("f_id"), Mid(rsTask2("f_년월일"), 1, 4) & "." & Mid(rsTask2("f_년월일"), 5, 2) & "." & Mid(rsTask2("f_년월일"), 7, 2), strBon, rsTask2("f_연결문자"))
                            Else
                                ' strGubun lives outside the loop and holds only the most recently
                                ' added series key. A task is skipped only when its key equals
                                ' that last one.
                                If Trim(rsTask2("f_연결문자")) <> strGubun Then
                                    strGubun = Trim(rsTask2("f_연결문자"))
                                    strBon = Replace(rsTask2("f_일정내용"), Chr(13), " ")
                                    strBon = Replace(strBon, Chr(10), " ")
                                    grdiLjung.Rows.Add(rsTask2("f_id"), Mid(rsTask2("f_년월일"), 1, 4) & "." & Mid(rsTask2("f_년월일"), 5, 2) & "." & Mid(rsTask2("f_년월일"), 7, 2), strBon, rsTask2("f_연결문자"))
                                End If
                            End If
                        Else
                            If Trim(rsTask2("f_연결문자")) = "" Then
                                strBon = rsTask2("f_일정내용")
                                grdiLjung.Rows.Add(rsTask2("f_id"), Mid(rsTask2("f_년월일"), 1, 4) & "." & Mid(rsTask2("f_년월일"), 5, 2) & "." & Mid(rsTask2("f_년월일"), 7, 2), strBon, rsTask2("f_연결문자"))
                            Else
                                If Trim(rsTask2("f_연결문자")) <> strGubun Then
                                    strGubun = Trim(rsTask2("f_연결문자"))
                                    strBon = rsTask2("f_일정내용")
                                    grdiLjung.Rows.Add(rsTask2("f_id"), Mid(rsTask2("f_년월일"), 1, 4) & "." & Mid(rsTask2("f_년월일"), 5, 2) & "." & Mid(rsTask2("f_년월일"), 7, 2), strBon, rsTask2("f_연결문자"))
                                End If
                            End If
                        End If

                        ' Only a row just added is struck out; a skipped series adds none.
                        If Trim(rsTask2("f_완료")) <> "0" And grdiLjung.Rows.Count > i행수 Then
                            grdiCellStyle1.Font = New Font(grdiLjung.Font, FontStyle.Strikeout)

                            grdiLjung.Rows(grdiLjung.Rows.Count - 1).DefaultCellStyle = grdiCellStyle1
                        End If

                    End If
                    rsTask2.Close()
                End If

            Loop

            rsTask.Close()

            ''''''일정내용 한줄로표시
            If chk일정내용한줄표시.Checked = True Then ''' True - 한줄 False - 전체내용
                ' Column 2 holds the task text. It is clipped to one line here, or wrapped in the
                ' other branch with rows growing to fit.
                grdiLjung.Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                grdiLjung.Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                grdiLjung.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If

            Try
                ' Column 1 holds yyyy.MM.dd text, which sorts in date order as a string; any sort
                ' exception is ignored so the rows already loaded stay.
                grdiLjung.Sort(grdiLjung.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub cmb그룹_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb그룹.SelectedIndexChanged
        If Db_Open_Plag = False Then DbOpen()
        ' This is the reverse of the lookup in BonmunLoad: the chosen name is turned back into its
        ' category code, with quotes doubled.
        Dim rsCategori = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(cmb그룹.Text, "'", "''") & "'")
        If rsCategori.Read Then
            cmb그룹.Tag = rsCategori("f_코드")
        Else
            ' "j0" is stored when no category has the chosen name.
            cmb그룹.Tag = "j0"
        End If
        rsCategori.Close()

    End Sub

    Private Sub Mnu주소록명변경_Click(sender As Object, e As EventArgs) Handles Mnu주소록명변경.Click
        ' Opens frmCategori modally, owned by this form, with "주소록추가" as the mode argument.
        frmCategori.ShowDialog(Me, "주소록추가")

    End Sub

End Class
