' Moves or copies items between the schedule grid Grd할일 and the progress grid Grd추진사항 by drag and
' drop, and also handles three print menu items. A MouseDown starts a drag whose text is a
' two-character source tag ("일정" or "추진"), a mode digit and the id in the row's column 0. The mode
' digit is 1 for a copy when Ctrl is held and 2 for a move. The target grid's DragDrop ignores
' text carrying its own tag and passes the rest to SUB추진일정 or SUB일정추진. Those routines read the
' source row from T_Task or T_TodoTask along with at most five links, insert a new row and its
' links in the other table, delete the source on a move, and refresh the grids.
Imports System.Data.OleDb

Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

    Private Sub Mnu일메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모인쇄.Click
        ' Only the date part of the calendar selection is passed, so the dialog gets a midnight
        ' value for the chosen day.
        Dim sDate = MCalen.SelectionStart.Date
        frmPrint.ShowDialog(Me, "일메모", sDate)
    End Sub

    Private Sub Mnu월메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모인쇄.Click
        Dim sDate = MCalen.SelectionStart.Date
        frmPrint.ShowDialog(Me, "월메모", sDate)
    End Sub

    ''' <summary>
    ''' The handler clears the header flag on every press, so it stays set only when this press
    ''' lands outside the data rows.
    ''' </summary>
    Private Sub Grd할일_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd할일.MouseDown
        Grd할일헤더클릭 = False
        ' Right-clicks and double-clicks return before any drag starts, which leaves those
        ' gestures to other handlers.
        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        If e.Clicks = 2 Then Exit Sub
        Dim ht = Grd할일.HitTest(e.X, e.Y)
        If ht.RowIndex = -1 Then
            Grd할일헤더클릭 = True
            Exit Sub
        End If
        ' A press in column 9 never starts a drag.
        If ht.ColumnIndex = 9 Then Exit Sub
        Dim wPreFix As String
        ' Example: a Ctrl-press on a row whose id is 57 sends "일정157", and a plain press sends
        ' "일정257". DoDragDrop blocks until the drop ends, so the target's DragDrop handler runs
        ' inside this call.
        If My.Computer.Keyboard.CtrlKeyDown Then
            wPreFix = "일정1" & Grd할일.Item(0, ht.RowIndex).Value
            Grd할일.DoDragDrop(wPreFix, DragDropEffects.Copy)
        Else
            wPreFix = "일정2" & Grd할일.Item(0, ht.RowIndex).Value
            Grd할일.DoDragDrop(wPreFix, DragDropEffects.Move)
        End If
    End Sub

    Private Sub Grd할일_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd할일.DragEnter
        ' Copy or Move is chosen from the Ctrl state when the pointer enters. The drop routines
        ' never read e.Effect; they take copy or move from the digit in the dragged text.
        If e.Data.GetDataPresent(DataFormats.Text) And My.Computer.Keyboard.CtrlKeyDown Then
            'Copy만
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            'Move만
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Any text that does not start with "일정" reaches SUB추진일정, including text dragged in from
    ''' outside the application.
    ''' </summary>
    Private Sub Grd할일_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd할일.DragDrop
        Dim sText As String = e.Data.GetData(DataFormats.Text).ToString
        ' Rows dragged within the schedule grid are ignored, so a row cannot be converted into its
        ' own table.
        If Strings.Left(sText, 2) = "일정" Then Exit Sub
        SUB추진일정(sText)
    End Sub

    Private Sub Grd추진사항_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd추진사항.MouseDown
        Grd추진헤더클릭 = False
        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        If e.Clicks = 2 Then Exit Sub
        Dim ht = Grd추진사항.HitTest(e.X, e.Y)
        ' Here the column test comes before the row test, so a press on column 8 of the header row
        ' does not set Grd추진헤더클릭.
        If ht.ColumnIndex = 8 Then Exit Sub
        If ht.RowIndex = -1 Then
            Grd추진헤더클릭 = True
            Exit Sub
        End If
        Dim wPreFix As String
        ' The text has the same layout as the schedule grid's, with the "추진" tag, e.g. "추진257" for
        ' a move of id 57.
        If My.Computer.Keyboard.CtrlKeyDown Then
            wPreFix = "추진1" & Grd추진사항.Item(0, ht.RowIndex).Value
            Grd추진사항.DoDragDrop(wPreFix, DragDropEffects.Copy)
        Else
            wPreFix = "추진2" & Grd추진사항.Item(0, ht.RowIndex).Value
            Grd추진사항.DoDragDrop(wPreFix, DragDropEffects.Move)
        End If
    End Sub
    Private Sub Grd추진사항_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd추진사항.DragEnter
        ' This uses the same Copy/Move rule as the schedule grid's DragEnter.
        If e.Data.GetDataPresent(DataFormats.Text) And My.Computer.Keyboard.CtrlKeyDown Then
            'Copy만
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            'Move만
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Grd추진사항_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd추진사항.DragDrop
        Dim sText As String = e.Data.GetData(DataFormats.Text).ToString
        ' Progress rows dropped back onto their own grid are ignored; only text with another tag
        ' is converted into a progress item.
        If Strings.Left(sText, 2) = "추진" Then Exit Sub
        SUB일정추진(sText)
    End Sub

    ''' <summary>
    ''' Builds a T_TodoTask row from the T_Task row named in imText, copies its links, and on a move
    ''' (mode digit 2) removes the task with its alarms and links.
    ''' </summary>
    Public Sub SUB일정추진(imText As String)
        Dim DR As OleDbDataReader
        Dim wSql As String
        Dim wCount As Int16
        Dim wCharField As String
        Dim w추진내용, w링크유무, w링크1, w링크2, w링크3, w링크4, w링크5 As String
        Dim w카테고리, w연결문자, w입력일시, w글자굵게, w글자색, w글자색여부 As String
        Dim w우선순위, w상태, w완료, w완료일시 As String
        Dim w기존코드 As Integer

        Try
            ' The fields start empty, so if no T_Task row matches, the later steps run with empty
            ' strings rather than Nothing.
            w추진내용 = "" : w링크유무 = "" : w링크1 = "" : w링크2 = "" : w링크3 = "" : w링크4 = "" : w링크5 = ""
            w카테고리 = "" : w연결문자 = "" : w입력일시 = "" : w글자굵게 = "" : w글자색 = "" : w글자색여부 = ""
            w우선순위 = "" : w상태 = "" : w완료 = "" : w완료일시 = ""

            ' The first three characters are the tag and mode digit, so "일정257" yields "57". Len
            ' counts characters, so each Hangul syllable counts as one.
            wCharField = Microsoft.VisualBasic.Right(imText, Len(imText) - 3)
            If Db_Open_Plag = False Then Call DbOpen()
            '----------------
            Me.Cursor = Cursors.WaitCursor
            ' VB's Str converts the id to a number and adds a leading space for non-negative
            ' values. The match therefore depends on the query's str(f_id) formatting the id the
            ' same way.
            DR = db.ExecuteReader("Select * from T_Task where str(f_id) = " & "'" & Str(wCharField) & "'")
            If DR.Read() = True Then
                w추진내용 = DR("f_일정내용")
                w카테고리 = DR("f_카테고리")
                w입력일시 = DR("f_입력일시")
                w글자굵게 = DR("f_글자굵게")
                w글자색 = DR("f_글자색")
                If IsDBNull(DR("f_글자색여부")) Then
                    w글자색여부 = "0"
                Else
                    w글자색여부 = DR("f_글자색여부")
                End If
                w연결문자 = DR("f_연결문자")
                w우선순위 = DR("f_우선순위")
                ' Any completion flag other than "0" becomes "1". A completed task gets status 100
                ' and today's date as yyyymmdd; an open task gets status 999 and no completion
                ' date.
                If DR("f_완료") = "0" Then
                    w완료 = DR("f_완료")
                Else
                    w완료 = "1"
                End If
                If w완료 = "1" Then
                    w상태 = "100"
                    w완료일시 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00")
                Else
                    w상태 = "999"
                    w완료일시 = ""
                End If
                w링크유무 = DR("f_링크유무")
            End If
            DR.Close()
            '---------------------
            If w링크유무 = "1" Then
                wCount = 0
                ' Only the first five links tagged '일정' are kept, in f_순서 order. Null links become
                ' empty strings, and further rows are read but discarded.
                DR = db.ExecuteReader("Select * from T_Link where str(f_코드) = " & "'" & Str(wCharField) & "'" & " and  f_구분 = " & "'일정'" & " order by f_순서")
                Do While DR.Read
                    wCount += 1
                    If wCount = 1 Then
                        w링크1 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    ElseIf wCount = 2 Then
                        w링크2 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    ElseIf wCount = 3 Then
                        w링크3 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    ElseIf wCount = 4 Then
                        w링크4 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    ElseIf wCount = 5 Then
                        w링크5 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    End If
                Loop
                DR.Close()
            End If
            '---
            wSql = "insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_입력일시," & _
                                 "f_글자굵게,f_글자색,f_글자색여부,f_우선순위,f_상태,f_완료,f_링크유무,f_삭제여부)" & _
                                 "values ('" & w추진내용.Replace("'", "''") & "','" & EscapeQuote(w카테고리) & "','" & _
                                 "','" & _
                                 "','" & EscapeQuote(w완료일시) & "','" & EscapeQuote(w입력일시) & "','" & _
                                 EscapeQuote(w글자굵게) & "','" & EscapeQuote(w글자색) & "','" & EscapeQuote(w글자색여부) & "','" & EscapeQuote(w우선순위) & "','" & _
                                 EscapeQuote(w상태) & "','" & EscapeQuote(w완료) & "','" & EscapeQuote(w링크유무) & "','0')"
            db.ExecuteNonQuery(wSql)
            If w링크유무 = "1" Then
                ' The new row's id is taken as the table's largest f_id right after the insert,
                ' and the copied links are attached to it with the '추진' tag.
                wSql = "select max(f_id) from T_TodoTask"
                w기존코드 = db.ExecuteScalar(wSql)
                ' Empty link slots are skipped, so the new row's f_순서 values can have gaps only
                ' where the source link was blank.
                If w링크1 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w기존코드, Replace(w링크1, "'", "''"), "1", "추진")
                    db.ExecuteNonQuery(wSql)
                End If
                If w링크2 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w기존코드, Replace(w링크2, "'", "''"), "2", "추진")
                    db.ExecuteNonQuery(wSql)
                End If
                If w링크3 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w기존코드, Replace(w링크3, "'", "''"), "3", "추진")
                    db.ExecuteNonQuery(wSql)
                End If
                If w링크4 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w기존코드, Replace(w링크4, "'", "''"), "4", "추진")
                    db.ExecuteNonQuery(wSql)
                End If
                If w링크5 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w기존코드, Replace(w링크5, "'", "''"), "5", "추진")
                    db.ExecuteNonQuery(wSql)
                End If
            End If
            '----
            If Mid(imText, 3, 1) <> "1" Then
                If Mid(imText, 3, 1) = "2" Then
                    wSql = "delete from T_Halalarm where str(f_일정코드) = " & "'" & Str(wCharField) & "'"
                    db.ExecuteNonQuery(wSql)
                    wSql = "delete from T_Link where str(f_코드) = " & "'" & Str(wCharField) & "'" & " and f_구분 = " & "'일정'"
                    db.ExecuteNonQuery(wSql)
                    wSql = "delete from T_Task where str(f_id) = " & "'" & Str(wCharField) & "'"
                    db.ExecuteNonQuery(wSql)
                End If
            End If

            ' After a move, tasks that share the connect string are relabeled. The first 20
            ' characters are kept and the highest remaining f_년월일 among live rows is appended, so
            ' the suffix follows the last surviving day. The UPDATE has no f_삭제여부 filter, so it
            ' relabels deleted rows too.
            If Trim(w연결문자) <> "" Then
                DR = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = " & "'" & EscapeQuote(w연결문자) & "' and f_삭제여부 = '0'")
                If DR.Read() = True Then
                    ' The three Mid calls rebuild the first eight characters of wYMD, i.e. the
                    ' yyyymmdd value.
                    Dim wYMD As String = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = " & "'" & EscapeQuote(w연결문자) & "' and f_삭제여부 = '0'")
                    Dim wNewConnectChar As String = Mid(w연결문자, 1, 20) & Mid(wYMD, 1, 4) & Mid(wYMD, 5, 2) & Mid(wYMD, 7, 2)
                    wSql = "Update T_Task set f_연결문자 = " & "'" & EscapeQuote(wNewConnectChar) & "'" & "where f_연결문자 = " & "'" & EscapeQuote(w연결문자) & "'"
                    db.ExecuteNonQuery(wSql)
                End If
                DR.Close()

                Call Grd특기사항조회()
            End If

            ' Save_DateHourUpdate runs only on success; the Catch path skips it and every grid
            ' refresh.
            Call Save_DateHourUpdate()

            Call Grd할일조회()
            Call Grd추진사항조회()
            ' The main form's alarm list is reloaded because a move may have deleted alarms from
            ' T_Halalarm.
            FrmMain.Grd오늘알람조회()

            Me.Cursor = Cursors.Default

            Exit Sub
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' The reader is closed here only if an exception left it open, so the next
            ' ExecuteReader on db does not meet an open reader.
            If DR IsNot Nothing AndAlso Not DR.IsClosed Then DR.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Builds a T_Task row on the calendar's selected day from the T_TodoTask row named in imText,
    ''' copies its links, and on a move (mode digit 2) deletes the progress item.
    ''' </summary>
    Public Sub SUB추진일정(imText As String)
        Dim DR As OleDbDataReader
        Dim wSql As String
        Dim wCharField As String
        Dim w내용, w링크유무, w링크1, w링크2, w링크3, w링크4, w링크5 As String
        Dim w카테고리, w연결문자, w입력일시, w글자굵게, w글자색, w글자색여부 As String
        Dim w우선순위, w상태, w완료, w완료일시, w년월일, w시분초, w종료시간 As String
        Dim wCount As Int16
        Dim w추진기존코드 As Integer

        Try
            w내용 = "" : w링크유무 = "" : w링크1 = "" : w링크2 = "" : w링크3 = "" : w링크4 = "" : w링크5 = ""
            w카테고리 = "" : w연결문자 = "" : w입력일시 = "" : w글자굵게 = "" : w글자색 = "" : w글자색여부 = ""
            w우선순위 = "" : w상태 = "" : w완료 = "" : w완료일시 = "" : w년월일 = "" : w시분초 = "" : w종료시간 = ""

            wCharField = Microsoft.VisualBasic.Right(imText, Len(imText) - 3)
            If Db_Open_Plag = False Then Call DbOpen()
            '----------------
            Me.Cursor = Cursors.WaitCursor
            DR = db.ExecuteReader("Select * from T_TodoTask where str(f_id) = " & "'" & Str(wCharField) & "'")
            If DR.Read() = True Then
                w내용 = DR("f_추진내용")
                w카테고리 = DR("f_카테고리")
                w입력일시 = DR("f_입력일시")
                w글자굵게 = DR("f_글자굵게")
                w글자색 = DR("f_글자색")
                If IsDBNull(DR("f_글자색여부")) Then
                    w글자색여부 = "0"
                Else
                    w글자색여부 = DR("f_글자색여부")
                End If
                w우선순위 = DR("f_우선순위")
                ' An open item stores "0" in f_완료; a completed one stores the first eight
                ' characters of its f_완료일시 instead of a flag.
                If DR("f_완료") = "0" Then
                    w완료 = DR("f_완료")
                Else
                    w완료 = Mid(DR("f_완료일시"), 1, 8)
                End If
                w링크유무 = DR("f_링크유무")
            End If
            DR.Close()

            ' The new task is placed on the day selected in MCalen, not on the date the progress
            ' item was entered.
            w년월일 = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")
            ' The start time and end time both come from characters 9–14 of f_입력일시. Example:
            ' "20xx0101093015" gives "093015".
            w시분초 = Mid(w입력일시, 9, 2) & Mid(w입력일시, 11, 2) & Mid(w입력일시, 13, 2)
            w종료시간 = Mid(w입력일시, 9, 2) & Mid(w입력일시, 11, 2) & Mid(w입력일시, 13, 2)

            If w링크유무 = "1" Then
                wCount = 0
                DR = db.ExecuteReader("Select * from T_Link where str(f_코드) = " & "'" & Str(wCharField) & "'" & " and  f_구분 = " & "'추진'" & " order by f_순서")
                Do While DR.Read
                    wCount += 1
                    If wCount = 1 Then
                        w링크1 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    ElseIf wCount = 2 Then
                        w링크2 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    ElseIf wCount = 3 Then
                        w링크3 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    ElseIf wCount = 4 Then
                        w링크4 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    ElseIf wCount = 5 Then
                        w링크5 = IIf(IsDBNull(DR("f_링크")), "", Trim(DR("f_링크")))
                    End If
                Loop
                DR.Close()
            End If

            ' The connect string is a single space, and alarms, the before/after notice days,
            ' all-day and the participant flag are all '0'. This makes the new task a stand-alone
            ' entry with no alarms.
            wSql = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일," & _
                                "f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" & _
                                "values ('" & w년월일 & "','" & EscapeQuote(w시분초) & "','" & w내용.Replace("'", "''") & "','" & EscapeQuote(w카테고리) & "'," & _
                                "' '" & ",'" & EscapeQuote(w완료) & "','0','0','" & _
                                EscapeQuote(w글자굵게) & "','" & EscapeQuote(w글자색) & "','" & EscapeQuote(w글자색여부) & "','0','" & EscapeQuote(w링크유무) & "','" & EscapeQuote(w종료시간) & "','0','" & EscapeQuote(w우선순위) & "','" & EscapeQuote(w입력일시) & "','0','0')"
            db.ExecuteNonQuery(wSql)
            If w링크유무 = "1" Then
                ' The largest T_Task id after the insert is taken as the new task's id, and the
                ' copied links go under it with the '일정' tag.
                wSql = "select max(f_id) from T_Task"
                w추진기존코드 = db.ExecuteScalar(wSql)
                If w링크1 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w추진기존코드, Replace(w링크1, "'", "''"), "1", "일정")
                    db.ExecuteNonQuery(wSql)
                End If
                If w링크2 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w추진기존코드, Replace(w링크2, "'", "''"), "2", "일정")
                    db.ExecuteNonQuery(wSql)
                End If
                If w링크3 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w추진기존코드, Replace(w링크3, "'", "''"), "3", "일정")
                    db.ExecuteNonQuery(wSql)
                End If
                If w링크4 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w추진기존코드, Replace(w링크4, "'", "''"), "4", "일정")
                    db.ExecuteNonQuery(wSql)
                End If
                If w링크5 <> "" Then
                    wSql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", w추진기존코드, Replace(w링크5, "'", "''"), "5", "일정")
                    db.ExecuteNonQuery(wSql)
                End If
            End If
            '----
            If Mid(imText, 3, 1) = "1" Then
                Call Grd할일조회()
            ElseIf Mid(imText, 3, 1) = "2" Then
                wSql = "delete from T_Link where str(f_코드) = " & "'" & Str(wCharField) & "'" & " and f_구분 = " & "'추진'"
                db.ExecuteNonQuery(wSql)
                wSql = "delete from T_Todotask where str(f_id) = " & "'" & Str(wCharField) & "'"
                db.ExecuteNonQuery(wSql)
                Call Grd할일조회()
                Call Grd추진사항조회()
            End If

            Call Save_DateHourUpdate()

            Me.Cursor = Cursors.Default

            Exit Sub
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Any reader still open when an exception occurs is closed before the message is
            ' shown, so db stays usable.
            If DR IsNot Nothing AndAlso Not DR.IsClosed Then DR.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub Mnu오늘일정인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu오늘일정인쇄.Click
        Try
            Dim wDescription, wHeader As String

            ' The row count is converted to a string and compared with 0 through VB's implicit
            ' conversion. An empty grid stops the print with a message naming the selected day.
            If Grd할일.Rows.Count.ToString = 0 Then
                MsgBox(MCalen.SelectionStart.Year & "년 " & MCalen.SelectionStart.Month & "월 " & MCalen.SelectionStart.Day & "일 인쇄 할 일정이 없습니다.")
                Exit Sub
            End If

            ' wYMD is the selected day as yyyymmdd, the same format as f_년월일, so the query matches
            ' rows by string equality.
            Dim wYMD As String = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")

            '---------------------------------------------
            QUERY_STRING = "Select * from T_Task where f_년월일 = " & "'" & wYMD & "'" & " and f_삭제여부 = '0'" & _
                           " order by f_년월일, f_시분초"
            DATATABLE_NAME = "T_Task"
            wDescription = "일정 자료"             '이 문구가 크게 인쇄됩니다.
            wHeader = "(" & MCalen.SelectionStart.Year & "년 " & MCalen.SelectionStart.Month & "월 " & MCalen.SelectionStart.Day & "일)"
            frmReport.Show(Me, QUERY_STRING, wDescription, wHeader, "RptTask.rdlc")
            '---------------------------------------------
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Makes a value safe to place inside a single-quoted SQL literal by doubling each quote, so
    ''' "it's" becomes "it''s". Nothing becomes an empty string, so the caller's concatenation
    ''' always gets a string.
    ''' </summary>
    Private Function EscapeQuote(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

End Class
