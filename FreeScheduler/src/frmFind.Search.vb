' Grd통합검색 runs the combined search: it rebuilds GrdFind through GrdFind초기화, packs the non-empty
' search boxes into strFind1 to strFind3, and runs one query routine per selected source. It then
' sorts the rows on hidden column 11, sets how the content column wraps from an ini flag, and
' shows position and total in LblFindSu. GrdFind초기화 must run before any query, because the sort
' and the wrap setting depend on the 13-column layout it creates. Both methods report failures in
' a message box rather than throwing.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    Sub Grd통합검색()
        Try
            ' The confirmation is shown only when all three boxes are empty, content search is
            ' chosen and whole-period search is checked; answering No leaves the grid untouched.
            If txtFind.Text = "" And txtFind2.Text = "" And txtFind3.Text = "" And rbtn내용검색.Checked = True And chk전체검색.Checked = True Then
                Dim result As MsgBoxResult = MsgBox("전체기간에 검색어가 입력되지 않았습니다." + vbCrLf + vbCrLf + _
                                                                          "전체 내용에서 검색하시겠습니까? (검색시간 지연가능)", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "전체검색")
                If result = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            GrdFind초기화()

            GrdFind칼럼넓이와보이기()
            LblFindSu.Text = "현위치/총건수  :  0 / 0"
            ' DoEvents lets the cleared count label repaint before a query that may run for a long
            ' time.
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            GrdFind.SuspendLayout()

            ' Non-empty terms are shifted to the front in box order, so strFind1 is always the
            ' first filled box; for example, boxes "a", "" and "c" give strFind1 = "a", strFind2 =
            ' "c" and strFind3 = "". Each value is trimmed.
            If Trim(txtFind.Text) <> "" And Trim(txtFind2.Text) <> "" And Trim(txtFind3.Text) <> "" Then
                strFind1 = Trim(txtFind.Text)
                strFind2 = Trim(txtFind2.Text)
                strFind3 = Trim(txtFind3.Text)
            ElseIf Trim(txtFind.Text) <> "" And Trim(txtFind2.Text) <> "" And Trim(txtFind3.Text) = "" Then
                strFind1 = Trim(txtFind.Text)
                strFind2 = Trim(txtFind2.Text)
                strFind3 = ""
            ElseIf Trim(txtFind.Text) <> "" And Trim(txtFind2.Text) = "" And Trim(txtFind3.Text) <> "" Then
                strFind1 = Trim(txtFind.Text)
                strFind2 = Trim(txtFind3.Text)
                strFind3 = ""
            ElseIf Trim(txtFind.Text) <> "" And Trim(txtFind2.Text) = "" And Trim(txtFind3.Text) = "" Then
                strFind1 = Trim(txtFind.Text)
                strFind2 = ""
                strFind3 = ""
            ElseIf Trim(txtFind.Text) = "" And Trim(txtFind2.Text) <> "" And Trim(txtFind3.Text) <> "" Then
                strFind1 = Trim(txtFind2.Text)
                strFind2 = Trim(txtFind3.Text)
                strFind3 = ""
            ElseIf Trim(txtFind.Text) = "" And Trim(txtFind2.Text) <> "" And Trim(txtFind3.Text) = "" Then
                strFind1 = Trim(txtFind2.Text)
                strFind2 = ""
                strFind3 = ""
            ElseIf Trim(txtFind.Text) = "" And Trim(txtFind2.Text) = "" And Trim(txtFind3.Text) <> "" Then
                strFind1 = Trim(txtFind3.Text)
                strFind2 = ""
                strFind3 = ""
            ElseIf Trim(txtFind.Text) = "" And Trim(txtFind2.Text) = "" And Trim(txtFind3.Text) = "" Then
                strFind1 = ""
                strFind2 = ""
                strFind3 = ""
            End If
            ' Selecting each box's text lets the next term typed replace it directly.
            txtFind.SelectAll()
            txtFind2.SelectAll()
            txtFind3.SelectAll()
            If rbtn내용검색.Checked = True Then
                ' This exit skips the cleanup further down, so it must resume layout and restore
                ' the cursor itself.
                If chk일정.Checked = False And chk추진.Checked = False And chk일메모.Checked = False And chk월메모.Checked = False Then
                    MsgBox("검색대상이 하나이상은 선택되어야 합니다.")
                    GrdFind.ResumeLayout()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' In content mode, each checked source is queried in turn; in the other mode, only
                ' Grid일정조회 runs.
                If chk일정.Checked = True Then Grid일정조회()
                If chk추진.Checked = True Then Grid추진조회()
                If chk일메모.Checked = True Then Grid일메모조회()
                If chk월메모.Checked = True Then Grid월메모조회()
            Else
                Grid일정조회()
            End If
            Try
                Dim ColumnSo As DataGridViewColumn
                Dim di As ListSortDirection
                ' Any exception from the sort is swallowed, which leaves the rows in the order the
                ' queries produced.
                ColumnSo = GrdFind.Columns(11) '칼럼11은 정렬칼럼
                If rbtn정순.Checked = True Then
                    di = ListSortDirection.Ascending
                Else
                    di = ListSortDirection.Descending
                End If
                GrdFind.Sort(ColumnSo, di)
            Catch ex As Exception
            End Try
            ' Only the exact text "True" keeps the content column on one line. Any other value,
            ' including a missing entry read as "", wraps column 5 and sizes rows to fit all
            ' cells.
            If Trim(ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "")) = "True" Then
                GrdFind.Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                GrdFind.Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                GrdFind.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If
            GrdFind.ResumeLayout()
            Me.Cursor = Cursors.Default
            If GrdFind.RowCount = 0 Then
                LblFindSu.Text = "현위치/총건수 : 0/0"
                MsgBox("검색된 내용이 없습니다.")
            Else
                ' CurrentRow.Index is zero-based, so it is shifted by one; the first of 25 rows
                ' shows "1/25".
                LblFindSu.Text = "현위치/총건수 : " & GrdFind.CurrentRow.Index + 1 & "/" & GrdFind.RowCount
            End If

        Catch ex As Exception
            ' The failure path restores layout and cursor, so the form is not left suspended with
            ' a wait cursor.
            GrdFind.ResumeLayout()
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub GrdFind초기화()
        Try
            ' The flag is True only while columns are being rebuilt; if an exception occurs before
            ' the reset below, it stays True.
            iM검색칼럼순서조정 = True
            GrdFind.SuspendLayout()
            '-----------------------------------------------------------------------------------
            Dim Rs_test As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_홀수줄배경색, f_홀수줄배경색여부 from T_Option")
            If Rs_test.Read Then
                ' The stored integer is treated as a packed ARGB value for the alternating-row
                ' background.
                GrdFind.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CInt(Rs_test("f_홀수줄배경색")))
            End If
            Rs_test.Close()
            '-----------------------------------------------------------------------------------
            GrdFind.Rows.Clear()
            ' Columns are cleared along with rows, so every search starts from a fresh 13-column
            ' layout.
            GrdFind.Columns.Clear()
            ' Setting ColumnCount creates plain text columns at indexes 0 to 12, which the
            ' following lines then name and configure.
            GrdFind.ColumnCount = 13
            With GrdFind
                .Name = "GrdFind"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .Columns(0).Visible = False '일정Serialno
                .Columns(10).Visible = False '참여자명단
                .Columns(11).Visible = False '정렬
                .Columns(12).Visible = False '반복마지막일
                .Columns(0).Name = "id"
                .Columns(1).Name = "종류"
                .Columns(2).Name = "일자"
                .Columns(3).Name = "시간"
                .Columns(4).Name = "카테고리"
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).Name = "내용"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(6).Name = "알람"
                .Columns(7).Name = "예고"
                .Columns(8).Name = "완료"
                .Columns(9).Name = "반복기간"
                .Columns(10).Name = "참여자"
                .Columns(11).Name = "정렬"
                .Columns(12).Name = "반복마지막일"
                ' No wrapping is the grid-wide default; Grd통합검색 may later turn wrapping on for
                ' column 5.
                .DefaultCellStyle.WrapMode = DataGridViewTriState.False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill
            End With
            GrdFind.ResumeLayout()
            iM검색칼럼순서조정 = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
