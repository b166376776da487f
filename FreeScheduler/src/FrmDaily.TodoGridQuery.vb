' Builds and fills the daily form's grids: Grd특기사항 gets its column layout and stored widths,
' Grd추진사항 is rebuilt and filled from T_TodoTask, and Grd할일 gets its column layout. Grd추진사항조회
' drives the main flow. It clears the rows, rebuilds or reorders the columns, reads display
' options from T_Option, builds a filtered and sorted query, then adds one styled row per task.
' Each database step opens the shared connection through DbOpen when Db_Open_Plag is false and
' reads through the shared db object. The flag iM폼완전실행이후 decides whether columns are rebuilt from
' scratch and whether stored widths are applied.
Imports System.Data.OleDb
Imports FreeScheduler.mdl1

Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

    '=================================================================================================================
    '폼-전역변수
    '=================================================================================================================

    #Region "FrmDaily(Grid 설정 초기화)"

    ''' <summary>
    ''' Rows.Clear keeps the existing columns, so the column count and the link insert below decide
    ''' the final layout of seven columns.
    ''' </summary>
    Private Sub Grd특기사항초기화()
        Try
            Grd특기사항.Rows.Clear()
            Grd특기사항.ColumnCount = 6
            Dim col링크컬럼 = New DataGridViewLinkColumn()
            ' ColumnCount 6 makes indexes 0-5. Inserting at 2 pushes the text columns from 2 onward
            ' up by one, so the grid has 7 columns with the link column at index 2.
            Grd특기사항.Columns.Insert(2, col링크컬럼)
            With Me.Grd특기사항
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "Grd특기사항"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False '맨좌측에 화살표 없애기
                ' Only the note text and the link column stay visible; the id and the four helper
                ' columns keep their values but stay hidden.
                .Columns(0).Visible = False
                .Columns(1).Width = .Width
                .Columns(2).Visible = True
                .Columns(3).Visible = False '정렬
                .Columns(4).Visible = False '예고일
                .Columns(5).Visible = False '반복일정
                .Columns(6).Visible = False '일정

                .Columns(0).Name = "id"
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).Name = "특기사항"

                .Columns(2).Name = "링크"
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(3).Name = "정렬"
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(4).Name = "예고일"
                .Columns(4).DefaultCellStyle.WrapMode = DataGridViewTriState.True '문자
                .Columns(5).Name = "반복일정"
                .Columns(6).Name = "일정"

                ' Columns 1 and 2 are both in Fill mode, so they share the grid's free width, and
                ' the earlier width assignment for column 1 no longer holds.
                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True

                .Dock = DockStyle.Fill
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the saved visibility and percentage widths for the note grid, using only the first
    ''' T_Columnwv row whose f_name is 특기, and only after the form has fully loaded.
    ''' </summary>
    Public Sub Grd특기칼럼넓이와보이기()
        Dim DB_read As OleDbDataReader = Nothing
        If iM폼완전실행이후 = True Then
            Try
                If Not Db_Open_Plag Then DbOpen()

                DB_read = db.ExecuteReader2("Select * from T_Columnwv where f_name = '특기'") '보여주기 - 넓이
                If DB_read.Read() Then
                    With Me.Grd특기사항
                        '보이기
                        .Columns(1).Visible = IIf(Trim(DB_read("f_col1v")) = "1", True, False)
                        .Columns(2).Visible = IIf(Trim(DB_read("f_col2v")) = "1", True, False)
                        '넓이
                        .Columns(1).Width = .Width * (Val(DB_read("f_col1w")) / 100)
                        .Columns(2).Width = .Width * (Val(DB_read("f_col2w")) / 100)
                    End With
                End If
                DB_read.Close()
            Catch ex As Exception
                ' Errors numbered 5 are dropped without a message; every other error is shown, and
                ' the Finally block still closes the reader.
                If Err.Number <> 5 Then 'Err.Number 5 = 프로시저 호출 또는 인수가 잘못되었습니다
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                End If
            Finally
                ' Closes the reader when an exception skipped the normal Close above; a reader
                ' closed by that Close is left alone.
                If DB_read IsNot Nothing AndAlso Not DB_read.IsClosed Then DB_read.Close()
            End Try
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    '4.추진사항조회-----------------------------------------------------------------------------------------------------------
    Public Sub Grd추진사항조회()
        ' Loads the task grid: it rebuilds the columns, reads options, queries the tasks, then
        ' adds rows with a style worked out from each row's category, priority, status and
        ' completion.
        Dim strID, strContent, strDueDate, strRepeatDDay, strComplete, strFullDate As String
        Dim strCatName, strFgCode, strBgCode, str글자굵게, str필터, str한줄, str정렬, str완료추진숨김, strJudgeDay As String
        Dim strPri, strStartDateTime, strDueDateTime, strState, strStatePer, strStateName As String '관과
        Dim DB_read As OleDbDataReader = Nothing, DB_link As OleDbDataReader = Nothing
        Dim strFCode As String = ""
        Dim i As Short
        Dim strLinks, str추진내용, strLink코드, str완료색상, str추진정렬 As String
        Dim str글자색여부 As String
        Dim str완료숨김 As Boolean = False
        Dim str숨길날짜 As String = ""
        '--------------------------------------------------------------------------------------------------2020년11월24일 수정
        '완료 숨기기를 해제 했을 때 숨겨졌던 추진사항이 추진사항과 주별일정에 중복되는 오류 수정
        '--------------------------------------------------------------------------------------------------
        '기존 내용 지우기
        For i = CShort(Grd추진사항.RowCount - 1) To 0 Step -1
            ' Rows are removed from the last index down to 0, so each RemoveAt leaves the indexes
            ' still to be visited unchanged.
            Grd추진사항.Rows.RemoveAt(i)
        Next i
        ' Before the form has fully loaded, Grd추진사항초기화 clears and recreates every column, so
        ' ordering and widths are applied again after it; later calls only reorder and resize the
        ' existing columns.
        Grd추진칼럼순서조정()
        If iM폼완전실행이후 = False Then
            Grd추진사항초기화()
            Grd추진칼럼순서조정()
            Grd추진칼럼넓이와보이기()
        Else
            Grd추진칼럼순서조정()
            Grd추진칼럼넓이와보이기()
        End If
        Try
            ' Builds the selected calendar day as an eight-digit yyyyMMdd string.
            strFullDate = Format(MCalen.SelectionStart.Year, "0000") + Format(MCalen.SelectionStart.Month, "00") + Format(MCalen.SelectionStart.Day, "00") '년월일생성
            If Not Db_Open_Plag Then DbOpen()
            '#3.옵션에서 필터사용 유뮤 옵션 확인
            DB_read = db.ExecuteReader2("Select f_필터유무,f_추진내용한줄,f_추진정렬,f_완료추진숨김,f_완료추진숨김일,f_홀수줄배경색여부, f_홀수줄배경색 from T_Option")
            If DB_read.Read() Then
                ' Only the first character of the filter option is tested, so any value starting
                ' with "1" turns the category filter on.
                If Mid(Trim(DB_read("f_필터유무")), 1, 1) = "1" Then
                    str필터 = "1"
                Else
                    str필터 = "0"
                End If
                str한줄 = Trim(DB_read("f_추진내용한줄"))
                str추진정렬 = Trim(DB_read("f_추진정렬"))
                str완료숨김 = IIf(Trim(DB_read("f_완료추진숨김")) = "1", True, False)
                ' The cutoff is today minus f_완료추진숨김일 days, in yyyyMMdd form. For 7, it is the
                ' date seven days back, and completed tasks stay listed only when the date part of
                ' f_완료일시 is later than that.
                str숨길날짜 = Format(DateAdd("d", "-" & DB_read("f_완료추진숨김일"), Now.Date), "yyyyMMdd")
                If Trim(DB_read("f_홀수줄배경색여부")) = "1" Then
                    ' The option stores the alternating row color as an integer ARGB value, which
                    ' FromArgb takes after VB converts it from the field.
                    Grd추진사항.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(DB_read("f_홀수줄배경색"))
                Else
                    Grd추진사항.AlternatingRowsDefaultCellStyle.BackColor = Grd추진사항.BackgroundColor
                End If

            Else
                str필터 = "0"
            End If
            DB_read.Close()
            '추진내용 한줄 여부
            If str한줄 = "1" Then
                ' One-line mode only turns wrapping off. The AutoSizeRowsMode from the initializer
                ' stays as it is, while the wrap branch switches it to AllCells so wrapped rows
                ' grow to fit their text.
                Grd추진사항.Columns(3).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                Grd추진사항.Columns(3).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                Grd추진사항.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If
            ' Every sort choice orders by f_완료 first, so the completion value groups rows before
            ' the secondary key. An unknown or missing choice uses the same order as choice 1.
            Dim strTodoSort As String = ""
            '추진사항정렬-----------------------------------------------------
            If str추진정렬 = "1" Then
                strTodoSort = "order by f_완료,f_우선순위,f_추진내용"
            ElseIf str추진정렬 = "2" Then
                strTodoSort = "order by f_완료,f_입력일시,f_추진내용"
            ElseIf str추진정렬 = "3" Then
                strTodoSort = "order by f_완료,f_시작일시,f_추진내용"
            ElseIf str추진정렬 = "4" Then
                strTodoSort = "order by f_완료,f_예정일시,f_추진내용"
            ElseIf str추진정렬 = "5" Then
                strTodoSort = "order by f_완료,f_추진내용"
            Else
                strTodoSort = "order by f_완료,f_우선순위,f_추진내용"
            End If
            '-----------------------------------------------------
            If Trim(FrmMain.TsTxtFilter.Text) = "" Then
                ' With completed tasks hidden, a task is kept when f_완료 is '0' or lower as text,
                ' or when its completion date is after the cutoff. Both sides are fixed-width
                ' yyyyMMdd strings, so the text comparison follows the calendar order.
                If str완료숨김 = True Then
                    DB_read = db.ExecuteReader("Select * from T_TodoTask where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" & str숨길날짜 & "') and f_삭제여부 = '0' " & strTodoSort)
                Else
                    DB_read = db.ExecuteReader("Select * from T_TodoTask where f_삭제여부 = '0' " & strTodoSort)
                End If

            Else
                If str완료숨김 = True Then
                    ' The toolbar filter text is trimmed and its single quotes are doubled, so it
                    ' stays inside the quoted Like pattern and matches anywhere in f_추진내용.
                    DB_read = db.ExecuteReader("Select * from T_TodoTask where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" & str숨길날짜 & "') and f_추진내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' " & strTodoSort)
                Else
                    DB_read = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 Like '%" & Replace(Trim(FrmMain.TsTxtFilter.Text), "'", "''") & "%' and f_삭제여부 = '0' " & strTodoSort)
                End If

            End If
            '#4셀에디팅을 이용하여 내용수정--------------------------------------------------------------------------
            While DB_read.Read()
                ' strFCode, strFgCode, strBgCode and str글자굵게 are given starting values, then
                ' passed to fun카테고리조회 with the category name. The code below uses whatever values
                ' they hold after that call.
                strCatName = DB_read("f_카테고리") '카테고리명
                strFCode = "일정" '카테고리파악후 수정
                strFgCode = " "
                strBgCode = " "
                str글자굵게 = " "
                '카테고리 조회
                mdl1.fun카테고리조회(strCatName, strFCode, strFgCode, strBgCode, str글자굵게)
                '원내용--------------------------------------------------------------------------------
                If Trim(DB_read("f_우선순위")) = "9" Then
                    ' Priority 9 is shown as a blank cell; any other value is shown trimmed.
                    strPri = ""
                Else
                    strPri = Trim(DB_read("f_우선순위"))
                End If

                ' A stored value in the form yyyyMMddHHmm is shown as yyyy/MM/dd HH:mm, and an
                ' empty field gives an empty cell; the due date on the next line is built the same
                ' way.
                If Trim(DB_read("f_시작일시")) <> "" Then strStartDateTime = Mid(DB_read("f_시작일시"), 1, 4) + "/" + Mid(DB_read("f_시작일시"), 5, 2) + "/" + Mid(DB_read("f_시작일시"), 7, 2) + " " + Mid(DB_read("f_시작일시"), 9, 2) + ":" + Mid(DB_read("f_시작일시"), 11, 2) Else strStartDateTime = ""
                If Trim(DB_read("f_예정일시")) <> "" Then strDueDateTime = Mid(DB_read("f_예정일시"), 1, 4) + "/" + Mid(DB_read("f_예정일시"), 5, 2) + "/" + Mid(DB_read("f_예정일시"), 7, 2) + " " + Mid(DB_read("f_예정일시"), 9, 2) + ":" + Mid(DB_read("f_예정일시"), 11, 2) Else strDueDateTime = ""
                str완료색상 = "" '가장뒤에 선언된 str완료색상 이름을 사용한다.

                If Trim(DB_read("f_상태")) = "100" Then
                    ' T_Option is read again for each completed task to fetch its completion text
                    ' color. If there is no row, str완료색상 stays empty, and the styling below falls
                    ' back to strikeout.
                    DB_link = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If DB_link.Read() Then
                        str완료색상 = DB_link("f_완료시글자색")
                    End If
                    DB_link.Close()
                    strComplete = "Yes"
                    strStatePer = "100%"
                    strStateName = "완료"
                ElseIf Val(DB_read("f_상태")) >= 0 And Val(DB_read("f_상태")) < 100 Then
                    ' Status values from 0 up to 99 show their percentage and 진행중; 100 is handled
                    ' above as completed.
                    strComplete = ""
                    strStatePer = DB_read("f_상태") & "%"
                    strStateName = "진행중"
                ElseIf Val(DB_read("f_상태")) = 999 Then
                    ' Status 999 shows 0 with no state name, while 998 below shows 0 with 취소; any
                    ' other value, such as a negative one, also shows 0 with no name.
                    strComplete = ""
                    strStatePer = "0"
                    strStateName = ""
                ElseIf Val(DB_read("f_상태")) = 998 Then
                    strComplete = ""
                    strStatePer = "0"
                    strStateName = "취소"
                Else
                    strComplete = ""
                    strStatePer = "0"
                    strStateName = ""
                End If
                ' In one-line mode CR and LF are each replaced by a space, so a CRLF line break
                ' becomes two spaces.
                If str한줄 = "1" Then
                    str추진내용 = Replace(DB_read("f_추진내용"), vbCr, " ")
                    str추진내용 = Replace(str추진내용, vbLf, " ")
                Else
                    str추진내용 = DB_read("f_추진내용")
                End If
                strLinks = ""
                '2016년10월29일추가
                If Trim(DB_read("f_링크유무")) = "1" Then
                    ' Only tasks flagged with links query T_Link, where f_코드 and the task id are
                    ' both passed through Str before they are compared, and rows are read in f_순서
                    ' order.
                    i = 0
                    strID = DB_read("f_id")
                    DB_link = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strID) & "' and  f_구분 = '추진' order by f_순서")
                    While DB_link.Read()
                        i = i + 1
                        ' The first row read sets strLinks and leaves the loop, so the grid shows
                        ' only the link with the lowest f_순서.
                        If i = 1 Then
                            strLinks = IIf(IsDBNull(DB_link("f_링크")), "", Trim(DB_link("f_링크")))
                            Exit While
                        ElseIf i = 2 Then
                            strLinks = IIf(IsDBNull(DB_link("f_링크")), "", Trim(DB_link("f_링크")))
                            Exit While
                        ElseIf i = 3 Then
                            strLinks = IIf(IsDBNull(DB_link("f_링크")), "", Trim(DB_link("f_링크")))
                            Exit While
                        ElseIf i = 4 Then
                            strLinks = IIf(IsDBNull(DB_link("f_링크")), "", Trim(DB_link("f_링크")))
                            Exit While
                        ElseIf i = 5 Then
                            strLinks = IIf(IsDBNull(DB_link("f_링크")), "", Trim(DB_link("f_링크")))
                            Exit While
                        End If
                    End While
                    DB_link.Close()
                End If

                ' With the filter off every task is added; with it on, only tasks whose category
                ' lookup leaves str글자굵게 as "1" are added.
                If str필터 = "0" Or (str필터 = "1" And str글자굵게 = "1") Then '전체보기이거나 필터 설정되면
                    ' The nine values follow the column order set in Grd추진사항초기화: id, priority,
                    ' category, content, start, due, percent, state and link.
                    Grd추진사항.Rows.Add(DB_read("f_id"), strPri, strFCode, str추진내용, strStartDateTime, strDueDateTime, strStatePer, strStateName, strLinks)
                    ' A new style object is built for each row, so the font and colors of one row
                    ' never carry over to the next.
                    Dim objCellStyle As New DataGridViewCellStyle
                    '텍스트스타일속성으로 주요문서에 별표시된 문서는 글자에 굵게 표시, 글자는 굵은 효과만 표시---------------
                    '전부입력하면 혼돈이 올까봐 굵게만 사용--------------------------------------------------------------
                    If Trim(DB_read("f_글자굵게")) = "1" And strComplete = "Yes" Then
                        ' A completed bold task is struck through only when no completion color is
                        ' set; with a color, that color replaces the strikeout. The non-bold
                        ' completed case below follows the same rule.
                        If str완료색상 = "" Then
                            objCellStyle.Font = New Font(Grd추진사항.DefaultCellStyle.Font, FontStyle.Bold + FontStyle.Strikeout)
                        Else
                            objCellStyle.ForeColor = Color.FromArgb(str완료색상)
                            objCellStyle.Font = New Font(Grd추진사항.DefaultCellStyle.Font, FontStyle.Bold)
                        End If
                    ElseIf Trim(DB_read("f_글자굵게")) = "1" And strComplete = "" Then
                        objCellStyle.Font = New Font(Grd추진사항.DefaultCellStyle.Font, FontStyle.Bold)
                    ElseIf Trim(DB_read("f_글자굵게")) = "0" And strComplete = "Yes" Then
                        If str완료색상 = "" Then
                            objCellStyle.Font = New Font(Grd추진사항.DefaultCellStyle.Font, FontStyle.Strikeout)
                        Else
                            objCellStyle.ForeColor = Color.FromArgb(str완료색상)
                        End If
                    ElseIf Trim(DB_read("f_글자굵게")) = "0" And strComplete = "" Then
                    End If

                    ' A null f_글자색여부 counts as "0", so the category color decides the text color.
                    If IsDBNull(DB_read("f_글자색여부")) Then
                        str글자색여부 = "0"
                    Else
                        str글자색여부 = Trim(DB_read("f_글자색여부"))
                    End If
                    ' Its own text color f_글자색 is used unless the task is completed and has a
                    ' completion color, which then keeps priority. The else branch follows the
                    ' same rule using strBgCode.
                    If str글자색여부 = "1" Then
                        If strComplete = "Yes" And str완료색상 <> "" Then
                        Else
                            objCellStyle.ForeColor = Color.FromArgb(DB_read("f_글자색"))
                        End If
                        ' The row background comes from strFgCode, except for the i0 category or
                        ' when that code is "-1", which leave the background unset.
                        If strCatName <> "i0" AndAlso strFgCode <> "-1" Then
                            objCellStyle.BackColor = Color.FromArgb(strFgCode)
                        End If
                    Else
                        If strComplete = "Yes" And str완료색상 <> "" Then
                        Else
                            objCellStyle.ForeColor = Color.FromArgb(strBgCode)
                        End If
                        If strCatName <> "i0" AndAlso strFgCode <> "-1" Then
                            objCellStyle.BackColor = Color.FromArgb(strFgCode)
                        End If
                    End If
                    ' The style goes to the row just added, which is always the last one, because
                    ' rows are added in order inside this loop.
                    Me.Grd추진사항.Rows(CInt(Grd추진사항.Rows.Count - 1)).DefaultCellStyle = objCellStyle
                    objCellStyle = Nothing
                End If
            End While
            DB_read.Close()
            Grd추진사항.ClearSelection() '이게 있어야 폼이 로드될때 첫번째 열이 선택되지 않는다.
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' Closes whichever reader an exception left open; readers already closed in the normal
            ' flow are skipped.
            If DB_read IsNot Nothing AndAlso Not DB_read.IsClosed Then DB_read.Close()
            If DB_link IsNot Nothing AndAlso Not DB_link.IsClosed Then DB_link.Close()
        End Try

    End Sub

    '-----------------------------------------------------------------------------------------------------------------------
    '4.추진사항초기화-----------------------------------------------------------------------------------------------------------
    '에디팅이 완성되면 클릭을 했을 때 하나만 에디팅된다. 마우스 대신 키보드 화살표를 사용해서 이동하면 전체가 에디팅된다.
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub Grd추진사항초기화()
        Try
            ' iM추진칼럼순서조정 is True only while the columns are rebuilt. An exception inside the Try
            ' skips the reset at the end and leaves it True.
            iM추진칼럼순서조정 = True
            Grd추진사항.Rows.Clear()
            Grd추진사항.Columns.Clear()
            ' Eight text columns, 0 to 7, are created. Inserting at index 8 appends the link
            ' column at the end, which makes the nine columns that Grd추진사항조회 fills.
            Grd추진사항.ColumnCount = 8
            Dim col링크컬럼 = New DataGridViewLinkColumn()
            Grd추진사항.Columns.Insert(8, col링크컬럼)
            With Me.Grd추진사항
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "Grd추진사항"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False '맨좌측에 화살표 없애기

                '--------------------------------------------------------------------------------
                .Columns(0).Name = "id"
                .Columns(1).Name = "우선순위"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).Name = "카테고리"
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).Name = "추진내용"
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '문자
                .Columns(3).DefaultCellStyle.WrapMode = DataGridViewTriState.True '문자
                .Columns(4).Name = "시작일시"
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).Name = "예정일시"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).Name = "완료(%)"
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).Name = "상태"
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).Name = "링크"
                ' Column 2's alignment is set a second time, so MiddleLeft replaces the
                ' MiddleCenter set above.
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(0).Visible = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill
            End With
            iM추진칼럼순서조정 = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------
    '3.일정(할일)초기화----------------------------------------------------------------------------------------------------------
    ' Twelve columns in the order Grd할일조회 adds them: id, 시간, 종료시간, 우선순위, 카테고리, 일정내용, 알람,
    ' 예고, 완료, 링크 (a link column at 9), 반복기간 and the hidden last-of-series mark.
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub Grd할일초기화()
        Try
            ' As with the task grid, this flag is True only while the columns are rebuilt, and an
            ' exception before the reset leaves it True.
            iM할일칼럼순서조정 = True
            Grd할일.Rows.Clear()
            Grd할일.Columns.Clear()
            Grd할일.ColumnCount = 11
            Dim col링크컬럼 = New DataGridViewLinkColumn()
            ' ColumnCount 11 gives indexes 0 to 10, and inserting at 9 moves the old columns 9 and
            ' 10 up to 10 and 11.
            Grd할일.Columns.Insert(9, col링크컬럼)
            With Me.Grd할일
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "Grd할일"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False '맨좌측에 화살표 없애기

                .Columns(0).Name = "id"
                .Columns(1).Name = "시간"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).Name = "종료시간"
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).Name = "우선순위"
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(4).Name = "카테고리"
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).Name = "일정내용"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '문자
                .Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.True '문자
                .Columns(6).Name = "알람"
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).Name = "예고"
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).Name = "완료"
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(9).Name = "링크"
                .Columns(10).Name = "반복기간"
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(11).Name = "마지막일정"

                .Columns(0).Visible = False
                ' The id and the last-of-series mark stay hidden but still hold values for each
                ' row.
                .Columns(11).Visible = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill
            End With
            iM할일칼럼순서조정 = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    #End Region

End Class
