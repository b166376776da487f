''' <summary>
''' Lets the user soft-delete one scheduled item, or a run of repeated items that share the same
''' f_연결문자 value in T_Task. ShowDialog stores the caller's values in fields before the dialog opens.
''' The Load handler then counts live rows (f_삭제여부 = '0') before, after and around the selected day,
''' and labels or disables each radio option. The delete button stamps f_삭제여부 with the current date
''' and time on the chosen rows instead of removing them, and in two cases rewrites the shared link
''' string so its tail reflects the latest remaining day. Afterwards it refreshes the main form's
''' alarm grid and the active child form, then closes.
''' </summary>
Public Class frmdeletemove
    Dim SujungiD As String
    Dim str연결문자, str구분, str내용, striD As String
    Dim iMdate As Date
    ''' <summary>
    ''' The Load handler sets this to "Y" when no live row with the same link string lies strictly
    ''' after the selected day, and only the one-item delete reads it.
    ''' </summary>
    Dim str마지막반복일정 As String = ""
    ''' <summary>
    ''' Shadows the base ShowDialog so the values are stored before MyBase.ShowDialog runs. The Load
    ''' event fires inside that call and reads these fields, so assigning them afterwards would
    ''' leave Load working with empty values.
    ''' </summary>
    Public Shadows Sub ShowDialog(ByVal parent As IWin32Window, ByVal im연결문자 As String, ByVal im구분 As String, ByVal im내용 As String, ByVal imiD As String, ByVal idate As Date)

        str연결문자 = im연결문자
        str구분 = im구분
        str내용 = im내용
        striD = imiD
        iMdate = idate
        MyBase.ShowDialog(parent)

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal without ending
    ''' it, e.g. it's becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' All setup happens only when the mode string equals "일정삭제". For any other value the panel
    ''' stays hidden and no queries run.
    ''' </summary>
    Private Sub frmdeletemove_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Pnl일정삭제.Visible = False
        If str구분 = "일정삭제" Then
            Me.Text = "일정 삭제"
            Pnl일정삭제.Visible = True
            Rbtn한건삭제.Checked = True
            Lbl선택일정.Text = str내용
            ' Builds an eight-digit yyyyMMdd key, which compares correctly as text against f_년월일
            ' because every part is zero-padded; year 7, month 3, day 5 gives 00070305.
            Dim str기준일자 As String = Format(iMdate.Date.Year, "0000") & Format(iMdate.Date.Month, "00") & Format(iMdate.Date.Day, "00")
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            ' Only whether a live row exists after the selected day matters here, so a single Read
            ' decides the flag.
            Dim 읽을자료 As OleDb.OleDbDataReader
            Dim 자료SQL As String
            자료SQL = "Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" & str기준일자 & "' and f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'"
            읽을자료 = db.ExecuteReader(자료SQL)
            If 읽을자료.Read = True Then
                str마지막반복일정 = ""
            Else
                str마지막반복일정 = "Y"
            End If
            읽을자료.Close()

            Dim sqltxt As String
            Dim i건수 As Int16
            Dim i As Int16
            ' The range is inclusive, so the count includes the selected item itself. Subtracting
            ' one gives the number of other occurrences shown in the label, e.g. a count of 4
            ' reads as 3, and a count of 0 disables the option.
            sqltxt = "select count(f_id) from T_Task where f_년월일 >= '" & str기준일자 & "' and f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'"
            i건수 = db.ExecuteScalar(sqltxt)
            If i건수 = 0 Then
                Rbtn이후삭제.Text = "이후 반복일자 없음"
                Rbtn이후삭제.Enabled = False
            Else
                i = i건수 - 1
                Rbtn이후삭제.Text = "선택된 일정과 그 [이후]의 반복된 " & i & "건 일정 모두 삭제"
            End If

            ' Same counting as above, but for the selected day and earlier.
            sqltxt = "select count(f_id) from T_Task where f_년월일 <= '" & str기준일자 & "' and f_연결문자 = '" & SqlText(str연결문자) & "'and f_삭제여부 = '0'"
            i건수 = db.ExecuteScalar(sqltxt)
            If i건수 = 0 Then
                Rbtn이전삭제.Text = "이전 반복일자 없음"
                Rbtn이전삭제.Enabled = False
            Else
                i = i건수 - 1
                Rbtn이전삭제.Text = "선택된 일정과 그 [이전]의 반복된 " & i & "건 일정 모두 삭제"
            End If

            ' Counts every live occurrence regardless of date, and disables the option when there
            ' are none.
            sqltxt = "select count(f_id) from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'"
            i건수 = db.ExecuteScalar(sqltxt)
            If i건수 = 0 Then
                Rbtn모두삭제.Text = "이전 이후 반복일자 없음"
                Rbtn모두삭제.Enabled = False
                Exit Sub
            Else
                i = i건수 - 1
                Rbtn모두삭제.Text = "선택된 일정과 그 [이전]과 [이후]의 반복된 " & i & "건 일정 모두 삭제"
            End If
        End If

    End Sub

  

    ''' <summary>
    ''' Each branch asks for confirmation and returns without changes on No. On Yes it stamps the
    ''' deletion time on the matching rows, then refreshes the open views and closes the dialog.
    ''' </summary>
    Private Sub btn삭제_Click(sender As Object, e As EventArgs) Handles btn삭제.Click
        Try
            Dim str기준일자, sqltxt, str삭제일시 As String
            Dim f As Form
            Dim 읽을자료 As OleDb.OleDbDataReader
            If Rbtn한건삭제.Checked = True Then
                If MsgBox(Lbl선택일정.Text & " 를(을)" & vbCrLf & vbCrLf & "한건만 휴지통에 버립니다.(다른 반복된 일정은 그대로둠)" & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?", vbYesNo + vbQuestion, "삭제") = vbNo Then
                    Exit Sub
                Else
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If
                    ' A fourteen-digit timestamp, yyyyMMdd followed by HHmmss, written into
                    ' f_삭제여부. The queries here treat any value other than '0' as deleted.
                    str삭제일시 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                    ' Targets just the selected row by id, with both sides converted through Str
                    ' so the comparison is made on the text form of the number.
                    sqltxt = "Update T_Task set f_삭제여부 = '" & str삭제일시 & "'where str(f_id) = '" & Str(striD) & "'"
                    db.ExecuteNonQuery(sqltxt)
                    ' When the removed item was the last occurrence, the remaining series gets a
                    ' new ending recorded in its link string.
                    If str마지막반복일정 = "Y" Then
                        Dim 자료SQL As String
                        Dim str마지막날짜 As String
                        자료SQL = "Select f_년월일 from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'"
                        읽을자료 = db.ExecuteReader(자료SQL)
                        ' The max query runs only when at least one live row is left; otherwise
                        ' the link string is left unchanged.
                        If 읽을자료.Read = True Then
                            str마지막날짜 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'")
                            ' Keeps the first 20 characters of the old link string and appends the
                            ' first eight characters of the latest remaining f_년월일, that is its
                            ' year, month and day parts.
                            Dim str새로운연결문자 As String = Mid(str연결문자, 1, 20) & Mid(str마지막날짜, 1, 4) & Mid(str마지막날짜, 5, 2) & Mid(str마지막날짜, 7, 2)
                            ' The WHERE has no deletion filter, so rows already stamped as deleted
                            ' are relinked too and stay grouped with the series.
                            sqltxt = "Update T_Task set f_연결문자 = '" & SqlText(str새로운연결문자) & "'where f_연결문자 = '" & SqlText(str연결문자) & "'"
                            db.ExecuteNonQuery(sqltxt)
                        End If
                        읽을자료.Close()
                        End If
                    End If
            ElseIf Rbtn이전삭제.Checked = True Then
                If MsgBox(Rbtn이전삭제.Text & "를 합니다." & vbCrLf & vbCrLf & "이전의 반복된 모든 일정을 휴지통에 버리겠습니까?", vbYesNo + vbQuestion, "삭제") = vbNo Then
                    Exit Sub
                Else
                    str기준일자 = Format(iMdate.Date.Year, "0000") & Format(iMdate.Date.Month, "00") & Format(iMdate.Date.Day, "00")
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If
                    str삭제일시 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                    ' Inclusive of the selected day, matching the count shown in the option label.
                    sqltxt = "Update T_Task set f_삭제여부 = '" & str삭제일시 & "'where f_년월일 <= '" & str기준일자 & "' and f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'"
                    db.ExecuteNonQuery(sqltxt)
                End If
            ElseIf Rbtn이후삭제.Checked = True Then
                If MsgBox(Rbtn이후삭제.Text & "를 합니다." & vbCrLf & vbCrLf & "이후의 반복된 모든 일정을 휴지통에 버리겠습니까?", vbYesNo + vbQuestion, "삭제") = vbNo Then
                    Exit Sub
                Else
                    str기준일자 = Format(iMdate.Date.Year, "0000") & Format(iMdate.Date.Month, "00") & Format(iMdate.Date.Day, "00")
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If
                    str삭제일시 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                    ' Inclusive of the selected day. The rows before it survive, so their latest
                    ' date becomes the new end recorded in the link string below.
                    sqltxt = "Update T_Task set f_삭제여부 = '" & str삭제일시 & "'where f_년월일 >= '" & str기준일자 & "' and f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'"
                    db.ExecuteNonQuery(sqltxt)

                    Dim 자료SQL As String
                    Dim str마지막날짜 As String
                    자료SQL = "Select f_년월일 from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'"
                    읽을자료 = db.ExecuteReader(자료SQL)
                    If 읽을자료.Read = True Then
                        str마지막날짜 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'")
                        Dim str새로운연결문자 As String = Mid(str연결문자, 1, 20) & Mid(str마지막날짜, 1, 4) & Mid(str마지막날짜, 5, 2) & Mid(str마지막날짜, 7, 2)
                        sqltxt = "Update T_Task set f_연결문자 = '" & SqlText(str새로운연결문자) & "'where f_연결문자 = '" & SqlText(str연결문자) & "'"
                        db.ExecuteNonQuery(sqltxt)
                    End If
                    읽을자료.Close()
                    End If
            ElseIf Rbtn모두삭제.Checked = True Then
                If MsgBox(Rbtn모두삭제.Text & "를 합니다." & vbCrLf & vbCrLf & "이전 이후의 반복된 모든 일정을 휴지통에 버리겠습니까?", vbYesNo + vbQuestion, "삭제") = vbNo Then
                    Exit Sub
                Else
                    str기준일자 = Format(iMdate.Date.Year, "0000") & Format(iMdate.Date.Month, "00") & Format(iMdate.Date.Day, "00")
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If
                    str삭제일시 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                    ' Stamps every live row in the series, whatever its date.
                    sqltxt = "Update T_Task set f_삭제여부 = '" & str삭제일시 & "'where f_연결문자 = '" & SqlText(str연결문자) & "' and f_삭제여부 = '0'"
                    db.ExecuteNonQuery(sqltxt)
                End If

            End If
            ' Reached only after a confirmed delete, since each No answer exits earlier.
            Call Save_DateHourUpdate()
            '검색(조회1)
            Call FrmMain.Grd오늘알람조회()
            ' Picks the refresh by the active child form's Name, and an unlisted name gets no
            ' child refresh.
            f = FrmMain.ActiveMdiChild
            If f.Name = "FrmDaily" Then
                FrmDaily.Grd할일조회()
                FrmDaily.Grd특기사항조회()
            ElseIf f.Name = "FrmMonthly" Then
                Call FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
            ElseIf f.Name = "FrmWeekly" Then
                Call FrmWeekly.Calender_build()
            ElseIf f.Name = "frmFind" Then
            End If
            Me.Close()
        Catch ex As Exception
            ' On any error the message is shown and Me.Close is skipped, so the dialog stays open.
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try

    End Sub


    Private Sub btn취소_Click(sender As Object, e As EventArgs) Handles btn취소.Click
        Me.Close()
    End Sub

End Class
