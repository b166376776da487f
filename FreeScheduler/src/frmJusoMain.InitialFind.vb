' Fills the address-book grid when one of the initial-letter quick-find buttons is clicked; one
' handler serves all fifteen buttons and picks its query from the clicked button's Name. It opens
' the database if needed and resets the grid. It then reads T_Juso rows whose name or company
' (chosen by a checkbox) falls in the letter's range, optionally restricted to the group picked in
' Cmb조회그룹. Each row's group code is turned into a group name through a second reader, and its
' dates are reformatted before the row is added. Finally BonmunLoad runs and the position/count
' label is refreshed.
Imports System.Data.OleDb
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Letter buckets are half-open string ranges such as f_성명 &gt;= '가' and f_성명 &lt; '나'. Under
    ''' code-point ordering, a name starting with 까 (which sorts between 가 and 나) therefore appears
    ''' under the 가 button. The actual result depends on the database's string comparison.
    ''' </summary>
    Private Sub btn가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn가.Click, btnA.Click, btn나.Click, btn다.Click, btn라.Click, btn마.Click, btn바.Click, btn사.Click, btn아.Click, btn자.Click, btn차.Click, btn카.Click, btn타.Click, btn파.Click, btn하.Click
        Dim GroupCode As String = ""
        Dim GroupName As String = ""
        Dim Rs, rs2 As OleDbDataReader
        Dim 생일 As String
        Dim 기념일 As String
        Dim 위치 As Integer

        ' The connection is opened lazily, because every branch below runs queries on db.
        If Db_Open_Plag = False Then DbOpen()

        ' The query is chosen by the control's Name string, so renaming a button in the designer
        ' changes which Case it matches.
        Dim temp_btn As String = CType(sender, Button).Name

        ' The grid is reset and its columns ordered and sized before any row is added. The
        ' Rows.Add call further down depends on the column order set here.
        GrdJuso초기화()
        GrdJuso칼럼순서조정()
        GrdJuso칼럼넓이와보이기()

        ' Index 0 applies no group filter. Any other index resolves the combo text to a group code
        ' first.
        If Cmb조회그룹.SelectedIndex = 0 Then   ' 빠른그룹에서 전체그룹이 선택된 경우..

            If chk회사명탐색.Checked = False Then   ' 성명 탐색인 경우

                Select Case temp_btn
                    Case "btn가"
                        ' Every query keeps only rows with f_삭제여부 = '0' and sorts by the searched
                        ' column, so rows reach the grid already in display order.
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '가' and f_성명 < '나' and f_삭제여부 = '0' order by f_성명")
                    Case "btn나"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '나' and f_성명 < '다' and f_삭제여부 = '0' order by f_성명")
                    Case "btn다"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '다' and f_성명 < '라' and f_삭제여부 = '0' order by f_성명")
                    Case "btn라"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '라' and f_성명 < '마' and f_삭제여부 = '0' order by f_성명")
                    Case "btn마"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '마' and f_성명 < '바' and f_삭제여부 = '0' order by f_성명")
                    Case "btn바"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '바' and f_성명 < '사' and f_삭제여부 = '0' order by f_성명")
                    Case "btn사"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '사' and f_성명 < '아' and f_삭제여부 = '0' order by f_성명")
                    Case "btn아"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '아' and f_성명 < '자' and f_삭제여부 = '0' order by f_성명")
                    Case "btn자"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '자' and f_성명 < '차' and f_삭제여부 = '0' order by f_성명")
                    Case "btn차"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '차' and f_성명 < '카' and f_삭제여부 = '0' order by f_성명")
                    Case "btn카"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '카' and f_성명 < '타' and f_삭제여부 = '0' order by f_성명")
                    Case "btn타"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '타' and f_성명 < '파' and f_삭제여부 = '0' order by f_성명")
                    Case "btn파"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '파' and f_성명 < '하' and f_삭제여부 = '0' order by f_성명")
                    Case "btn하"
                        ' The last Hangul bucket closes with an inclusive <= '힣' instead of a next
                        ' letter. As a result, a longer string that begins with 힣 sorts above the
                        ' bound and is not matched.
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '하' and f_성명 <= '힣' and f_삭제여부 = '0' order by f_성명")
                    Case "btnA"
                        ' The Latin bucket spans 'A' up to a long run of 'z'. Under code-point
                        ' ordering, a value starting with a digit sorts below 'A', so no button
                        ' picks it up.
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= 'A' and f_성명 <= 'zzzzzzzzzzzzzzzzzzz' and f_삭제여부 = '0' order by f_성명")
                    Case Else
                        Rs = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0'")
                End Select


            Else    ' 회사명 탐색인 경우

                Select Case temp_btn
                    Case "btn가"
                        ' These company queries mirror the name queries above, but compare and
                        ' sort on f_회사명.
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '가' and f_회사명 < '나' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn나"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '나' and f_회사명 < '다' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn다"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '다' and f_회사명 < '라' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn라"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '라' and f_회사명 < '마' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn마"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '마' and f_회사명 < '바' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn바"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '바' and f_회사명 < '사' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn사"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '사' and f_회사명 < '아' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn아"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '아' and f_회사명 < '자' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn자"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '자' and f_회사명 < '차' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn차"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '차' and f_회사명 < '카' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn카"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '카' and f_회사명 < '타' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn타"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '타' and f_회사명 < '파' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn파"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '파' and f_회사명 < '하' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn하"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '하' and f_회사명 <= '힣' and f_삭제여부 = '0' order by f_회사명")
                    Case "btnA"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= 'A' and f_회사명 <= 'zzzzzzzzzzzzzzzzzzz' and f_삭제여부 = '0' order by f_회사명")
                    Case Else
                        Rs = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0' order by f_회사명")
                End Select
            End If

        Else    ' 빠른그룹에서 전체 그룹이 선택된 것이 아닌 경우


            ' Single quotes in the group name are doubled before concatenation, so a name like
            ' O'Neil becomes O''Neil inside the literal. Only categories belonging to '주소록' are
            ' searched.
            Rs = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Cmb조회그룹.Text, "'", "''") & "'")
            ' Only the first matching code is taken. If no category matches, GroupCode stays empty
            ' and the later queries filter on f_그룹 = ''.
            If Rs.Read Then GroupCode = Rs.Item("f_코드")
            ' This reader is closed before Rs is reassigned to the letter query.
            Rs.Close()


            If chk회사명탐색.Checked = False Then   ' 성명을 탐색하는 경우..

                Select Case temp_btn
                    Case "btn가"
                        ' Here the group filter is added on top of the same letter range used in
                        ' the all-groups branch.
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '가' and f_성명 < '나' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn나"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '나' and f_성명 < '다' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn다"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '다' and f_성명 < '라' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn라"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '라' and f_성명 < '마' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn마"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '마' and f_성명 < '바' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn바"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '바' and f_성명 < '사' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn사"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '사' and f_성명 < '아' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn아"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '아' and f_성명 < '자' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn자"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '자' and f_성명 < '차' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn차"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '차' and f_성명 < '카' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn카"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '카' and f_성명 < '타' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn타"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '타' and f_성명 < '파' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn파"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '파' and f_성명 < '하' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn하"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= '하' and f_성명 <= '힣' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btnA"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_성명 >= 'A' and f_성명 <= 'zzzzzzzzzzzzzzzzzzz' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case Else
                        Rs = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0'")
                End Select


            Else    ' 회사명을 탐색하는 경우..

                Select Case temp_btn
                    Case "btn가"
                        ' This has the same structure as the group-filtered name queries, but
                        ' ranges and sorts on f_회사명.
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '가' and f_회사명 < '나' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn나"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '나' and f_회사명 < '다' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn다"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '다' and f_회사명 < '라' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn라"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '라' and f_회사명 < '마' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn마"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '마' and f_회사명 < '바' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn바"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '바' and f_회사명 < '사' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn사"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '사' and f_회사명 < '아' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn아"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '아' and f_회사명 < '자' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn자"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '자' and f_회사명 < '차' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn차"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '차' and f_회사명 < '카' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn카"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '카' and f_회사명 < '타' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn타"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '타' and f_회사명 < '파' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn파"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '파' and f_회사명 < '하' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn하"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '하' and f_회사명 <= '힣' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btnA"
                        Rs = db.ExecuteReader("Select * from T_Juso where f_회사명 >= 'A' and f_회사명 <= 'zzzzzzzzzzzzzzzzzzz' and  f_그룹 = '" & GroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case Else
                        Rs = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0' order by f_회사명")
                End Select
            End If
        End If

        ' The Finally block closes the readers whether the loop completes or a row throws while
        ' being read or added.
        Try
        Do While Rs.Read

            ' The group name is looked up once per row through ExecuteReader2, while Rs is still
            ' being read. For N rows this runs N extra queries.
            rs2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" & Rs!f_그룹 & "'")

            ' The name is cleared on every row, so a row whose code has no category shows a blank
            ' group instead of the previous row's name.
            GroupName = ""
            If rs2.Read Then
                GroupName = rs2!f_이름
            End If
            rs2.Close()

            ' The stored birthday is sliced as yyyyMMdd. For example, "19800315" becomes
            ' "1980.03.15", and "(-)" is appended when the lunar flag is non-zero. A blank field
            ' stays blank.
            If Trim(Rs!f_생일) = "" Then
                생일 = ""
            Else
                생일 = Mid(Rs!f_생일, 1, 4) & "." & Mid(Rs!f_생일, 5, 2) & "." & Mid(Rs!f_생일, 7, 2) & IIf(Rs!f_생일음력 = 0, "", "(-)")
            End If

            ' The anniversary uses the same yyyyMMdd slicing and lunar "(-)" marker as the
            ' birthday.
            If Trim(Rs!f_기념일) = "" Then
                기념일 = ""
            Else
                기념일 = Mid(Rs!f_기념일, 1, 4) & "." & Mid(Rs!f_기념일, 5, 2) & "." & Mid(Rs!f_기념일, 7, 2) & IIf(Rs!f_기념일음력 = 0, "", "(-)")
            End If


            ' Adding a row can raise the grid's selection-change events. The flag is raised around
            ' each add so code that checks GrdSelectChangeStop can skip them.
            GrdSelectChangeStop = True

            ' The 26 values must stay in the same order as the grid columns set up above. The
            ' order starts with f_id, puts the looked-up group name fifth, and ends with the six
            ' user fields.
            GrdJuso.Rows.Add(Rs!f_id, Rs!f_성명, Rs!f_휴대폰, Rs!f_회사명, GroupName, Rs!f_직책, Rs!f_부서, Rs!f_회사전화, Rs!f_자택전화, Rs!f_팩스, Rs!f_홈페이지, Rs!f_이메일, 생일, 기념일, Rs!f_회사우편, Rs!f_회사주소1, Rs!f_회사주소2, Rs!f_자택우편, Rs!f_자택주소1, Rs!f_자택주소2, Rs!f_사용자1, Rs!f_사용자2, Rs!f_사용자3, Rs!f_사용자4, Rs!f_사용자5, Rs!f_사용자6)

            GrdSelectChangeStop = False

        Loop
        Finally
            ' The readers are closed once the loop ends, even if a row fails.
            Rs.Close()
            ' rs2 is still Nothing when Rs returns no rows, so it is closed only if a lookup ran.
            If rs2 IsNot Nothing Then rs2.Close()
        End Try

        ' BonmunLoad runs only after every row is in the grid.
        BonmunLoad()

        위치 = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1

        ' GetFirstRow returns -1 when no row is selected, so the +1 above gives 0. An empty result
        ' shows "0 / 0", while a selected first row of 12 shows "1 / 12".
        Lbl건수.Text = "현위치/총건수  :  " & 위치 & " / " & GrdJuso.Rows.Count

    End Sub


End Class
