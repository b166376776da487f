' Lists items whose deletion marker f_삭제여부 is not '0' from seven tables in one grid, shows the
' selected item in a side panel, and permanently removes selected items together with their linked
' rows. Loading builds the columns, then GrdRecycle조회 clears the grid, runs one fill per item
' kind, selects the first row and calls BonmunLoad. Sub삭제 deletes, calls Save_DateHourUpdate,
' reloads, reselects a row near the old position and recounts. GrdSelectChangeStop is raised while
' rows are rebuilt or selection is reset and is lowered in Finally blocks, and each database step
' first calls DbOpen if Db_Open_Plag is False.
Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.Office.Interop


Partial Public Class FrmRecycle
    Inherits System.Windows.Forms.Form

#Region "Form_Load"

    ''' <summary>
    ''' Any error in the setup is caught and shown in a message box titled with the form caption, so
    ''' the form still opens.
    ''' </summary>
    Private Sub FrmRecycle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            iM폼완전실행이후 = False
            GrdRecycle초기화()
            ' Checking the button loads the grid through its CheckedChanged handler; when it is
            ' already checked (a second opening), the grid is loaded here.
            If rbtn전체조회.Checked Then GrdRecycle조회() Else rbtn전체조회.Checked = True
            ' The total covers the whole bin and does not follow the period buttons, because
            ' TotGunsu조회 counts every marked row in all seven tables.
            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & TotGunsu조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

#End Region

#Region "Grid"

    ''' <summary>
    ''' Column 0 holds the record id, 1 a blank, 2 the type label, 3 the deletion date, 4 the
    ''' category, 5 the item date, 6 the content and 7 to 9 three items that depend on the type.
    ''' Column 10 takes the extra blank that some fills add.
    ''' </summary>
    Private Sub GrdRecycle초기화()
        ' Clearing the columns first means a second run does not duplicate them. Column 0 is
        ' hidden but holds the id that BonmunLoad and Sub삭제 read to find the database row.
        With GrdRecycle
            .Columns.Clear()
            .Columns.Add("id", "id")
            .Columns.Add("blank", "")
            .Columns.Add("종류", "종류")
            .Columns.Add("삭제일자", "삭제일자")
            .Columns.Add("카테고리", "카테고리")
            .Columns.Add("항목일자", "항목일자")
            .Columns.Add("내용", "내용")
            .Columns.Add("항목1", "항목1")
            .Columns.Add("항목2", "항목2")
            .Columns.Add("항목3", "항목3")
            .Columns.Add("여분", "")
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(10).Visible = False
            ' Full-row multi-selection lets Sub삭제 treat several selected rows as one batch.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True
            .RowHeadersVisible = False
            .Dock = DockStyle.Fill
        End With
    End Sub

    ''' <summary>
    ''' Reloads every kind of deleted item for the chosen period, then shows the first row.
    ''' </summary>
    Public Sub GrdRecycle조회()
        Try
            If Db_Open_Plag = False Then DbOpen()
            ' The flag stays raised for the whole rebuild, and the Finally block lowers it even if
            ' a fill throws.
            GrdSelectChangeStop = True
            ' Rows.Clear comes before the fills because each fill only appends rows. The grid
            ' therefore shows the kinds in the order of these calls, each sorted by its own query.
            GrdRecycle.Rows.Clear()
            Grid일정조회()
            Grid추진조회()
            Grid일메모조회()
            Grid월메모조회()
            Grd특기사항조회()
            Grid주소록조회()
            Grid메모관리조회()
            GrdRecycle.ClearSelection()
            ' When rows exist, the first one is selected so the side panel has something to show.
            ' An empty grid is left with nothing selected.
            If GrdRecycle.Rows.Count > 0 Then GrdRecycle.Rows(0).Selected = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            GrdSelectChangeStop = False
        End Try
        ' BonmunLoad runs outside the Try and after the flag is lowered, so the panel is refreshed
        ' even after a failed fill. It is blanked when no row is selected.
        BonmunLoad()
    End Sub

    ''' <summary>
    ''' Counts every item in the bin, whatever the period shown.
    ''' </summary>
    Function TotGunsu조회() As Integer
        Dim 건수 As Integer = 0
        If Db_Open_Plag = False Then DbOpen()
        ' Each table adds the rows whose marker is anything but '0', the same rule the show-all
        ' period uses. A null scalar becomes an empty string, which Val turns into 0.
        For Each 테이블명 As String In New String() {"T_Task", "T_TodoTask", "T_Daymemo", "T_Monthmemo", "T_Holiday", "T_Juso", "T_Memo"}
            건수 += Val(Convert.ToString(db.ExecuteScalar("select count(f_id) from " & 테이블명 & " where f_삭제여부 <> '0'")))
        Next
        Return 건수
    End Function

#End Region

#Region "Selected Grid Row변경시 처리"

    ''' <summary>
    ''' Shows the selected row in the side panel: its columns as caption and value lines, and
    ''' the whole text of the item below them.
    ''' </summary>
    Sub BonmunLoad()
        ' The same 21 labels serve every kind. Each one is cleared and hidden first, and only as
        ' many as there are non-blank captions are shown again.
        Dim 라벨() As Label = {lbl1, lbl2, lbl3, lbl4, lbl5, lbl6, lbl7, lbl8, lbl9, lbl10, lbl11,
                               lbl12, lbl13, lbl14, lbl15, lbl16, lbl17, lbl18, lbl19, lbl20, lbl21}
        Dim 제목() As String
        Dim 행, 줄, i As Integer
        Dim 종류, 아이디, SQL As String

        Try
            For Each L As Label In 라벨
                L.Text = ""
                L.Visible = False
            Next
            txt22.Text = ""
            lbl종류.Text = ""
            ' With no selected row, the panel stays blank. This is also the path taken after
            ' reloading an empty grid.
            If GrdRecycle.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then Exit Sub

            행 = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            종류 = Trim(GrdRecycle(sht항목종류칼럼위치, 행).Value)
            아이디 = Trim(GrdRecycle(0, 행).Value)
            lbl종류.Text = 종류

            ' The caption array has eight entries, one for each grid column from 2 to 9, and a
            ' blank entry hides that column for this kind. The query picks the table and text
            ' column that hold the full body. Case Else covers 메모관리 and any other label.
            Select Case 종류
                Case "일정"
                    제목 = {"종류", "삭제일자", "카테고리", "일자", "내용", "알람", "완료", ""}
                    SQL = "Select f_일정내용 from T_Task where f_id = ?"
                Case "추진"
                    제목 = {"종류", "삭제일자", "카테고리", "시작일", "내용", "", "", ""}
                    SQL = "Select f_추진내용 from T_TodoTask where f_id = ?"
                Case "일메모"
                    제목 = {"종류", "삭제일자", "", "일자", "메모", "", "", ""}
                    SQL = "Select f_일메모 from T_Daymemo where f_id = ?"
                Case "월메모"
                    제목 = {"종류", "삭제일자", "", "년월", "메모", "", "", ""}
                    SQL = "Select f_월메모 from T_Monthmemo where f_id = ?"
                Case "특기"
                    제목 = {"종류", "삭제일자", "카테고리", "일자", "내용", "", "", ""}
                    SQL = "Select f_특기내용 from T_Holiday where f_id = ?"
                Case "주소록"
                    제목 = {"종류", "삭제일자", "그룹", "", "성명", "휴대폰", "회사명", "직책"}
                    SQL = "Select f_메모 from T_Juso where f_id = ?"
                Case Else
                    제목 = {"종류", "삭제일자", "제목", "", "내용", "", "", ""}
                    SQL = "Select f_본문텍스트 from T_Memo where f_id = ?"
            End Select

            ' Columns 2 to 9 become caption and value lines; blank captions are skipped.
            줄 = 0
            ' Example for 일메모: the captions 종류, 삭제일자, 일자 and 메모 are non-blank, so columns 2, 3, 5
            ' and 6 fill lbl1 to lbl4 in that order, and lbl5 to lbl21 stay hidden.
            For i = 0 To 7
                If 제목(i) <> "" Then
                    라벨(줄).Text = 제목(i) & " : " & Convert.ToString(GrdRecycle(i + 2, 행).Value)
                    라벨(줄).AutoSize = True
                    라벨(줄).Visible = True
                    줄 += 1
                End If
            Next

            If Db_Open_Plag = False Then DbOpen()
            ' OleDb binds parameters by position, so the single ? receives the id; the name @id
            ' plays no part in the binding.
            Dim cmd As New OleDb.OleDbCommand(SQL, db.Conn)
            cmd.Parameters.AddWithValue("@id", 아이디)
            ' Convert.ToString turns a null or DBNull result into an empty text box rather than an
            ' error.
            txt22.Text = Convert.ToString(cmd.ExecuteScalar())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

#End Region

#Region "조회"

    Private Sub Grid주소록조회()
        Dim aa(9), T As String
        Dim rs1, rs2 As OleDbDataReader
        Dim 소속 As String = ""
        Dim S생일 As String
        Dim S기념일 As String
        Dim SQL조건, S삭제여부 As String
        If Db_Open_Plag = False Then DbOpen()
        ' Rows sort first by the marker, whose first eight characters are the yyyyMMdd deletion
        ' date, so earlier deletions come first, and then by name.
        SQL조건 = " order by f_삭제여부, f_성명"
        If rbtn전체조회.Checked = True Then
            rs1 = db.ExecuteReader("Select * from T_Juso where f_삭제여부 <> '0'" & SQL조건)
        Else
            ' The recent period runs from 30 days before today through today. Both bounds are
            ' yyyyMMdd strings, so comparing the marker's first eight characters as text orders
            ' them the same way as the dates, and both ends are inclusive.
            Dim 날짜시작, 날짜끝 As String
            날짜시작 = Format(DateAdd("d", -30, Now.Date), "yyyyMMdd")
            날짜끝 = Format(Now.Date, "yyyyMMdd")
            rs1 = db.ExecuteReader("Select * from T_Juso where Mid(f_삭제여부,1,8) >= '" & 날짜시작 & "' and Mid(f_삭제여부,1,8) <= '" & 날짜끝 & "'" & SQL조건)
        End If
        Do Until rs1.Read <> True
            소속 = ""
            ' A second reader looks up the group's display name while rs1 is still open. It is
            ' closed before the next contact is read, and an unknown code leaves the category
            ' blank.
            rs2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + rs1("f_그룹") + "'")
            If rs2.Read = True Then
                소속 = rs2("f_이름")
            End If
            rs2.Close()
            S생일 = ""
            If Trim(rs1("f_생일")) <> "" Then
                S생일 = Mid(rs1("f_생일"), 1, 4) & "." & Mid(rs1("f_생일"), 5, 2) & "." & Mid(rs1("f_생일"), 7, 2) & IIf(rs1("f_생일음력") = 0, "", "(-)")
            End If
            S기념일 = ""
            If Trim(rs1("f_기념일")) <> "" Then
                S기념일 = Mid(rs1("f_기념일"), 1, 4) & "." & Mid(rs1("f_기념일"), 5, 2) & "." & Mid(rs1("f_기념일"), 7, 2) & IIf(rs1("f_기념일음력") = 0, "", "(-)")
            End If
            ' The deletion date column shows the marker's first eight characters as yyyy.MM.dd.
            S삭제여부 = Mid(rs1("f_삭제여부"), 1, 4) & "." & Mid(rs1("f_삭제여부"), 5, 2) & "." & Mid(rs1("f_삭제여부"), 7, 2)
            ' Ten values fill columns 0 to 9. The item-date column 5 stays blank, and columns 7 to
            ' 9 take phone, company and title, matching the 주소록 captions in BonmunLoad.
            GrdRecycle.Rows.Add(rs1("f_id"), " ", "주소록", S삭제여부, 소속, "", rs1("f_성명"), rs1("f_휴대폰"), rs1("f_회사명"), rs1("f_직책"))
        Loop
        rs1.Close()
    End Sub


    Sub Grid메모관리조회()
        Dim T As String
        Dim rs1 As OleDbDataReader
        Dim S메모코드 As String
        Dim SQL조건 As String
        Dim S삭제여부 As String
        Dim 본문 As String
        If Db_Open_Plag = False Then DbOpen()

        If rbtn전체조회.Checked = True Then
            rs1 = db.ExecuteReader("Select f_id,f_메모철코드,f_제목,f_본문텍스트,f_삭제여부 from T_Memo where f_삭제여부 <> '0' order by f_메모철코드,f_제목")
        Else
            ' This uses the same inclusive 30-day window, compared as text on the marker's first
            ' eight characters.
            Dim 날짜시작, 날짜끝 As String
            날짜시작 = Format(DateAdd("d", -30, Now.Date), "yyyyMMdd")
            날짜끝 = Format(Now.Date, "yyyyMMdd")
            rs1 = db.ExecuteReader("Select f_id,f_메모철코드,f_제목,f_본문텍스트,f_삭제여부 from T_Memo where Mid(f_삭제여부,1,8) >= '" & 날짜시작 & "' and Mid(f_삭제여부,1,8) <= '" & 날짜끝 & "' order by f_메모철코드,f_제목")
        End If

        ' Only the first 30 characters of the body are shown, and CR and LF each become a space so
        ' the cell stays on one line. For example, a body of ab, CR, LF, cd shows as ab, two
        ' spaces, cd.
        Do Until rs1.Read <> True
            본문 = Mid(rs1("f_본문텍스트"), 1, 30)
            본문 = Replace(본문, vbCr, " ")
            본문 = Replace(본문, vbLf, " ")
            S삭제여부 = Mid(rs1("f_삭제여부"), 1, 4) & "." & Mid(rs1("f_삭제여부"), 5, 2) & "." & Mid(rs1("f_삭제여부"), 7, 2)
            ' The title goes in the category column, which BonmunLoad captions 제목 for this kind.
            GrdRecycle.Rows.Add(rs1("f_id"), " ", "메모관리", S삭제여부, rs1("f_제목"), "", 본문, "", "", "")
        Loop
        rs1.Close()
    End Sub

#End Region

#Region "삭제"

    ''' <summary>
    ''' A single selected row gets a confirmation worded for its kind, while several selected rows
    ''' share one confirmation. Declining leaves at once, with no reload.
    ''' </summary>
    Sub Sub삭제()
        Try
            Dim I As Integer
            Dim S, T As String
            Dim K, K1 As Integer
            Dim R1 As Short
            Dim F1 As Integer
            Dim 확인 As MsgBoxResult
            Dim 추가건수 As Integer
            Dim Ss() As String

            K = GrdRecycle.Rows.Count
            ' An empty grid leaves before the selection flag is raised.
            If K.ToString = 0 Then
                Exit Sub
            End If
            ' The flag stays raised until the Finally block, so every early Exit Sub below also
            ' lowers it.
            GrdSelectChangeStop = True
            F1 = GrdRecycle.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Dim S구분 As String
            ' For a single selection, T holds the hidden id and K1 the row index used afterwards
            ' to reselect a neighbouring row.
            If F1 = 1 Then
                T = Trim(GrdRecycle(0, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                R1 = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                K1 = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                If Trim(GrdRecycle(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then
                    If Db_Open_Plag = False Then DbOpen()
                    If MsgBox("선택한 일정을 영구히 삭제합니다." & vbCrLf & vbCrLf & "삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제") = vbYes Then
                        ' The alarm, link and contact rows tied to the schedule are removed first,
                        ' then the schedule row itself. Each child table is matched through its
                        ' own code column, and the link and contact rows must also be marked 일정.
                        S = "delete from T_Halalarm where str(f_일정코드) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                        S = "delete from T_Link where str(f_코드) = '" & Str(T) & "' and f_구분 = '일정'"
                        db.ExecuteNonQuery(S)
                        S = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(T) & "' and f_구분 = '일정'"
                        db.ExecuteNonQuery(S)
                        S = "delete from T_Task where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then
                    If MsgBox("선택하신 " & F1 & "개의 추진사항을 영구히 삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제") = vbYes Then
                        If Db_Open_Plag = False Then DbOpen()
                        ' Only the link rows marked 추진 and the task row itself are removed.
                        S = "delete from T_Link where str(f_코드) = '" & Str(T) & "' and f_구분 = '추진'"
                        db.ExecuteNonQuery(S)
                        S = "delete from T_Todotask where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일메모" Then
                    If MsgBox("선택하신 " & F1 & "개의 일메모를 영구히 삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제") = vbYes Then
                        If Db_Open_Plag = False Then DbOpen()
                        S = "delete from T_Daymemo where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "월메모" Then
                    If MsgBox("선택하신 " & F1 & "개의 월메모를 영구히 삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제") = vbYes Then
                        If Db_Open_Plag = False Then DbOpen()
                        S = "delete from T_Monthmemo where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "주소록" Then
                    확인 = MsgBox("선택하신 " & F1 & "개의 주소록을 영구히 삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제")
                    Dim RS1 As OleDbDataReader
                    Dim 특기연결1 As String = ""
                    Dim 특기연결2 As String = ""
                    If 확인 = vbYes Then
                        If Db_Open_Plag = False Then DbOpen()
                        ' The contact's two special-day link keys are read before the contact row
                        ' is deleted, since they cannot be read once it is gone.
                        RS1 = db.ExecuteReader("Select f_특기연결1, f_특기연결2 from T_Juso where str(f_id) = '" & Str(T) & "'")
                        If RS1.Read = True Then
                            특기연결1 = Trim(RS1("f_특기연결1"))
                            특기연결2 = Trim(RS1("f_특기연결2"))
                        End If
                        RS1.Close()
                        ' Only a non-blank key deletes T_Holiday rows, and quotes in the key are
                        ' doubled inside the SQL literal.
                        If 특기연결1 <> "" Then
                            S = "delete from T_Holiday where f_특기연결1 = '" & Replace(특기연결1, "'", "''") & "'"
                            db.ExecuteNonQuery(S)
                        End If
                        If 특기연결2 <> "" Then
                            S = "delete from T_Holiday where f_특기연결2 = '" & Replace(특기연결2, "'", "''") & "'"
                            db.ExecuteNonQuery(S)
                        End If

                        S = "delete from T_Juso where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "특기" Then
                    If MsgBox("선택하신 " & F1 & "개의 특기사항을 영구히 삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제") = vbYes Then
                        If Db_Open_Plag = False Then DbOpen()
                        S = "delete from T_Holiday where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "메모관리" Then
                    If MsgBox("선택하신 " & F1 & "개의 메모를 영구히 삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제") = vbYes Then
                        If Db_Open_Plag = False Then DbOpen()
                        S = "delete from T_Memo where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    Else
                        Exit Sub
                    End If
                End If
            Else
                K1 = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Dim K2 As Integer = GrdRecycle.Rows.GetLastRow(DataGridViewElementStates.Selected)
                ' A구분 is resized to hold one column per selected row. Entry (0, n) holds the grid
                ' index and entry (1, n) a kind code from 1 to 7, so the grid is read in full
                ' before anything is deleted. For example, selecting row 2 as 일정 and row 5 as 메모관리
                ' stores (2, 1) and (5, 7).
                Dim A구분(1, 1) As Integer
                ReDim A구분(1, F1 - 1)
                Dim R2 As Short = 0
                ' Starting R3 at -1 makes the first GetNextRow call return the first selected row,
                ' and each later call moves to the next one. The loop visits exactly F1 rows in
                ' grid order, whatever the value of K1.
                Dim R3 As Short = -1
                For I = K1 To K1 + F1 - 1
                    If R2 = -1 Then
                        Exit For
                    End If
                    R3 = GrdRecycle.Rows.GetNextRow(R3, DataGridViewElementStates.Selected)
                    A구분(0, R2) = R3
                    ' A label outside the seven kinds leaves its code at 0, and the deletion loop
                    ' then skips that row.
                    If Trim(GrdRecycle(sht항목종류칼럼위치, R3).Value) = "일정" Then
                        A구분(1, R2) = 1
                    ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, R3).Value) = "추진" Then
                        A구분(1, R2) = 2
                    ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, R3).Value) = "일메모" Then
                        A구분(1, R2) = 3
                    ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, R3).Value) = "월메모" Then
                        A구분(1, R2) = 4
                    ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, R3).Value) = "주소록" Then
                        A구분(1, R2) = 5
                    ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, R3).Value) = "특기" Then
                        A구분(1, R2) = 6
                    ElseIf Trim(GrdRecycle(sht항목종류칼럼위치, R3).Value) = "메모관리" Then
                        A구분(1, R2) = 7
                    End If
                    R2 += 1
                Next

                확인 = MsgBox("선택하신  " & F1 & "개의 항목을 영구히 삭제합니다." & vbCrLf & vbCrLf & "삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제")
                ' The confirmation comes after classification, so answering No leaves before any
                ' row is deleted.
                If 확인 = vbNo Then
                    Exit Sub
                End If

                If Db_Open_Plag = False Then DbOpen()

                ' The grid is not reloaded until after this loop, so the stored row indices still
                ' point at the same rows when the ids are read.
                For I = 0 To F1 - 1
                    T = Trim(GrdRecycle(0, A구분(0, I)).Value)

                    ' Each code repeats the single-row deletions for its kind, including the
                    ' linked alarm, link, contact and special-day rows.
                    If A구분(1, I) = 1 Then
                        S = "delete from T_Halalarm where str(f_일정코드) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                        S = "delete from T_Link where str(f_코드) = '" & Str(T) & "' and f_구분 = '일정'"
                        db.ExecuteNonQuery(S)
                        S = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(T) & "' and f_구분 = '일정'"
                        db.ExecuteNonQuery(S)
                        S = "delete from T_Task where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    ElseIf A구분(1, I) = 2 Then
                        S = "delete from T_Link where str(f_코드) = '" & Str(T) & "' and f_구분 = '추진'"
                        db.ExecuteNonQuery(S)
                        S = "delete from T_Todotask where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    ElseIf A구분(1, I) = 3 Then
                        S = "delete from T_Daymemo where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    ElseIf A구분(1, I) = 4 Then
                        S = "delete from T_Monthmemo where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    ElseIf A구분(1, I) = 5 Then
                        Dim 특기연결1, 특기연결2 As String
                        Dim RS1 As OleDbDataReader
                        특기연결1 = ""
                        특기연결2 = ""
                        RS1 = db.ExecuteReader("Select f_특기연결1, f_특기연결2 from T_Juso where str(f_id) = '" & Str(T) & "'")
                        If RS1.Read = True Then
                            특기연결1 = Trim(RS1("f_특기연결1"))
                            특기연결2 = Trim(RS1("f_특기연결2"))
                        End If
                        RS1.Close()
                        If 특기연결1 <> "" Then
                            S = "delete from T_Holiday where f_특기연결1 = '" & Replace(특기연결1, "'", "''") & "'"
                            db.ExecuteNonQuery(S)
                        End If
                        If 특기연결2 <> "" Then
                            S = "delete from T_Holiday where f_특기연결2 = '" & Replace(특기연결2, "'", "''") & "'"
                            db.ExecuteNonQuery(S)
                        End If

                        S = "delete from T_Juso where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    ElseIf A구분(1, I) = 6 Then
                        S = "delete from T_Holiday where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    ElseIf A구분(1, I) = 7 Then
                        S = "delete from T_Memo where str(f_id) = '" & Str(T) & "'"
                        db.ExecuteNonQuery(S)
                    End If
                Next
            End If

            ' Save_DateHourUpdate runs once after all deletions and before the grid is reloaded.
            Save_DateHourUpdate()

            GrdRecycle조회()

            If GrdRecycle.Rows.Count.ToString > 0 Then
                ' ClearSelection runs with the flag raised, and the flag is lowered before the new
                ' row is selected, so only that final selection happens with the flag down.
                GrdSelectChangeStop = True
                GrdRecycle.ClearSelection()
                GrdSelectChangeStop = False
                ' The row just above the first deleted one is reselected; when the deletion
                ' started at row 0, row 0 is used. For example, deleting rows 5 to 7 selects row 4
                ' and scrolls to it if it is off screen.
                If K1 = 0 Then
                    K1 += 1
                End If
                GrdRecycle.Rows.Item(K1 - 1).Selected = True

                If GrdRecycle.Rows(K1 - 1).Displayed = False Then
                    GrdRecycle.FirstDisplayedScrollingRowIndex = K1 - 1
                End If
            End If
            Dim T1 As Integer

            ' The total is recounted because the deleted rows no longer exist in any table.
            T1 = TotGunsu조회()
            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & T1

        Catch ex As Exception
            ' Any database or grid error is shown here, and the Finally block still lowers the
            ' flag.
            MsgBox(ex.Message, vbExclamation, Text)
        Finally
            GrdSelectChangeStop = False
        End Try
    End Sub

#End Region

End Class
