' Handles the monthly calendar form's menu and navigation actions. These cover editing, bolding,
' copying and printing tasks, saving a display option, opening links, changing the shown date,
' switching to the daily view and opening the month memo. Data actions first open the database if
' Db_Open_Plag is false, then read or update T_Task or T_Option through db. Those that change data
' finish with Save_DateHourUpdate and a Calender_build for the date in DtpMdate. Selection-based
' actions read SelectedGrid, where column 0 holds the task id. They act only when column 2 of the
' first selected row starts with "02".
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class FrmMonthly
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the task's f_연결문자 value by id and opens frmTaskadd in a mode chosen from it. A blank
    ''' value becomes "0", and an id with no matching row returns without opening anything.
    ''' </summary>
    Public Sub Edit일정frmTaskAddShow(iMid2 As String)
        Try

            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            Dim data_reader As OleDbDataReader

            Dim s1 As String = "0"
            ' Str converts iMid2 to a number and back to text, so a non-numeric id throws and ends
            ' up in the Catch below.
            data_reader = db.ExecuteReader("Select f_연결문자 from T_Task where str(f_id) = '" & Str(iMid2) & "'")
            If data_reader.Read Then
                If Trim(data_reader!f_연결문자) = "" Then
                    s1 = "0"
                Else
                    s1 = data_reader!f_연결문자
                End If
                data_reader.Close()
            Else
                data_reader.Close()
                Exit Sub
            End If


            ' This is a string comparison, so only values that sort above "0" count as repeating.
            ' Yes passes mode "2" (this and later repeats), No passes "1" (this one only), and
            ' Cancel exits.
            If s1 > "0" Then
                Dim iAnswer As String = MsgBox("반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf & "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf & "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", MsgBoxStyle.YesNoCancel)
                If iAnswer = vbNo Then
                    frmTaskadd.ShowDialog(Me, s1, "1", iMid2, Me.DtpMdate.Value)
                ElseIf iAnswer = vbYes Then
                    frmTaskadd.ShowDialog(Me, s1, "2", iMid2, Me.DtpMdate.Value)
                Else '취소인경우
                    Exit Sub
                End If
            Else
                ' Non-repeating tasks open in mode "0" with their link value passed as "0".
                frmTaskadd.ShowDialog(Me, s1, "0", iMid2, Me.DtpMdate.Value)
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Flips f_글자굵게 between "0" and "1" for every selected row, then redraws the month.
    ''' </summary>
    Private Sub Mnu글자굵게_Click(sender As Object, e As EventArgs) Handles Mnu글자굵게.Click
        Try
            Dim i As Integer
            Dim select_iMid2 As String
            Dim tmpS As String = ""
            Dim Query_Str As String

            ' Stops on an empty grid, on no selection, or when the first selected row's column 2
            ' does not start with "02". Only that first row is checked.
            Dim iCount As Integer = SelectedGrid.Rows.Count
            If iCount.ToString = 0 Then
                MsgBox("선택된 일정이 없습니다.")
                Exit Sub
            End If
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub '선택된 Row없으면 종료
            If Strings.Left(Trim(SelectedGrid(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then Exit Sub

            ' Collects the selected row indexes into SelectedRowArray. Walking GetNextRow from -1
            ' returns them in grid order, for example rows 2, 5 and 7 give {2, 5, 7}.
            Dim iSelectedRowTotalCount As Integer = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim iTop As Integer = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim iBottom As Integer = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)
            Dim SelectedRowArray(1) As Integer
            ReDim SelectedRowArray(iSelectedRowTotalCount - 1)

            Dim iRowCnt As Short = 0
            Dim iSelectedRow As Short = -1
            For i = iTop To (iTop + iSelectedRowTotalCount - 1)
                If iRowCnt = -1 Then Exit For
                iSelectedRow = SelectedGrid.Rows.GetNextRow(iSelectedRow, DataGridViewElementStates.Selected)
                SelectedRowArray(iRowCnt) = iSelectedRow
                iRowCnt += 1
            Next


            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            ' One read and one update per selected row. A stored "0" becomes "1", and any other
            ' value becomes "0".
            For i = 0 To (iSelectedRowTotalCount - 1)
                select_iMid2 = Trim(SelectedGrid(0, SelectedRowArray(i)).Value)

                Dim data_reader As OleDbDataReader
                data_reader = db.ExecuteReader("Select f_id, f_글자굵게 from T_Task where str(f_id) = '" & Str(select_iMid2) & "'")
                If data_reader.Read Then
                    tmpS = Trim(data_reader!f_글자굵게)
                End If
                data_reader.Close()
                If tmpS = "0" Then
                    Query_Str = "Update T_Task set f_글자굵게 = '1' where str(f_id) = '" & Str(select_iMid2) & "'"
                    db.ExecuteNonQuery(Query_Str)
                Else
                    Query_Str = "Update T_Task set f_글자굵게 = '0' where str(f_id) = '" & Str(select_iMid2) & "'"
                    db.ExecuteNonQuery(Query_Str)
                End If
            Next
            ' Runs once after all rows are updated, so the calendar is rebuilt a single time with
            ' the new bold states.
            Call Save_DateHourUpdate()
            Call Calender_build(Me.DtpMdate.Value.Year, Me.DtpMdate.Value.Month, Me.DtpMdate.Value.Day)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub Mnu내용한줄_Click(sender As Object, e As EventArgs) Handles Mnu내용한줄.Click
        Try

            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            ' The menu item's Checked state is stored as "1" or "0". The update has no WHERE
            ' clause, so it writes every row of T_Option.
            Dim iStr As String = CStr(IIf(Me.Mnu내용한줄.Checked = True, "1", "0"))
            Dim Query_Str As String = "Update T_Option set f_월간일정내용한줄 = '" & iStr & "'"
            db.ExecuteNonQuery(Query_Str)
            Call Save_DateHourUpdate()
            Call Calender_build(Me.DtpMdate.Value.Year, Me.DtpMdate.Value.Month, Me.DtpMdate.Value.Day)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' One handler serves all five link items. It picks the Tag of the item whose Name matches the
    ''' sender. If no name matches, an empty string is passed on.
    ''' </summary>
    Private Sub Mnu링크1_Click(sender As Object, e As EventArgs) Handles Mnu링크1.Click, Mnu링크2.Click, Mnu링크3.Click, Mnu링크4.Click, Mnu링크5.Click
        Try
            Dim iStr As String = ""
            If (CType(sender, Global.System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크1") Then
                iStr = Mnu링크1.Tag
            ElseIf (CType(sender, Global.System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크2") Then
                iStr = Mnu링크2.Tag
            ElseIf (CType(sender, Global.System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크3") Then
                iStr = Mnu링크3.Tag
            ElseIf (CType(sender, Global.System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크4") Then
                iStr = Mnu링크4.Tag
            ElseIf (CType(sender, Global.System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크5") Then
                iStr = Mnu링크5.Tag
            End If

            Call Process_Start_Link(Trim(iStr))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Runs when the form first appears. It clears the selection in all 42 day grids and the side
    ''' grids while layout is suspended, then shows the form.
    ''' </summary>
    Private Sub FrmMonthly_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.MytableLayoutPanel.SuspendLayout()
        For i As Integer = 0 To 41
            MyGrdArray(i).ClearSelection()
        Next
        Me.GrdCategoryiLjung.ClearSelection()
        Me.GrdCategoryHoliday.ClearSelection()
        Me.GrdTodo.ClearSelection()
        Me.MytableLayoutPanel.ResumeLayout()
        Me.Visible = True
        Me.BringToFront()
        ' Lets the form paint before the splash screen is closed. A failure to close the splash is
        ' ignored.
        Application.DoEvents()
        Try
            SplashScreen1.Close()
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Prints the non-deleted tasks of the selected day through frmReport.
    ''' </summary>
    Private Sub Mnu선택일인쇄_Click(sender As Object, e As EventArgs) Handles Mnu선택일인쇄.Click
        Try

            Dim SelectedStr As String
            Dim S1 As String
            Dim S2 As String
            ' Zero rows exits silently. Exactly one row is reported as a day with nothing to
            ' print, so a report opens only for two or more rows.
            If Me.SelectedGrid.Rows.Count.ToString = 0 Then
                Exit Sub
            ElseIf Me.SelectedGrid.Rows.Count.ToString = 1 Then
                SelectedStr = Me.SelectedGrid(5, 0).Value
                MsgBox(Format(Me.DtpMdate.Value.Year, "0000") & "년 " & Format(Me.DtpMdate.Value.Month, "00") & "월 " & Format(Me.DtpMdate.Value.Day, "00") & "일 인쇄 할 일정이 없습니다.")
            Else
                ' Builds the day key as four-digit year, two-digit month and two-digit day, so
                ' month 3 day 5 gives "03" and "05". The report subtitle is rebuilt from that key
                ' with Mid.
                Dim sDay As String = Format(Me.DtpMdate.Value.Year, "0000") & Format(Me.DtpMdate.Value.Month, "00") & Format(Me.DtpMdate.Value.Day, "00")
                QUERY_STRING = "Select f_일정내용,f_완료,f_년월일,f_시분초,f_하루종일 from T_Task where f_년월일 = '" & sDay & "' and f_삭제여부 = '0' order by f_년월일"
                ' QUERY_STRING and DATATABLE_NAME are shared fields and are set before
                ' frmReport.Show.
                DATATABLE_NAME = "T_Task"
                S1 = "일정 자료"
                S2 = "(" & Mid(sDay, 1, 4) & "년 " & Mid(sDay, 5, 2) & "월 " & Mid(sDay, 7, 2) & "일)"
                frmReport.Show(Me, QUERY_STRING, S1, S2, "RptTask.rdlc")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu이동오늘_Click(sender As Object, e As EventArgs) Handles Mnu이동오늘.Click
        Call Move오늘()
    End Sub
    ''' <summary>
    ''' Each Move routine clears DayClick_plag before assigning DtpMdate.Value.
    ''' </summary>
    Public Sub Move오늘()
        DayClick_plag = False
        ' Now includes the time of day, not only the date.
        Me.DtpMdate.Value = Now
    End Sub
    Public Sub Move이전달()
        DayClick_plag = False

        ' DateAdd clamps the day to the target month's length, so day 31 moved into a 30-day month
        ' lands on day 30.
        Me.DtpMdate.Value = DateAdd("m", -1, Me.DtpMdate.Value)
    End Sub
    Public Sub Move다음달()
        DayClick_plag = False

        Me.DtpMdate.Value = DateAdd("m", 1, Me.DtpMdate.Value)

    End Sub
    Public Sub Move이전해()
        DayClick_plag = False

        ' Moving a year from February 29 lands on February 28.
        Me.DtpMdate.Value = DateAdd(DateInterval.Year, -1, Me.DtpMdate.Value)
    End Sub
    Public Sub Move다음해()
        DayClick_plag = False

        Me.DtpMdate.Value = DateAdd(DateInterval.Year, 1, Me.DtpMdate.Value)
    End Sub

    Private Sub Mnu이동이전해_Click(sender As Object, e As EventArgs) Handles Mnu이동이전해.Click
        Call Move이전해()
    End Sub

    Private Sub Mnu이동다음해_Click(sender As Object, e As EventArgs) Handles Mnu이동다음해.Click
        Call Move다음해()
    End Sub

    Private Sub Mnu이동이전달_Click(sender As Object, e As EventArgs) Handles Mnu이동이전달.Click
        Call Move이전달()
    End Sub

    Private Sub Mnu이동다음달_Click(sender As Object, e As EventArgs) Handles Mnu이동다음달.Click
        Call Move다음달()
    End Sub

    ''' <summary>
    ''' Hides this form and shows FrmDaily. DoEvents lets the daily form appear before its calendar
    ''' control is moved to this form's date.
    ''' </summary>
    Private Sub Mnu일별화면이동_Click(sender As Object, e As EventArgs) Handles Mnu일별화면이동.Click

        Me.Visible = False
        FrmDaily.Visible = True
        My.Application.DoEvents()
        '대상월로 달력컨트롤을 이동 한다.
        FrmDaily.MCalen.SetDate(Me.DtpMdate.Value)
    End Sub


    ''' <summary>
    ''' Both day and month memos use the single frmDayMemo form, told apart by its Text "월메모".
    ''' </summary>
    Private Sub Txt월메모_DoubleClick(sender As Object, e As EventArgs) Handles txtMonthMemo.DoubleClick

        ' If the form is already open as a month memo, it is simply activated. If it is open as a
        ' day memo, a warning is shown and that form is activated instead.
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", Me.DtpMdate.Value.Date)
        End If

    End Sub

    ''' <summary>
    ''' Maps a two-digit cell tag "00" to "41" to worksheet coordinates through the ByRef arguments.
    ''' Tag n gives row 3 + 2*(n \ 7) and column 1 + 2*(n Mod 7). For example "09" gives row 5,
    ''' column 5.
    ''' </summary>
    Private Function Xl위치할당(ByVal itag As String, ByRef irow As Short, ByRef icol As Short) As Short
        ' A tag outside the list leaves irow and icol unchanged. The function's own return value
        ' is never assigned, so it is 0.
        Select Case itag
            Case "00"
                irow = 3 : icol = 1
            Case "01"
                irow = 3 : icol = 3
            Case "02"
                irow = 3 : icol = 5
            Case "03"
                irow = 3 : icol = 7
            Case "04"
                irow = 3 : icol = 9
            Case "05"
                irow = 3 : icol = 11
            Case "06"
                irow = 3 : icol = 13
            Case "07"
                irow = 5 : icol = 1
            Case "08"
                irow = 5 : icol = 3
            Case "09"
                irow = 5 : icol = 5
            Case "10"
                irow = 5 : icol = 7
            Case "11"
                irow = 5 : icol = 9
            Case "12"
                irow = 5 : icol = 11
            Case "13"
                irow = 5 : icol = 13
            Case "14"
                irow = 7 : icol = 1
            Case "15"
                irow = 7 : icol = 3
            Case "16"
                irow = 7 : icol = 5
            Case "17"
                irow = 7 : icol = 7
            Case "18"
                irow = 7 : icol = 9
            Case "19"
                irow = 7 : icol = 11
            Case "20"
                irow = 7 : icol = 13
            Case "21"
                irow = 9 : icol = 1
            Case "22"
                irow = 9 : icol = 3
            Case "23"
                irow = 9 : icol = 5
            Case "24"
                irow = 9 : icol = 7
            Case "25"
                irow = 9 : icol = 9
            Case "26"
                irow = 9 : icol = 11
            Case "27"
                irow = 9 : icol = 13
            Case "28"
                irow = 11 : icol = 1
            Case "29"
                irow = 11 : icol = 3
            Case "30"
                irow = 11 : icol = 5
            Case "31"
                irow = 11 : icol = 7
            Case "32"
                irow = 11 : icol = 9
            Case "33"
                irow = 11 : icol = 11
            Case "34"
                irow = 11 : icol = 13
            Case "35"
                irow = 13 : icol = 1
            Case "36"
                irow = 13 : icol = 3
            Case "37"
                irow = 13 : icol = 5
            Case "38"
                irow = 13 : icol = 7
            Case "39"
                irow = 13 : icol = 9
            Case "40"
                irow = 13 : icol = 11
            Case "41"
                irow = 13 : icol = 13
        End Select
    End Function

    ''' <summary>
    ''' Copies only the first selected row, and only when its column 2 starts with "02".
    ''' </summary>
    Private Sub Mnu일정복사_Click(sender As Object, e As EventArgs) Handles Mnu일정복사.Click

        If Me.SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
        If Me.SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub '선택된 Row없으면 종료
        If Strings.Left(Trim(SelectedGrid(2, Me.SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) = "02" Then
            Dim Mid As String = Trim(SelectedGrid(0, Me.SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            ' The id is passed with the prefix "aa1", along with the grid it came from.
            Call SUB일정to일정("aa1" & Mid, Me.SelectedGrid)
        End If


    End Sub

End Class
