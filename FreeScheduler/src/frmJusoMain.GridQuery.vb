' Builds and fills the address-book grid GrdJuso from the OleDb database. GrdJuso조회 drives each
' refresh. It rebuilds the columns with GrdJuso초기화, reorders them with GrdJuso칼럼순서조정 and applies
' widths and visibility. It then takes the sort field from the leftmost visible column and loads
' non-deleted T_Juso rows, optionally filtered by the group chosen in Cmb조회그룹. iMJuso칼럼순서조정 stays
' True while columns are rebuilt or reordered, and GrdSelectChangeStop stays True while each row
' is added. All three methods address the 28 columns by fixed index, so the row values, the sort
' mapping and the stored order string must keep the same layout.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms.Cursors 'Cursor관련
Imports System.IO                    'Directory관련
Partial Public Class frmJusoMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the grid from scratch, so any rows already shown are discarded by GrdJuso초기화 before
    ''' the query runs.
    ''' </summary>
    Private Sub GrdJuso조회()
        Dim DR As System.Data.OleDb.OleDbDataReader
        Dim 그룹 As String
        Dim 그룹명 As String

        Dim 생일 As String
        Dim 기념일 As String
        Dim sTemp As String
        Dim r As Short
        Dim iSelectCOl As Short
        Dim sSelectorder As String

        그룹 = ""
        그룹명 = ""
        Call GrdJuso초기화()
        Call GrdJuso칼럼순서조정()
        Call GrdJuso칼럼넓이와보이기()
        If Db_Open_Plag = False Then DbOpen()

        ' Finds the column shown at display position iSelectCOl, starting at 0. If that column is
        ' hidden, it moves to the next display position and rescans. For example, the id column 0
        ' is shown first but hidden, and column 1 sits at display index 1 and is visible, so the
        ' result is "f_성명".
        iSelectCOl = 0
        r = 0
        sSelectorder = "f_성명"
        For r = 0 To 27
            If GrdJuso.Columns(r).DisplayIndex = iSelectCOl Then
                If GrdJuso.Columns(r).Visible = True Then
                    ' Case r maps a grid column index to its T_Juso field. Column 0, the id, falls
                    ' to Case Else and sorts by name.
                    Select Case r
                        Case 1 : sSelectorder = "f_성명"
                        Case 2 : sSelectorder = "f_휴대폰"
                        Case 3 : sSelectorder = "f_회사명"
                        Case 4 : sSelectorder = "f_그룹"
                        Case 5 : sSelectorder = "f_직책"
                        Case 6 : sSelectorder = "f_부서"
                        Case 7 : sSelectorder = "f_회사전화"
                        Case 8 : sSelectorder = "f_자택전화"
                        Case 9 : sSelectorder = "f_팩스"
                        Case 10 : sSelectorder = "f_홈페이지"
                        Case 11 : sSelectorder = "f_이메일"
                        Case 12 : sSelectorder = "f_생일"
                        Case 13 : sSelectorder = "f_기념일"
                        Case 14 : sSelectorder = "f_회사우편"
                        Case 15 : sSelectorder = "f_회사주소1"
                        Case 16 : sSelectorder = "f_회사주소2"
                        Case 17 : sSelectorder = "f_자택우편"
                        Case 18 : sSelectorder = "f_자택주소1"
                        Case 19 : sSelectorder = "f_자택주소2"
                        Case 20 : sSelectorder = "f_사용자1"
                        Case 21 : sSelectorder = "f_사용자2"
                        Case 22 : sSelectorder = "f_사용자3"
                        Case 23 : sSelectorder = "f_사용자4"
                        Case 24 : sSelectorder = "f_사용자5"
                        Case 25 : sSelectorder = "f_사용자6"
                        Case 26 : sSelectorder = "f_라벨인쇄회사"
                        Case 27 : sSelectorder = "f_라벨인쇄존칭"
                        Case Else : sSelectorder = "f_성명"
                    End Select
                    GoTo Out
                Else
                    iSelectCOl = iSelectCOl + 1
                    ' Setting r to -1 restarts the scan at index 0, because Next adds 1 before the
                    ' next pass.
                    r = -1
                End If
            End If
        Next r
' If the scan finds no visible column, sSelectorder keeps its default of "f_성명".
Out:    sSelectorder = " order by " & sSelectorder

        ' Index 0 of the group combo means all groups, so only the deleted flag filters.
        If Cmb조회그룹.SelectedIndex = 0 Then
            DR = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0'" & sSelectorder)
        Else
            ' The group name is resolved to its code, with single quotes doubled for the SQL
            ' literal. If no category matches, 그룹 stays empty and the query below matches rows
            ' whose group code is empty.
            DR = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Cmb조회그룹.Text, "'", "''") & "'")
            If DR.Read = True Then
                그룹 = DR.Item("f_코드")
            End If
            DR.Close()

            DR = db.ExecuteReader("Select * from T_Juso where f_그룹 = '" & Replace(그룹, "'", "''") & "' and f_삭제여부 = '0'" & sSelectorder)
        End If

        ' Each row triggers one extra category lookup through ExecuteReader2 while DR stays open
        ' on the main query.
        Do While DR.Read = True
            Dim DR2 As System.Data.OleDb.OleDbDataReader
            Dim sql As String

            그룹명 = ""
            ' Resolves the row's group code to its display name. 그룹명 is reset for each row, so an
            ' unknown code shows as blank.
            sql = "Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + DR.Item("f_그룹") + "'"
            DR2 = db.ExecuteReader2(sql)
            If DR2.Read = True Then
                그룹명 = DR2.Item("f_이름")
            End If
            DR2.Close()

            ' Stored dates are read as YYYYMMDD. For example, "19800315" with f_생일음력 = 1 becomes
            ' "1980.03.15(-)", where the "(-)" suffix marks a lunar date. A blank value shows as
            ' empty.
            If Trim(DR.Item("f_생일")) = "" Then
                생일 = ""
            Else
                생일 = Mid(DR.Item("f_생일"), 1, 4) & "." & Mid(DR.Item("f_생일"), 5, 2) & "." & Mid(DR.Item("f_생일"), 7, 2) & IIf(DR.Item("f_생일음력") = 0, "", "(-)")
            End If
            If Trim(DR.Item("f_기념일")) = "" Then
                기념일 = ""
            Else
                기념일 = Mid(DR.Item("f_기념일"), 1, 4) & "." & Mid(DR.Item("f_기념일"), 5, 2) & "." & Mid(DR.Item("f_기념일"), 7, 2) & IIf(DR.Item("f_기념일음력") = 0, "", "(-)")
            End If

            GrdSelectChangeStop = True
            ' Values go in grid column index order. Column 4 receives the group name, not its
            ' code. Columns 12 and 13 receive the formatted dates, and the homepage lands in the
            ' link column at index 10.
            GrdJuso.Rows.Add(DR.Item("f_id"), DR.Item("f_성명"), DR.Item("f_휴대폰"), DR.Item("f_회사명"), 그룹명, DR.Item("f_직책"), DR.Item("f_부서"), DR.Item("f_회사전화"), DR.Item("f_자택전화"), DR.Item("f_팩스"), DR.Item("f_홈페이지"), DR.Item("f_이메일"), 생일, 기념일, DR.Item("f_회사우편"), DR.Item("f_회사주소1"), DR.Item("f_회사주소2"), DR.Item("f_자택우편"), DR.Item("f_자택주소1"), DR.Item("f_자택주소2"), DR.Item("f_사용자1"), DR.Item("f_사용자2"), DR.Item("f_사용자3"), DR.Item("f_사용자4"), DR.Item("f_사용자5"), DR.Item("f_사용자6"), DR.Item("f_라벨인쇄회사"), DR.Item("f_라벨인쇄존칭"))
            GrdSelectChangeStop = False
        Loop
        DR.Close()
    End Sub
    ''' <summary>
    ''' Throws away all rows and columns and recreates them with options and header names from the
    ''' database. Errors are reported in a message box rather than raised.
    ''' </summary>
    Public Sub GrdJuso초기화()
        Try
            GrdJuso.SuspendLayout()

            Dim DR As System.Data.OleDb.OleDbDataReader
            Dim B버튼 As DataGridViewLinkColumn

            iMJuso칼럼순서조정 = True

            GrdJuso.Rows.Clear()
            GrdJuso.Columns.Clear()
            ' Creates 27 plain columns, 0 to 26. The link column inserted below makes 28, with
            ' indices 0 to 27.
            GrdJuso.ColumnCount = 27

            ' When the option flag is "1", odd rows use the stored ARGB integer as their colour;
            ' otherwise they match the grid background. If no option row exists, the current
            ' colour is left as it is.
            DR = db.ExecuteReader2("Select f_주소록홀수줄배경색, f_주소록홀수줄배경색여부 from T_JusoOption")
            If DR.Read = True Then
                If Trim(DR.Item("f_주소록홀수줄배경색여부")) = "1" Then
                    GrdJuso.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(DR.Item("f_주소록홀수줄배경색"))
                Else
                    GrdJuso.AlternatingRowsDefaultCellStyle.BackColor = GrdJuso.BackgroundColor
                End If
            End If
            DR.Close()

            ' Inserting at index 10 shifts the former columns 10 to 26 up by one, so the homepage
            ' column becomes this link column.
            B버튼 = New DataGridViewLinkColumn
            ' Inserted before its colours are set: Mono's link column repaints its grid on each set.
            GrdJuso.Columns.Insert(10, B버튼)
            B버튼.ActiveLinkColor = System.Drawing.Color.White
            B버튼.LinkBehavior = Windows.Forms.LinkBehavior.SystemDefault
            B버튼.LinkColor = System.Drawing.Color.Blue
            B버튼.TrackVisitedState = True

            With GrdJuso
                .Name = "GrdJuso"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.[Single]
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False

                ' Hides the record id and the label-position column. The id is still stored in
                ' column 0 of each row.
                .Columns(0).Visible = False
                .Columns(26).Visible = False

                If Db_Open_Plag = False Then DbOpen()

                ' Column names come from the T_JusoName row whose f_구분 is '이름'. If that row is
                ' missing, the columns keep their default names.
                DR = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")
                If DR.Read = True Then
                    .Columns(0).Name = "id"
                    .Columns(1).Name = DR.Item("f_성명")
                    .Columns(2).Name = DR.Item("f_휴대폰")
                    .Columns(3).Name = DR.Item("f_회사명")
                    .Columns(4).Name = DR.Item("f_그룹")
                    .Columns(5).Name = DR.Item("f_직책")
                    .Columns(6).Name = DR.Item("f_부서")
                    .Columns(7).Name = DR.Item("f_회사전화")
                    .Columns(8).Name = DR.Item("f_자택전화")
                    .Columns(9).Name = DR.Item("f_팩스")
                    .Columns(10).Name = DR.Item("f_홈페이지")
                    .Columns(11).Name = DR.Item("f_이메일")
                    .Columns(12).Name = DR.Item("f_생일")
                    .Columns(13).Name = DR.Item("f_기념일")
                    .Columns(14).Name = DR.Item("f_회사우편")
                    .Columns(15).Name = DR.Item("f_회사주소")
                    ' Each address is split over two columns. The detail column reuses the address
                    ' label with a "(상세)" suffix.
                    .Columns(16).Name = DR.Item("f_회사주소") & "(상세)"
                    .Columns(17).Name = DR.Item("f_자택우편")
                    .Columns(18).Name = DR.Item("f_자택주소")
                    .Columns(19).Name = DR.Item("f_자택주소") & "(상세)"
                    .Columns(20).Name = DR.Item("f_사용자1")
                    .Columns(21).Name = DR.Item("f_사용자2")
                    .Columns(22).Name = DR.Item("f_사용자3")
                    .Columns(23).Name = DR.Item("f_사용자4")
                    .Columns(24).Name = DR.Item("f_사용자5")
                    .Columns(25).Name = DR.Item("f_사용자6")
                    .Columns(26).Name = "우편라벨위치"
                    .Columns(27).Name = "우편라벨인쇄존칭"
                End If
                DR.Close()
                ' Left alignment is set for columns 1 to 4 and 6 to 11. Column 5 and the columns
                ' after 11 keep the default alignment.
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
            End With
            GrdJuso.ResumeLayout()
            iMJuso칼럼순서조정 = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the saved display order to columns 0 to 25. Columns 26 and 27 keep whatever display
    ''' index they already have.
    ''' </summary>
    Public Sub GrdJuso칼럼순서조정()
        Try
            Dim DR As System.Data.OleDb.OleDbDataReader
            Dim Juso As DataGridView : Juso = GrdJuso

            If Db_Open_Plag = False Then DbOpen()
            iMJuso칼럼순서조정 = True
            DR = db.ExecuteReader2("Select f_주소란표시순서 from T_JusoOption")
            If DR.Read = True Then
                With Juso
                    ' f_주소란표시순서 holds two digits per column, and column k reads characters 2k+1
                    ' and 2k+2. For example, "0100…" gives column 0 display index 1 and column 1
                    ' display index 0. A missing or non-numeric pair gives 0 through Val.
                    .Columns(0).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 1, 2))
                    .Columns(1).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 3, 2))
                    .Columns(2).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 5, 2))
                    .Columns(3).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 7, 2))
                    .Columns(4).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 9, 2))
                    .Columns(5).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 11, 2))
                    .Columns(6).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 13, 2))
                    .Columns(7).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 15, 2))
                    .Columns(8).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 17, 2))
                    .Columns(9).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 19, 2))
                    .Columns(10).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 21, 2))
                    .Columns(11).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 23, 2))
                    .Columns(12).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 25, 2))
                    .Columns(13).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 27, 2))
                    .Columns(14).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 29, 2))
                    .Columns(15).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 31, 2))
                    .Columns(16).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 33, 2))
                    .Columns(17).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 35, 2))
                    .Columns(18).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 37, 2))
                    .Columns(19).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 39, 2))
                    .Columns(20).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 41, 2))
                    .Columns(21).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 43, 2))
                    .Columns(22).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 45, 2))
                    .Columns(23).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 47, 2))
                    .Columns(24).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 49, 2))
                    .Columns(25).DisplayIndex = Val(Mid(DR.Item("f_주소란표시순서"), 51, 2))
                End With
            End If
            DR.Close()
            ' Freezing column 0 keeps it fixed at the left edge when the grid scrolls
            ' horizontally.
            GrdJuso.Columns(0).Frozen = True
            ' The flag is cleared on both the normal and the error path, so column events are only
            ' suppressed while the reorder runs.
            If iMJuso칼럼순서조정 = True Then iMJuso칼럼순서조정 = False
        Catch ex As Exception
            If iMJuso칼럼순서조정 = True Then iMJuso칼럼순서조정 = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
End Class
