''' <summary>
''' A dialog that moves or copies the selected schedule entries to another date. The caller's
''' ShowDialog overload stores the base date and the selection count, and Load reads both. Load then
''' lists titles from the shared strMoveidArr (column 0 holds ids, column 1 holds titles). On OK,
''' each id goes through SUB일정이동및복사. That method reads one T_Task row, shifts its dates by the move
''' offset and inserts a copy along with its alarm, link and T_TaskJuso rows. It then deletes, keeps
''' or relabels the original, depending on the radio buttons, and the active MDI child is refreshed
''' afterwards.
''' </summary>
Public Class frmMove
    ''' <summary>
    ''' Base date of the selection. It sets the default target date and is the reference point for
    ''' the day-offset label.
    ''' </summary>
    Dim sdate As Date
    ''' <summary>
    ''' Number of leading rows of strMoveidArr to list and process. Values below 1 stop Load early.
    ''' </summary>
    Dim selectedRowCount As Int16

    ''' <summary>
    ''' Both fields are assigned before the base ShowDialog runs because frmMove_Load reads them.
    ''' CDate throws if imdate cannot be parsed as a date.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal imdate As String, imcount As Int16)
        sdate = CDate(imdate)
        selectedRowCount = imcount
        Me.ShowDialog(parent)
    End Sub

    Private Sub frmMove_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed as it closes, so its controls are not reused after this call.
        Me.Dispose()
    End Sub

    Private Sub frmMove_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Int16
        Dim j As Int16
        j = 0
        ' With nothing selected, the message box appears and Load returns before the date, list
        ' and layout are set, but the dialog still opens.
        If selectedRowCount < 1 Then
            MsgBox("선택한 일정이 없습니다.")
            Exit Sub
        End If
        ' Defaults the target to the day after the base date. When this changes the picker value,
        ' the ValueChanged handler shows the offset, typically as one day after.
        dtp이동일자.Value = DateAdd(DateInterval.Day, 1, sdate)

        lbl설명.Text = "선택된 일정 총 : " & selectedRowCount & " 건" & vbCrLf
        ' j numbers the listed lines. At the eleventh item a line of dots is written and the loop
        ' ends, so at most ten titles appear. For example, 12 selected rows give ten titles plus
        ' "11. ....".
        For i = 0 To selectedRowCount - 1
            j = j + 1
            If j > 10 Then
                lbl설명.Text = lbl설명.Text & vbCrLf & j & ". .................."
                Exit For
            End If
            ' Titles longer than 15 characters are cut to their first 15 and given a ".." suffix,
            ' which keeps each line short.
            If Len(strMoveidArr(i, 1)) > 15 Then
                lbl설명.Text = lbl설명.Text & vbCrLf & j & ". " & Strings.Left(strMoveidArr(i, 1), 15) & ".."
            Else
                lbl설명.Text = lbl설명.Text & vbCrLf & j & ". " & strMoveidArr(i, 1)
            End If
        Next

        ' The group boxes and buttons are stacked below the label's current bottom edge, so the
        ' layout follows the length of the list above.
        GroupBox1.Top = lbl설명.Top + lbl설명.Height + 30
        GroupBox2.Top = GroupBox1.Top + GroupBox1.Height + 20
        btnOk.Top = GroupBox2.Top + GroupBox2.Height + 20
        btnCancel.Top = GroupBox2.Top + GroupBox2.Height + 20
        ' The form height is derived from the button position so the buttons stay visible.
        Me.Height = btnOk.Top + 80
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim ret As MsgBoxResult
        Dim i As Int16
        ' The confirmation text depends on the chosen mode. If none of the three buttons is
        ' checked, ret keeps its default value, which differs from vbNo, so processing continues
        ' without a prompt.
        If rbtnMove.Checked = True Then
            ret = MsgBox(lbl설명.Text & "을 " & dtp이동일자.Value.Year & "년 " & dtp이동일자.Value.Month & "월 " & dtp이동일자.Value.Day & "일로 이동하시겠습니까? (기존일정 삭제)", vbQuestion + vbYesNo, "이동")
        ElseIf rbtnCopy1.Checked = True Then
            ret = MsgBox(lbl설명.Text & "을 " & dtp이동일자.Value.Year & "년 " & dtp이동일자.Value.Month & "월 " & dtp이동일자.Value.Day & "일로 복사하시겠습니까? (기존일정 보존)", vbQuestion + vbYesNo, "복사")
        ElseIf rbtnCopy2.Checked = True Then
            ret = MsgBox(lbl설명.Text & "을 " & dtp이동일자.Value.Year & "년 " & dtp이동일자.Value.Month & "월 " & dtp이동일자.Value.Day & "일로 복사하시겠습니까? (기존일정 변경표시 후 보존)", vbQuestion + vbYesNo, "변경표시 후 복사")
        End If

        If ret <> vbNo Then
            Dim otherChildForm As Form

            ' Ids are processed in selection order. A failure inside one call is caught and
            ' reported there, and the loop continues with the next id.
            For i = 0 To selectedRowCount - 1
                SUB일정이동및복사(strMoveidArr(i, 0))
            Next
            ' Called once, after every selected entry has been copied or moved.
            Save_DateHourUpdate()

            FrmMain.Grd오늘알람조회()
            ' The view to refresh is chosen by the active child's Name. Names other than the four
            ' below get no refresh.
            otherChildForm = FrmMain.ActiveMdiChild ' 자식폼에 값

            If otherChildForm.Name = "FrmDaily" Then
                FrmDaily.Grd할일조회()
                FrmDaily.Grd특기사항조회()
                FrmDaily.BackgroundWorker2.RunWorkerAsync()
            ElseIf otherChildForm.Name = "FrmMonthly" Then
                FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
            ElseIf otherChildForm.Name = "FrmWeekly" Then
                FrmWeekly.Calender_build()
            ElseIf otherChildForm.Name = "frmFind" Then
                frmFind.Grd통합검색()
            End If

            ' Restores the cursor that SUB일정이동및복사 switched to the wait cursor.
            Me.Cursor = Cursors.Default
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Copies one task to the picker date and then applies the chosen mode to the original. The
    ''' steps run in a fixed order: read the original, shift its dates, insert the copy, copy its
    ''' child rows under the new id, handle the original, and finally rebuild the shared 연결문자 value
    ''' of its group.
    ''' </summary>
    Sub SUB일정이동및복사(ByVal striMid As String)
        Dim rs As OleDb.OleDbDataReader = Nothing
        Try
            Dim strsql As String
            Dim strsql2 As String
            Dim strTask As String = ""
            Dim strdate As String
            Dim stri예고일 As String = ""
            Dim strr예고일 As String = ""
            Dim stralarm As String = ""
            Dim str알람시간 As String = ""
            Dim str알람몇분전 As String = ""
            Dim str알람소리 As String = ""
            Dim strlink As String = ""
            Dim str종료시간 As String = ""
            Dim strhal As String = ""
            Dim strmaxsql As String = ""
            Dim strmaxid As Integer
            Dim sdate1 As Date
            Dim sdate2 As Date
            Dim s_date As Date
            Dim tmh1 As String = ""
            Dim tmh2 As String = ""
            Dim tmh3 As String = ""
            Dim tmh4 As String = ""
            Dim tmh5 As String = ""
            Dim str입력시간 As String = ""
            Dim str글꼴굵게 As String = ""
            Dim str글자색 As String = ""
            Dim str글자색여부 As String = ""
            Dim str우선순위 As String = ""
            Dim str완료 As String = ""
            Dim str년월일 As String = ""
            Dim str시분초 As String = ""
            Dim stri2 As String = ""
            Dim int링크순서 As Int16
            Dim str카테고리 As String = ""
            Dim str연결문자 As String = ""
            ' Keeps the source id for every later query on the original, while strmaxid receives
            ' the id of the copy.
            Dim orgf_id As String = striMid
            '--------------------------------------------------
            If Db_Open_Plag = False Then
                ' Opens the shared connection only when the flag says it is closed.
                DbOpen()
            End If
            Me.Cursor = Cursors.WaitCursor
            rs = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(orgf_id) & "'")
            ' If no row matches, every field keeps its initial empty value.
            If rs.Read Then
                strTask = rs("f_일정내용")          '일정제목
                str년월일 = rs("f_년월일")
                str시분초 = rs("f_시분초")
                stri예고일 = rs("f_이전예고일")  '이전예고일
                strr예고일 = rs("f_이후예고일")  '이후예고일
                stralarm = rs("f_알람유무")        '알람유무
                str연결문자 = rs("f_연결문자")
                str카테고리 = rs("f_카테고리")
                str입력시간 = rs("f_입력일시")
                str글꼴굵게 = rs("f_글자굵게")
                str글자색 = rs("f_글자색")
                ' A null colour flag is stored as "0" so the insert below always has a value. The
                ' f_인명참여여부 value gets the same treatment and is also trimmed.
                If IsDBNull(rs("f_글자색여부")) = True Then
                    str글자색여부 = "0"
                Else
                    str글자색여부 = rs("f_글자색여부")
                End If
                str우선순위 = rs("f_우선순위")
                str완료 = rs("f_완료")
                str종료시간 = rs("f_종료시간")
                strhal = rs("f_하루종일")
                strlink = rs("f_링크유무")
                If IsDBNull(rs("f_인명참여여부")) = True Then
                    stri2 = "0"
                Else
                    stri2 = Trim(rs("f_인명참여여부"))
                End If
            End If
            rs.Close()

            ' Builds the target date as an eight-character string: four-digit year, then two-digit
            ' month and day. This matches the f_년월일 format that the Mid calls below split apart.
            strdate = Format(dtp이동일자.Value.Year, "0000") & Format(dtp이동일자.Value.Month, "00") & Format(dtp이동일자.Value.Day, "00")
            '예고일이 존재할시 차이를 구한후 수정원하는날짜에 그날짜를 더해준다
            If stri예고일 <> "0" Then
                '예고일을 구한다
                sdate1 = Mid(strdate, 1, 4) + "-" + Mid(strdate, 5, 2) + "-" + Mid(strdate, 7, 2)
                sdate2 = Mid(str년월일, 1, 4) + "-" + Mid(str년월일, 5, 2) + "-" + Mid(str년월일, 7, 2)
                s_date = Mid(stri예고일, 1, 4) + "-" + Mid(stri예고일, 5, 2) + "-" + Mid(stri예고일, 7, 2)
                Dim sdate3 As Integer
                ' The offset is the number of days from the original date to the target. Adding it
                ' to the reminder date keeps the same distance. For example, an entry on day 10
                ' with a reminder on day 8, moved to day 13, gets an offset of 3 and a new
                ' reminder on day 11. A value of "0" means no reminder and is left as is.
                sdate3 = DateDiff(DateInterval.Day, sdate2, sdate1, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                sdate2 = DateAdd(DateInterval.Day, sdate3, s_date)
                stri예고일 = Format(Year(sdate2), "0000") & Format(Month(sdate2), "00") & Format(DateAndTime.Day(sdate2), "00")
            End If
            ' Applies the same offset to the later reminder date.
            If strr예고일 <> "0" Then
                '예고일을 구한다
                sdate1 = Mid(strdate, 1, 4) + "-" + Mid(strdate, 5, 2) + "-" + Mid(strdate, 7, 2)
                sdate2 = Mid(str년월일, 1, 4) + "-" + Mid(str년월일, 5, 2) + "-" + Mid(str년월일, 7, 2)
                s_date = Mid(strr예고일, 1, 4) + "-" + Mid(strr예고일, 5, 2) + "-" + Mid(strr예고일, 7, 2)
                Dim sdate3 As Integer
                sdate3 = DateDiff(DateInterval.Day, sdate2, sdate1, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                sdate2 = DateAdd(DateInterval.Day, sdate3, s_date)
                strr예고일 = Format(Year(sdate2), "0000") & Format(Month(sdate2), "00") & Format(DateAndTime.Day(sdate2), "00")
            End If
            '--------------------------------------------------------------------------
            If stralarm <> "0" Then
                ' Reads the alarm rows of the original. Rows whose f_알람몇분전 is "000n" are skipped.
                ' Each qualifying row overwrites the previous one, so only the last is kept.
                rs = db.ExecuteReader("Select * from T_Halalarm where str(f_일정코드) = '" & Str(orgf_id) & "'")
                While rs.Read
                    If rs("f_알람몇분전") <> "000n" Then
                        '알람시간에서 날짜를 먼저 빼주어야 한다.
                        sdate1 = Mid(strdate, 1, 4) + "-" + Mid(strdate, 5, 2) + "-" + Mid(strdate, 7, 2)
                        sdate2 = Mid(str년월일, 1, 4) + "-" + Mid(str년월일, 5, 2) + "-" + Mid(str년월일, 7, 2)
                        s_date = Mid(rs("f_알람시간"), 1, 4) + "-" + Mid(rs("f_알람시간"), 5, 2) + "-" + Mid(rs("f_알람시간"), 7, 2)
                        Dim sdate3 As Integer
                        sdate3 = DateDiff(DateInterval.Day, sdate2, sdate1, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        sdate2 = DateAdd(DateInterval.Day, sdate3, s_date)

                        ' Only the date part of the alarm time is shifted. Characters from
                        ' position 9 onward, up to 14 of them, are carried over unchanged.
                        str알람시간 = Format(Year(sdate2), "0000") & Format(Month(sdate2), "00") & Format(DateAndTime.Day(sdate2), "00") & Mid(rs("f_알람시간"), 9, 14)
                        str알람몇분전 = rs("f_알람몇분전")
                        str알람소리 = rs("f_알람소리")
                    End If
                End While
                rs.Close()
            End If

            ' Link rows are read in f_순서 order into up to five slots. A null link becomes "", and
            ' any rows beyond the fifth are ignored.
            If Trim(strlink) = "1" Then
                int링크순서 = 0
                rs = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(orgf_id) & "' and  f_구분 = '일정' order by f_순서")
                While rs.Read
                    int링크순서 = int링크순서 + 1
                    If int링크순서 = 1 Then
                        tmh1 = IIf(IsDBNull(rs("f_링크")), "", Trim(rs("f_링크")))
                    ElseIf int링크순서 = 2 Then
                        tmh2 = IIf(IsDBNull(rs("f_링크")), "", Trim(rs("f_링크")))
                    ElseIf int링크순서 = 3 Then
                        tmh3 = IIf(IsDBNull(rs("f_링크")), "", Trim(rs("f_링크")))
                    ElseIf int링크순서 = 4 Then
                        tmh4 = IIf(IsDBNull(rs("f_링크")), "", Trim(rs("f_링크")))
                    ElseIf int링크순서 = 5 Then
                        tmh5 = IIf(IsDBNull(rs("f_링크")), "", Trim(rs("f_링크")))
                    End If
                End While
                rs.Close()
            End If
            '--------------------------------------------------------------------------------------
            strsql = "insert into T_Task " &
                "(f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색," & _
                "f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" & _
                "values ('" & SqlString(strdate) &
                "','" & SqlString(str시분초) &
                "','" & strTask.Replace("'", "''") &
                "','" & SqlString(str카테고리) &
                "','" & SqlString(str연결문자) &
                "','" & SqlString(str완료) &
                "','" & SqlString(stri예고일) &
                "','" & SqlString(strr예고일) &
                "','" & SqlString(str글꼴굵게) &
                "','" & SqlString(str글자색) &
                "','" & SqlString(str글자색여부) &
                "','" & SqlString(stralarm) &
                "','" & SqlString(strlink) &
                "','" & SqlString(str종료시간) &
                "','" & SqlString(strhal) &
                "','" & SqlString(str우선순위) &
                "','" & SqlString(str입력시간) &
                "','" & "0" &
                "','" & SqlString(stri2) &
                "')"
            ' The copy is inserted with f_삭제여부 set to "0". The title is escaped directly, and
            ' every other field is escaped through SqlString.
            db.ExecuteNonQuery(strsql)
            If strlink = "1" Then
                ' The copy's id is taken as the largest f_id just after the insert. Empty slots
                ' are skipped, and each link keeps its slot number as its f_순서.
                strmaxsql = "select max(f_id) from T_Task"
                strmaxid = db.ExecuteScalar(strmaxsql)

                If tmh1 <> "" Then
                    strsql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", _
                            strmaxid, Replace(tmh1, "'", "''"), "1", "일정")
                    db.ExecuteNonQuery(strsql)
                End If
                If tmh2 <> "" Then
                    strsql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", _
                            strmaxid, Replace(tmh2, "'", "''"), "2", "일정")
                    db.ExecuteNonQuery(strsql)
                End If
                If tmh3 <> "" Then
                    strsql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", _
                            strmaxid, Replace(tmh3, "'", "''"), "3", "일정")
                    db.ExecuteNonQuery(strsql)
                End If
                If tmh4 <> "" Then
                    strsql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", _
                            strmaxid, Replace(tmh4, "'", "''"), "4", "일정")
                    db.ExecuteNonQuery(strsql)
                End If
                If tmh5 <> "" Then
                    strsql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", _
                            strmaxid, Replace(tmh5, "'", "''"), "5", "일정")
                    db.ExecuteNonQuery(strsql)
                End If
            End If
            '------------------------------------------------------------------------
            If stralarm = "1" Then
                strmaxsql = "select max(f_id) from T_Task"
                strmaxid = db.ExecuteScalar(strmaxsql)
                strsql = String.Format("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values ('{0}','{1}','{2}','{3}')", _
                        strmaxid, SqlString(str알람시간), SqlString(str알람몇분전), SqlString(str알람소리))
                db.ExecuteNonQuery(strsql)
            End If
            ' Every person row linked to the original is re-inserted under the new id with the
            ' same address-book code, name and group.
            If stri2 = "1" Then
                strmaxsql = "select max(f_id) from T_Task"
                strmaxid = db.ExecuteScalar(strmaxsql)
                rs = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(orgf_id) & "' and f_구분 = '일정'") '조회
                While rs.Read
                    strsql = String.Format("insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)values ('{0}','{1}','{2}','{3}','{4}')", _
                            strmaxid, SqlString(rs("f_주소록코드")), SqlString(rs("f_이름")), SqlString(rs("f_그룹")), "일정")
                    db.ExecuteNonQuery(strsql)
                End While
                rs.Close()
            End If
            '------------------------------------------------------------------------------
            If rbtnMove.Checked = True Then
                ' Move mode removes the original's alarm, link and person rows first, then the
                ' task row itself.
                strsql = "delete from T_Halalarm where str(f_일정코드) = '" & Str(orgf_id) & "'"
                db.ExecuteNonQuery(strsql)
                strsql = "delete from T_Link where str(f_코드) = '" & Str(orgf_id) & "' and f_구분 = '일정'"
                db.ExecuteNonQuery(strsql)
                strsql = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(orgf_id) & "' and f_구분 = '일정'"
                db.ExecuteNonQuery(strsql)
                strsql = "delete from T_Task where str(f_id) = '" & Str(orgf_id) & "'"
                db.ExecuteNonQuery(strsql)
            ElseIf rbtnCopy1.Checked = True Then
            ElseIf rbtnCopy2.Checked = True Then
                ' The relabel mode prefixes the original's title with txt머리글 and sets its f_완료 to
                ' '1'. This runs after the insert, so the copy keeps the unprefixed title.
                strTask = Replace(txt머리글.Text, "'", "''") & " " & strTask.Replace("'", "''")
                strsql2 = "Update T_Task set f_일정내용 = '" & strTask & "',f_완료 = '1'where str(f_id) = '" & Str(orgf_id) & "'"
                db.ExecuteNonQuery(strsql2)
            End If
            ' For a task that belongs to a group sharing a 연결문자 value, the value is rebuilt from
            ' its first 20 characters plus the group's latest f_년월일. The rebuilt value is then
            ' written to every row still holding the old one. For example, if the latest date in
            ' the group changes after a move, that new latest date replaces the tail of the
            ' group's value.
            If Trim(str연결문자) <> "" Then
                rs = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & SqlString(str연결문자) & "'")
                If rs.Read Then
                    Dim strmaxymd As String
                    Dim newstr As String
                    strmaxymd = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & SqlString(str연결문자) & "'")
                    newstr = Mid(str연결문자, 1, 20) & Mid(strmaxymd, 1, 4) & Mid(strmaxymd, 5, 2) & Mid(strmaxymd, 7, 2)
                    strsql = "Update T_Task set f_연결문자 = '" & SqlString(newstr) & "'where f_연결문자 = '" & SqlString(str연결문자) & "'"
                    db.ExecuteNonQuery(strsql)
                End If
                rs.Close()
            End If
            '------------------------------------------------------------------------
        Catch ex As Exception
            ' Closes any reader left open, resets the cursor and shows the error. Statements that
            ' ran before the failure are not undone.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then
                rs.Close()
            End If
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string, and single quotes are doubled so values fit
    ''' inside quoted SQL literals. For example, it's becomes it''s.
    ''' </summary>
    Private Function SqlString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return value.ToString().Replace("'", "''")
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub dtp이동일자_ValueChanged(sender As Object, e As EventArgs) Handles dtp이동일자.ValueChanged
        Dim gabs As Integer
        ' The offset is counted in whole days from the base date to the picked date. Negative
        ' values keep their minus sign in the text. For example, two days before shows "설정일 -2일
        ' 전".
        gabs = DateDiff(DateInterval.Day, sdate, dtp이동일자.Value.Date, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        If gabs = 0 Then
            lbl날짜상태.Text = "설정 당일"
        ElseIf gabs < 0 Then
            lbl날짜상태.Text = "설정일 " & gabs & "일 전"
        ElseIf gabs > 0 Then
            lbl날짜상태.Text = "설정일 " & gabs & "일 후"
        End If
    End Sub
End Class
