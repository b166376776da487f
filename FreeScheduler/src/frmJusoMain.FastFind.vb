' Runs the address-book quick search: it resets the contact grid, takes the sort field from the
' first visible grid column, and builds one SELECT on T_Juso from the field chosen in cmb검색 and
' one or two search terms. It keeps only rows whose f_삭제여부 is '0'. For each row it reads, a second
' reader looks up the group's display name in T_Categori, and birthday and anniversary values are
' formatted before the row goes into GrdJuso. The connection must be open first (Db_Open_Plag,
' DbOpen), and the second reader is opened and closed while the first is still reading.
' GrdSelectChangeStop is shared with the rest of the form and is raised around each row insert,
' and Grd검색후본문조회 runs only after the grid is filled.
Imports System.Data.OleDb
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    Private Sub FastFind()
        ' Stays empty for a row whose group code has no matching T_Categori entry, because it is
        ' reset before each lookup.
        Dim Categori As String = ""
        Dim f_Birth_Name, f_Anniversary_Name As String
        ' rs walks the contact rows; rs_주소 is reopened and closed once per contact for the
        ' group-name lookup.
        Dim rs, rs_주소 As OleDbDataReader


        ' These three run before the sort scan below, which reads each column's DisplayIndex and
        ' Visible, so the scan sees whatever they set.
        GrdJuso초기화() '그리드 헤드 색상을 기본색상으로 한다
        GrdJuso칼럼순서조정()
        GrdJuso칼럼넓이와보이기()

        ' Opens the connection only when the flag says it is not already open.
        If Db_Open_Plag = False Then DbOpen()   'DB연결

        Dim SortFieldName As String
        Dim ColSeq, ColIndex As Short

        ' The scan looks for the column sitting at display position ColIndex, starting at the
        ' leftmost position 0.
        ColSeq = 0 '현재칼럼순번
        ColIndex = 0 '제일 앞칼럼순번
        ' Used when no column qualifies, and also when the chosen column is 0 (the id column),
        ' through Case Else.
        SortFieldName = "f_성명" '기본정렬
        ' Columns are visited in index order 0 to 27, so the grid must have at least 28 columns or
        ' the indexer throws.
        For ColSeq = 0 To 27
            If CShort(GrdJuso.Columns(ColSeq).DisplayIndex) = ColIndex Then
                If GrdJuso.Columns(ColSeq).Visible = True Then
                    ' Grid column numbers map to table fields here. Example: if column 0 sits
                    ' first but is hidden, ColIndex becomes 1; if column 2 then sits at position 1
                    ' and is visible, the sort is on f_휴대폰.
                    Select Case ColSeq
                        Case Is = 1 : SortFieldName = "f_성명"
                        Case Is = 2 : SortFieldName = "f_휴대폰"
                        Case Is = 3 : SortFieldName = "f_회사명"
                        Case Is = 4 : SortFieldName = "f_그룹"
                        Case Is = 5 : SortFieldName = "f_직책"
                        Case Is = 6 : SortFieldName = "f_부서"
                        Case Is = 7 : SortFieldName = "f_회사전화"
                        Case Is = 8 : SortFieldName = "f_자택전화"
                        Case Is = 9 : SortFieldName = "f_팩스"
                        Case Is = 10 : SortFieldName = "f_홈페이지"
                        Case Is = 11 : SortFieldName = "f_이메일"
                        Case Is = 12 : SortFieldName = "f_생일"
                        Case Is = 13 : SortFieldName = "f_기념일"
                        Case Is = 14 : SortFieldName = "f_회사우편"
                        Case Is = 15 : SortFieldName = "f_회사주소1"
                        Case Is = 16 : SortFieldName = "f_회사주소2"
                        Case Is = 17 : SortFieldName = "f_자택우편"
                        Case Is = 18 : SortFieldName = "f_자택주소1"
                        Case Is = 19 : SortFieldName = "f_자택주소2"
                        Case Is = 20 : SortFieldName = "f_사용자1"
                        Case Is = 21 : SortFieldName = "f_사용자2"
                        Case Is = 22 : SortFieldName = "f_사용자3"
                        Case Is = 23 : SortFieldName = "f_사용자4"
                        Case Is = 24 : SortFieldName = "f_사용자5"
                        Case Is = 25 : SortFieldName = "f_사용자6"
                        Case Is = 26 : SortFieldName = "f_라벨인쇄회사" 'DB에 없음
                        Case Is = 27 : SortFieldName = "f_라벨인쇄존칭" 'DB에 없음
                        Case Else : SortFieldName = "f_성명"
                    End Select
                    ' Stops at the first visible column found at the expected position, so only
                    ' one sort field is ever used.
                    Exit For
                End If
                ' Advances only when a hidden column occupied the expected position, so the scan
                ' then looks for what sits one place to its right.
                ColIndex = ColIndex + 1
            End If
        Next



        ' Every search branch appends this clause except Case Else, which returns rows in whatever
        ' order the database yields.
        Dim SortOrderSql As String = " order by " & SortFieldName
        ' Doubling single quotes keeps a term inside its SQL string literal; for example, O'Neil
        ' becomes O''Neil. A blank term becomes the pattern '%%', which matches any non-null
        ' value.
        Dim 검색어1 As String = Replace(Trim(txt검색.Text), "'", "''")
        Dim 검색어2 As String = Replace(Trim(txt검색2.Text), "'", "''")

        ' These combo-box indexes do not follow the grid column numbers above. For example, index
        ' 2 is company name while grid column 2 is mobile, and indexes 15 and 17 each search both
        ' address lines.
        Select Case cmb검색.SelectedIndex
            Case Is = 0 ' 통합검색

                ' The test reads the raw second box, so a box holding only spaces takes the
                ' two-term branch with an empty trimmed term.
                If txt검색2.Text = "" Then
                    ' Matches the term against every listed text column, including f_메모, which has
                    ' no grid column. f_그룹 is compared as the stored code, not as the category
                    ' name shown in the grid.
                    rs = db.ExecuteReader("Select * from T_Juso where (f_성명 like '%" & 검색어1 & "%' or f_회사명 like '%" & 검색어1 & "%' or f_그룹 like '%" & 검색어1 & "%' or f_직책 like '%" & 검색어1 & "%' or f_부서 like '%" & 검색어1 & "%' or f_회사전화 like '%" & 검색어1 & "%' or f_자택전화 like '%" & 검색어1 & "%' or f_휴대폰 like '%" & 검색어1 & "%' or f_팩스 like '%" & 검색어1 & "%' or f_홈페이지 like '%" & 검색어1 & "%' or f_이메일 like '%" & 검색어1 & "%' or f_생일 like '%" & 검색어1 & "%' or f_기념일 like '%" & 검색어1 & "%' or f_회사우편 like '%" & 검색어1 & "%' or f_회사주소1 like '%" & 검색어1 & "%' or f_회사주소2 like '%" & 검색어1 & "%' or f_자택우편 like '%" & 검색어1 & "%' or f_자택주소1 like '%" & 검색어1 & "%' or f_자택주소2 like '%" & 검색어1 & "%' or f_메모 like '%" & 검색어1 & "%' or f_사용자1 like '%" & 검색어1 & "%' or f_사용자2 like '%" & 검색어1 & "%' or f_사용자3 like '%" & 검색어1 & "%' or f_사용자4 like '%" & 검색어1 & "%' or f_사용자5 like '%" & 검색어1 & "%' or f_사용자6 like '%" & 검색어1 & "%') and (f_삭제여부 = '0')" & SortOrderSql)
                Else
                    ' Each term must match some field, but the two may match different ones. For
                    ' example, a name in one term and a city in the other finds a contact whose
                    ' name and home address each hold one of them.
                    rs = db.ExecuteReader("Select * from T_Juso where (f_성명 like '%" & 검색어1 & "%' or f_회사명 like '%" & 검색어1 & "%' or f_그룹 like '%" & 검색어1 & "%' or f_직책 like '%" & 검색어1 & "%' or f_부서 like '%" & 검색어1 & "%' or f_회사전화 like '%" & 검색어1 & "%' or f_자택전화 like '%" & 검색어1 & "%' or f_휴대폰 like '%" & 검색어1 & "%' or f_팩스 like '%" & 검색어1 & "%' or f_홈페이지 like '%" & 검색어1 & "%' or f_이메일 like '%" & 검색어1 & "%' or f_생일 like '%" & 검색어1 & "%' or f_기념일 like '%" & 검색어1 & "%' or f_회사우편 like '%" & 검색어1 & "%' or f_회사주소1 like '%" & 검색어1 & "%' or f_회사주소2 like '%" & 검색어1 & "%' or f_자택우편 like '%" & 검색어1 & "%' or f_자택주소1 like '%" & 검색어1 & "%' or f_자택주소2 like '%" & 검색어1 & "%' or f_메모 like '%" & 검색어1 & "%' or f_사용자1 like '%" & 검색어1 & "%' or f_사용자2 like '%" & 검색어1 & "%' or f_사용자3 like '%" & 검색어1 & "%' or f_사용자4 like '%" & 검색어1 & "%' or f_사용자5 like '%" & 검색어1 & "%' or f_사용자6 like '%" & 검색어1 & "%') and (f_성명 like '%" & 검색어2 & "%' or f_회사명 like '%" & 검색어2 & "%' or f_그룹 like '%" & 검색어2 & "%' or f_직책 like '%" & 검색어2 & "%' or f_부서 like '%" & 검색어2 & "%' or f_회사전화 like '%" & 검색어2 & "%' or f_자택전화 like '%" & 검색어2 & "%' or f_휴대폰 like '%" & 검색어2 & "%' or f_팩스 like '%" & 검색어2 & "%' or f_홈페이지 like '%" & 검색어2 & "%' or f_이메일 like '%" & 검색어2 & "%' or f_생일 like '%" & 검색어2 & "%' or f_기념일 like '%" & 검색어2 & "%' or f_회사우편 like '%" & 검색어2 & "%' or f_회사주소1 like '%" & 검색어2 & "%' or f_회사주소2 like '%" & 검색어2 & "%' or f_자택우편 like '%" & 검색어2 & "%' or f_자택주소1 like '%" & 검색어2 & "%' or f_자택주소2 like '%" & 검색어2 & "%' or f_메모 like '%" & 검색어2 & "%' or f_사용자1 like '%" & 검색어2 & "%' or f_사용자2 like '%" & 검색어2 & "%' or f_사용자3 like '%" & 검색어2 & "%' or f_사용자4 like '%" & 검색어2 & "%' or f_사용자5 like '%" & 검색어2 & "%' or f_사용자6 like '%" & 검색어2 & "%') and (f_삭제여부 = '0')" & SortOrderSql)
                End If

            Case Is = 1 ' 이름
                If txt검색2.Text = "" Then
                    rs = db.ExecuteReader("Select * from T_Juso where f_성명 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql)
                Else
                    ' In single-field modes, both terms must occur in that same field, in either
                    ' order.
                    rs = db.ExecuteReader("Select * from T_Juso where f_성명 like '%" & 검색어1 & "%' and f_성명 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql)
                End If
            Case Is = 2 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_회사명 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_회사명 like '%" & 검색어1 & "%' and f_회사명 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 회사명
            Case Is = 3 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_그룹 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_그룹 like '%" & 검색어1 & "%' and f_그룹 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 그룹
            Case Is = 4 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_직책 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_직책 like '%" & 검색어1 & "%' and f_직책 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 직책
            Case Is = 5 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_부서 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_부서 like '%" & 검색어1 & "%' and f_부서 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 부서
            Case Is = 6 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_회사전화 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_회사전화 like '%" & 검색어1 & "%' and f_회사전화 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 회사전화
            Case Is = 7 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_자택전화 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_자택전화 like '%" & 검색어1 & "%' and f_자택전화 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 자택전화
            Case Is = 8 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_휴대폰 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_휴대폰 like '%" & 검색어1 & "%' and f_휴대폰 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 휴대폰
            Case Is = 9 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_팩스 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_팩스 like '%" & 검색어1 & "%' and f_팩스 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 팩스
            Case Is = 10 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_홈페이지 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_홈페이지 like '%" & 검색어1 & "%' and f_홈페이지 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 홈페이지
            Case Is = 11 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_이메일 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_이메일 like '%" & 검색어1 & "%' and f_이메일 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 이메일
            Case Is = 12 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_생일 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_생일 like '%" & 검색어1 & "%' and f_생일 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 생일

            Case Is = 13 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_기념일 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_기념일 like '%" & 검색어1 & "%' and f_기념일 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 기념일
            Case Is = 14 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_회사우편 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_회사우편 like '%" & 검색어1 & "%' and f_회사우편 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 회사우편
            Case Is = 15 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where (f_회사주소1 like '%" & 검색어1 & "%' or f_회사주소2 like '%" & 검색어1 & "%') and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where (f_회사주소1 like '%" & 검색어1 & "%' or f_회사주소2 like '%" & 검색어1 & "%') and (f_회사주소1 like '%" & 검색어2 & "%' or f_회사주소2 like '%" & 검색어2 & "%') and (f_삭제여부 = '0')" & SortOrderSql) ' 회사주소
            Case Is = 16 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_자택우편 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_자택우편 like '%" & 검색어1 & "%' and f_자택우편 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 자택우편
            Case Is = 17 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where (f_자택주소1 like '%" & 검색어1 & "%' or f_자택주소2 like '%" & 검색어1 & "%') and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where (f_자택주소1 like '%" & 검색어1 & "%' or f_자택주소2 like '%" & 검색어1 & "%') and (f_자택주소1 like '%" & 검색어2 & "%' or f_자택주소2 like '%" & 검색어2 & "%') and (f_삭제여부 = '0')" & SortOrderSql) ' 자택주소
            Case Is = 18 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_메모 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_메모 like '%" & 검색어1 & "%' and f_메모 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 메모
            Case Is = 19 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_사용자1 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_사용자1 like '%" & 검색어1 & "%' and f_사용자1 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 사용자1
            Case Is = 20 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_사용자2 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_사용자2 like '%" & 검색어1 & "%' and f_사용자2 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 사용자2
            Case Is = 21 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_사용자3 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_사용자3 like '%" & 검색어1 & "%' and f_사용자3 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 사용자3
            Case Is = 22 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_사용자4 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_사용자4 like '%" & 검색어1 & "%' and f_사용자4 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 사용자4
            Case Is = 23 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_사용자5 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_사용자5 like '%" & 검색어1 & "%' and f_사용자5 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 사용자5
            Case Is = 24 : If txt검색2.Text = "" Then rs = db.ExecuteReader("Select * from T_Juso where f_사용자6 like '%" & 검색어1 & "%' and f_삭제여부 = '0'" & SortOrderSql) Else rs = db.ExecuteReader("Select * from T_Juso where f_사용자6 like '%" & 검색어1 & "%' and f_사용자6 like '%" & 검색어2 & "%' and f_삭제여부 = '0'" & SortOrderSql) ' 사용자6

            ' Reached when the combo has no selection or an index past 24. Both search boxes are
            ' ignored and every non-deleted row is returned.
            Case Else : rs = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0'")
        End Select

        ' Reads until Read returns False, adding one grid row per record.
        Do Until rs.Read <> True
            Categori = ""
            ' The row's group code is the key into T_Categori entries whose f_소속 is '주소록'; quotes
            ' in the code are doubled the same way as the search terms.
            rs_주소 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" & Replace(rs.Item("f_그룹").ToString(), "'", "''") & "'")
            If rs_주소.Read Then
                Categori = rs_주소.Item("f_이름")
            End If
            ' Closed before the next contact so only one lookup reader is open at a time.
            rs_주소.Close()

            If Trim(rs.Item("f_생일")) = "" Then
                f_Birth_Name = ""
            Else
                ' Stored dates are read as yyyymmdd by position. For example, 19800315 becomes
                ' 1980.03.15, and "(-)" is appended when the lunar flag is non-zero.
                f_Birth_Name = Mid(rs.Item("f_생일"), 1, 4) & "." & Mid(rs.Item("f_생일"), 5, 2) & "." & Mid(rs.Item("f_생일"), 7, 2) & IIf(rs.Item("f_생일음력") = 0, "", "(-)")
            End If
            If Trim(rs.Item("f_기념일")) = "" Then
                f_Anniversary_Name = ""
            Else
                f_Anniversary_Name = Mid(rs.Item("f_기념일"), 1, 4) & "." & Mid(rs.Item("f_기념일"), 5, 2) & "." & Mid(rs.Item("f_기념일"), 7, 2) & IIf(rs.Item("f_기념일음력") = 0, "", "(-)")
            End If
            ' The flag is up only for the duration of each Add, so code that checks it can tell
            ' selection changes caused by filling the grid from those made by the user.
            GrdSelectChangeStop = True
            ' Values are passed in grid column order 0 through 25: the group column gets the
            ' looked-up name, and the date columns get the formatted text; columns 26 and 27 are
            ' left at their defaults.
            GrdJuso.Rows.Add(rs.Item("f_id"), rs.Item("f_성명"), rs.Item("f_휴대폰"), rs.Item("f_회사명"), Categori, rs.Item("f_직책"), rs.Item("f_부서"), rs.Item("f_회사전화"), rs.Item("f_자택전화"), rs.Item("f_팩스"), rs.Item("f_홈페이지"), rs.Item("f_이메일"), f_Birth_Name, f_Anniversary_Name, rs.Item("f_회사우편"), rs.Item("f_회사주소1"), rs.Item("f_회사주소2"), rs.Item("f_자택우편"), rs.Item("f_자택주소1"), rs.Item("f_자택주소2"), rs.Item("f_사용자1"), rs.Item("f_사용자2"), rs.Item("f_사용자3"), rs.Item("f_사용자4"), rs.Item("f_사용자5"), rs.Item("f_사용자6"))
            GrdSelectChangeStop = False
        Loop
        rs.Close()

        ' Called only after every row is in the grid and the main reader is closed.
        Grd검색후본문조회()

        txt검색.SelectAll() '두번째 또는 여러번 검색을 위해
    End Sub
End Class
