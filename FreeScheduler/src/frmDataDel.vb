''' <summary>
''' Lets the user permanently remove schedule items, day memos, month memos or to-dos that fall
''' before or after a chosen day, or all of them. Each button passes a kind and a range to one
''' shared routine. That routine maps the kind to a table and a date column, builds one WHERE
''' clause, counts the matching rows and asks for confirmation. For tasks and to-dos it then clears
''' their dependent rows one id at a time before deleting the main rows with the same clause. Every
''' statement is built by 자료명령, which binds the date key to the SQL's placeholder.
''' </summary>
Public Class frmDataDel

    Private Sub btn이전일정삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이전일정삭제.Click
        Call Sub자료삭제("일정", "이전")
    End Sub

    Private Sub btn이후일정삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이후일정삭제.Click
        Call Sub자료삭제("일정", "이후")
    End Sub

    Private Sub btn모든일정삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn모든일정삭제.Click
        Call Sub자료삭제("일정", "모든")
    End Sub

    Private Sub btn이전일메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이전일메모삭제.Click
        Call Sub자료삭제("일메모", "이전")
    End Sub

    Private Sub btn이후일메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이후일메모삭제.Click
        Call Sub자료삭제("일메모", "이후")
    End Sub

    Private Sub btn모든일메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn모든일메모삭제.Click
        Call Sub자료삭제("일메모", "모든")
    End Sub

    Private Sub btn이전월메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이전월메모삭제.Click
        Call Sub자료삭제("월메모", "이전")
    End Sub

    Private Sub btn이후월메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이후월메모삭제.Click
        Call Sub자료삭제("월메모", "이후")
    End Sub

    Private Sub btn모든월메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn모든월메모삭제.Click
        Call Sub자료삭제("월메모", "모든")
    End Sub

    Private Sub btn이전추진삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이전추진삭제.Click
        Call Sub자료삭제("추진", "이전")
    End Sub

    Private Sub btn이후추진삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이후추진삭제.Click
        Call Sub자료삭제("추진", "이후")
    End Sub

    Private Sub btn모든추진삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn모든추진삭제.Click
        Call Sub자료삭제("추진", "모든")
    End Sub

    ''' <summary>
    ''' Deletes for good, after a confirmation, the items of one kind dated before (이전) or after
    ''' (이후) the chosen day, or all of them (모든), with the alarms, links and address links of
    ''' the tasks. The chosen day itself is kept. Month memos compare by year and month, to-dos
    ''' by their start date; to-dos without a start date go only with 모든.
    ''' </summary>
    Private Sub Sub자료삭제(ByVal str종류 As String, ByVal str범위 As String)
        Dim str테이블 As String = ""
        Dim str날짜칼럼 As String = ""
        ' The key is eight-digit yyyyMMdd text, so the comparisons below are string comparisons
        ' whose order matches date order.
        Dim str기준 As String = Format(Dtp기준일자.Value, "yyyyMMdd")
        Dim str조건 As String = ""
        Dim i건수 As Integer
        Dim Reader As OleDb.OleDbDataReader
        Dim SanghoCode As String

        Try
            Select Case str종류
                Case "일정"
                    str테이블 = "T_Task"
                    str날짜칼럼 = "f_년월일"
                Case "일메모"
                    str테이블 = "T_Daymemo"
                    str날짜칼럼 = "f_년월일"
                Case "월메모"
                    str테이블 = "T_Monthmemo"
                    str날짜칼럼 = "f_년월"
                    ' Month memos are keyed by year and month, so only the first six characters
                    ' (yyyyMM) are kept for comparison.
                    str기준 = Mid(str기준, 1, 6)
                Case "추진"
                    str테이블 = "T_TodoTask"
                    ' Only the first eight characters of the start value are compared, so it lines
                    ' up with the yyyyMMdd key.
                    str날짜칼럼 = "Mid(f_시작일시,1,8)"
            End Select

            If str범위 = "이전" Then
                ' An empty date sorts below every key, so without the <> '' guard undated rows
                ' would be caught by 이전; with 이후 they can never be greater, and with 모든 the
                ' condition stays empty and the whole table matches.
                str조건 = " where " & str날짜칼럼 & " <> '' and " & str날짜칼럼 & " < ?"
            ElseIf str범위 = "이후" Then
                str조건 = " where " & str날짜칼럼 & " > ?"
            End If

            If Db_Open_Plag = False Then DbOpen()

            ' Val turns the scalar's text into a number, so a Nothing result reads as 0 and ends
            ' in the no-data message.
            i건수 = Val(Convert.ToString(자료명령("select count(f_id) from " & str테이블 & str조건, str기준).ExecuteScalar()))
            If i건수 = 0 Then
                MsgBox("삭제할 자료가 없습니다.", MsgBoxStyle.Information, Me.Text)
                Exit Sub
            End If

            If MsgBox(str종류 & " " & i건수 & "건을 영구히 삭제합니다. 삭제한 자료는 휴지통에서 복원할 수 없습니다." & vbCrLf & vbCrLf &
                      "삭제하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제") = MsgBoxResult.No Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The alarm, link and address rows are matched by the task ids, so they go first.
            If str종류 = "일정" Or str종류 = "추진" Then
                ' The id query reuses the same condition and key as the final delete, so the
                ' dependent rows cleared here belong to exactly the rows removed afterwards.
                Reader = 자료명령("select f_id from " & str테이블 & str조건, str기준).ExecuteReader()
                Do While Reader.Read
                    SanghoCode = Reader("f_id")
                    If str종류 = "일정" Then
                        자료명령("delete from T_Halalarm where f_일정코드 = ?", SanghoCode).ExecuteNonQuery()
                        자료명령("delete from T_TaskJuso where f_일정코드 = ? and f_구분 = '일정'", SanghoCode).ExecuteNonQuery()
                    End If
                    ' 자료명령 sees a "?" and binds the id as its first parameter. The kind is then
                    ' added second; OleDb matches parameters by position, so the names do not
                    ' matter.
                    Dim cmd As OleDb.OleDbCommand = 자료명령("delete from T_Link where f_코드 = ? and f_구분 = ?", SanghoCode)
                    cmd.Parameters.AddWithValue("@구분", str종류)
                    cmd.ExecuteNonQuery()
                Loop
                ' The reader is closed before the main delete runs on the same connection.
                Reader.Close()
            End If

            자료명령("delete from " & str테이블 & str조건, str기준).ExecuteNonQuery()

            ' These refresh steps run only if every delete succeeded; any exception jumps to
            ' Catch, which restores the cursor and shows the message instead.
            Save_DateHourUpdate()
            FrmMain.Grd오늘알람조회()

            Me.Cursor = Cursors.Default
            MsgBox(str종류 & " " & i건수 & "건을 삭제했습니다.", MsgBoxStyle.Information, Me.Text)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' A command on the open data file whose "?" takes the date key, when the SQL has one.
    ''' </summary>
    Private Function 자료명령(ByVal strSql As String, ByVal str기준 As String) As OleDb.OleDbCommand
        Dim cmd As New OleDb.OleDbCommand(strSql, db.Conn)
        ' The date key is bound only when the SQL has a "?", so an unconditioned 모든 query runs
        ' without parameters.
        If InStr(strSql, "?") > 0 Then cmd.Parameters.AddWithValue("@기준", str기준)
        Return cmd
    End Function

End Class
