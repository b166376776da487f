' Rebuilds the weekly calendar view: when the left pane is shown it refreshes the checked day and
' month memos, then reads the week-view background colours from T_Option2 and clears all 28 day
' grids. It then snaps the calendar selection back to the first day of the week and stretches it
' over one to four weeks, hiding unused week rows before View_특기사항 and View_일정 fill the grids for
' that yyyyMMdd range. Layout stays suspended for the whole rebuild and is resumed on both the
' success and the error path, and DateChange_plag stays False until the rebuild ends either way.
' Grd초기화 gives each grid its six-column shape, and MonthMemo조회 fills the month memo box for the
' month held in WeekCalen.Tag.
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Public Class FrmWeekly
    Inherits System.Windows.Forms.Form

    Public Sub Calender_build()
        Dim i, intCalIndex As Integer
        Try
            ' The connection is opened only when Db_Open_Plag says it is not already open.
            If (Not Db_Open_Plag) Then DbOpen()

            If blnLeftView = True Then
                If chkDayMemo.Checked = True Then
                    DayMemoQuery()
                End If
                If chkMonthMemo.Checked = True Then
                    MonthMemo조회() '월메모 가져와서 보여 주기
                End If
            End If

            msg특기사항알림 = ""

            ' Held False while the selection is moved and the grids are refilled; both the normal
            ' end and the Catch block set it back to True.
            DateChange_plag = False

            Dim rs1 As OleDbDataReader
            ' If T_Option2 has no row, the three colour fields keep whatever values they held
            ' before.
            rs1 = db.ExecuteReader2("Select f_주월일요일배경색,f_주월평일배경색,f_주월오늘배경색 from T_Option2")
            If rs1.Read Then
                str주월오늘배경색 = rs1("f_주월오늘배경색")
                iM일요일배경색 = rs1("f_주월일요일배경색")
                iM평일배경색 = rs1("f_주월평일배경색")
            End If
            rs1.Close()
            Me.SuspendLayout()
            MytableLayoutPanel.SuspendLayout()
            If blnWeeklyToolbaView = False Then
                Pnlcalen.BackColor = Color.White
            End If
            ' All 28 grids (four weeks of seven days) are reset, even when fewer weeks will be
            ' shown, so no stale entries remain in hidden rows.
            For i = 0 To 27
                Grd초기화(MyGrdArray(i))
                MyGrdArray(i).AllowDrop = False
            Next

            ' With Sunday as first day, Weekday returns 1 for Sunday through 7 for Saturday.
            intCalIndex = Microsoft.VisualBasic.Weekday(WeekCalen.SelectionStart, FirstDayOfWeek.Sunday)

            ' Sunday-first layout puts labels 0 to 6 in columns 0 to 6, and the start moves back
            ' intCalIndex minus 1 days, e.g. a Wednesday (4) moves back 3 days to Sunday.
            If mnuStartSunday.Checked = True Then
                MytableLayoutPanel.Controls.Add(MyLabelArray(0), 0, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(1), 1, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(2), 2, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(3), 3, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(4), 4, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(5), 5, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(6), 6, 0)

                Select Case intCalIndex
                    Case 1
                        WeekCalen.SelectionStart = WeekCalen.SelectionStart
                    Case 2
                        WeekCalen.SelectionStart = DateAdd("d", -1, WeekCalen.SelectionStart)
                    Case 3
                        WeekCalen.SelectionStart = DateAdd("d", -2, WeekCalen.SelectionStart)
                    Case 4
                        WeekCalen.SelectionStart = DateAdd("d", -3, WeekCalen.SelectionStart)
                    Case 5
                        WeekCalen.SelectionStart = DateAdd("d", -4, WeekCalen.SelectionStart)
                    Case 6
                        WeekCalen.SelectionStart = DateAdd("d", -5, WeekCalen.SelectionStart)
                    Case 7
                        WeekCalen.SelectionStart = DateAdd("d", -6, WeekCalen.SelectionStart)
                End Select
            Else
                ' Monday-first layout moves label 0 to the last column, and the start moves back
                ' to Monday, e.g. a Thursday (5) moves back 3 days and a Sunday (1) moves back 6.
                MytableLayoutPanel.Controls.Add(MyLabelArray(1), 0, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(2), 1, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(3), 2, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(4), 3, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(5), 4, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(6), 5, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(0), 6, 0)

                Select Case intCalIndex
                    Case 1
                        WeekCalen.SelectionStart = DateAdd("d", -6, WeekCalen.SelectionStart)
                    Case 2
                        WeekCalen.SelectionStart = WeekCalen.SelectionStart
                    Case 3
                        WeekCalen.SelectionStart = DateAdd("d", -1, WeekCalen.SelectionStart)
                    Case 4
                        WeekCalen.SelectionStart = DateAdd("d", -2, WeekCalen.SelectionStart)
                    Case 5
                        WeekCalen.SelectionStart = DateAdd("d", -3, WeekCalen.SelectionStart)
                    Case 6
                        WeekCalen.SelectionStart = DateAdd("d", -4, WeekCalen.SelectionStart)
                    Case 7
                        WeekCalen.SelectionStart = DateAdd("d", -5, WeekCalen.SelectionStart)
                End Select
            End If

            ' The end is 7n minus 1 days after the start for n weeks, e.g. two weeks gives start
            ' plus 13, covering 14 days inclusive.
            If rbtnW1.Checked = True Then
                WeekCalen.SelectionEnd = DateAdd("d", 6, WeekCalen.SelectionStart)
            ElseIf rbtnW2.Checked = True Then
                WeekCalen.SelectionEnd = DateAdd("d", 13, WeekCalen.SelectionStart)
            ElseIf rbtnW3.Checked = True Then
                WeekCalen.SelectionEnd = DateAdd("d", 20, WeekCalen.SelectionStart)
            ElseIf rbtnW4.Checked = True Then
                WeekCalen.SelectionEnd = DateAdd("d", 27, WeekCalen.SelectionStart)
            End If
            Dim str시작 As String = Format(WeekCalen.SelectionStart, "yyyyMMdd")
            Dim str마지막 As String = Format(WeekCalen.SelectionEnd, "yyyyMMdd")
            ' Row 0 holds the day labels added above and row 1 is never changed here; rows 2 to 4
            ' are set to 0 height to hide unused weeks, or copy row 1's height so every shown week
            ' is equally tall.
            If rbtnW1.Checked = True Then
                MytableLayoutPanel.RowStyles.Item(2).Height = 0
                MytableLayoutPanel.RowStyles.Item(3).Height = 0
                MytableLayoutPanel.RowStyles.Item(4).Height = 0
            ElseIf rbtnW2.Checked = True Then
                MytableLayoutPanel.RowStyles.Item(3).Height = 0
                MytableLayoutPanel.RowStyles.Item(4).Height = 0
                MytableLayoutPanel.RowStyles.Item(2).Height = MytableLayoutPanel.RowStyles.Item(1).Height
            ElseIf rbtnW3.Checked = True Then
                MytableLayoutPanel.RowStyles.Item(4).Height = 0
                MytableLayoutPanel.RowStyles.Item(2).Height = MytableLayoutPanel.RowStyles.Item(1).Height
                MytableLayoutPanel.RowStyles.Item(3).Height = MytableLayoutPanel.RowStyles.Item(1).Height
            ElseIf rbtnW4.Checked = True Then
                MytableLayoutPanel.RowStyles.Item(2).Height = MytableLayoutPanel.RowStyles.Item(1).Height
                MytableLayoutPanel.RowStyles.Item(3).Height = MytableLayoutPanel.RowStyles.Item(1).Height
                MytableLayoutPanel.RowStyles.Item(4).Height = MytableLayoutPanel.RowStyles.Item(1).Height
            End If
            SubSunMonWidth()
            View_특기사항(str시작, str마지막)
            View_일정(str시작, str마지막)
            MytableLayoutPanel.ResumeLayout()
            MytableLayoutPanel.Visible = True
            Me.ResumeLayout()
            If blnWeeklyToolbaView = False Then
                Pnlcalen.BackColor = Color.Silver
            End If
            DateChange_plag = True
        Catch ex As Exception
            ' Layout is resumed here too so an error does not leave the panel suspended, and the
            ' flag is restored before the message is shown.
            MytableLayoutPanel.ResumeLayout()
            Me.ResumeLayout()
            DateChange_plag = True
            MsgBox(ex.Message, vbExclamation + vbOKOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Resets one day grid: rows and columns are cleared and six columns recreated, of which only
    ''' column 1 is visible and fills the width, while the hidden named columns carry per-row data
    ''' the fill code can read by name.
    ''' </summary>
    Private Sub Grd초기화(ByVal ctrl3 As DataGridView)
        Try
            ctrl3.Rows.Clear()
            ctrl3.Columns.Clear()
            ctrl3.ColumnCount = 6

            ToolTip1.ToolTipTitle = ""
            ToolTip1.SetToolTip(ctrl3, "")

            ctrl3.EditMode = DataGridViewEditMode.EditOnEnter
            ctrl3.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            ctrl3.GridColor = SystemColors.ActiveBorder
            ctrl3.RowHeadersVisible = False
            ctrl3.ColumnHeadersVisible = False
            With ctrl3
                .Columns(0).Visible = False
                .Columns(1).Visible = True
                .Columns(2).Visible = False
                .Columns(3).Visible = False
                .Columns(4).Visible = False
                .Columns(5).Visible = False
                .Columns(0).Name = "id"

                .Columns(1).Name = "내용"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).Name = "정렬"
                .Columns(3).Name = "우선순위"
                .Columns(4).Name = "마지막반복"
                .Columns(5).Name = "해당날짜들어갈곳"
                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                ' Overrides the GridColor set above so grid lines blend into the background.
                .GridColor = .BackgroundColor
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation + vbOKOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the month memo label and text box for the month given by the first six characters of
    ''' WeekCalen.Tag, read as four year digits followed by two month digits.
    ''' </summary>
    Sub MonthMemo조회()
        Dim strYYYYMM As String
        Dim iTemp As Object
        Dim rs As OleDbDataReader = Nothing
        Try
            strYYYYMM = Mid(Trim(WeekCalen.Tag), 1, 6)
            ' The label uses f_월메모이름 from T_Option2 when a row exists, otherwise the fixed text
            ' 월메모, followed by the year and month split out of strYYYYMM.
            rs = db.ExecuteReader("Select f_월메모이름 from T_Option2")
            If rs.Read Then
                Me.lblMonthMe.Text = Trim(rs("f_월메모이름")) + " (" + Mid(strYYYYMM, 1, 4) + "년" + Mid(strYYYYMM, 5, 2) + "월)"
            Else
                Me.lblMonthMe.Text = "월메모" + " (" + Mid(strYYYYMM, 1, 4) + "년" + Mid(strYYYYMM, 5, 2) + "월)"
            End If
            rs.Close()

            ' Only rows with f_삭제여부 = '0' count; single quotes in the month key are doubled before
            ' it is put into the SQL text.
            rs = db.ExecuteReader2("Select f_월메모 from T_Monthmemo where f_년월 = '" + Replace(strYYYYMM, "'", "''") + "' and f_삭제여부 = '0'")
            If rs.Read Then
                ' Bare LF line ends are turned into CRLF so the multi-line TextBox shows the line
                ' breaks.
                iTemp = Replace(rs("f_월메모"), vbLf, vbCrLf)
                Me.txtMonthMemo.Text = iTemp
            Else
                Me.txtMonthMemo.Text = ""
            End If
            ' The tooltip text comes from SetWidth applied to the memo text with the box's font.
            Me.ToolTipGita.SetToolTip(Me.txtMonthMemo, SetWidth(Me.txtMonthMemo.Text, Me.txtMonthMemo.Font, 630, "주별화면"))
            rs.Close()
            ' Puts the caret at the start with nothing selected.
            Me.txtMonthMemo.SelectionStart = 0
            Me.txtMonthMemo.SelectionLength = 0
        Catch ex As Exception
            ' Closes a reader that the failed step left open before showing the error.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            MsgBox(ex.Message, vbExclamation + vbOKOnly, Me.Text)
        End Try
    End Sub
End Class
