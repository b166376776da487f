' Imports spreadsheet rows that are already shown in the GrdJuso grid into the T_Juso address
' table, then removes single rows from that grid before saving. Each grid column is tied to a
' target field by the ComboBox in pnlExcel whose Tag equals the column index. The save handler
' finds those ComboBoxes through cmbFind and quotes text through SqlText. It validates column
' choices, converts each row into one INSERT, and then refreshes the main address form's group
' list. The removal handler only edits the grid and its loaded-count label, so it must be used
' before saving.
Imports Microsoft.Office.Interop

Partial Public Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves every grid row as a new T_Juso record after a confirmation prompt and a check for
    ''' duplicate column mappings, then closes the form.
    ''' </summary>
    Private Sub btn저장_Click(sender As Object, e As EventArgs) Handles btn저장.Click
        Dim i, j As Short
        Dim 그룹 As String = ""
        Dim 성명 As String = ""
        Dim 직책 As String = ""
        Dim 회사명 As String = ""
        Dim 부서 As String = ""
        Dim 회사전화 As String = ""
        Dim 자택전화 As String = ""
        Dim 휴대폰 As String = ""
        Dim 팩스 As String = ""
        Dim 홈페이지 As String = ""
        Dim 이메일 As String = ""
        Dim 생일 As String = ""
        Dim 기념일 As String = ""
        Dim 회사우편 As String = ""
        Dim 회사주소1 As String = ""
        Dim 회사주소2 As String = ""
        Dim 자택우편 As String = ""
        Dim 자택주소1 As String = ""
        Dim 자택주소2 As String = ""
        Dim 사용자1 As String = ""
        Dim 사용자2 As String = ""
        Dim 사용자3 As String = ""
        Dim 사용자4 As String = ""
        Dim 사용자5 As String = ""
        Dim 사용자6 As String = ""
        Dim 메모 As String = ""
        Dim 입력일 As String = ""
        Dim 수정일 As String = ""

        ' Answering No aborts before any database work, so nothing is written.
        If MsgBox("필요없는 제목 등은 항목 제거 후 저장하세요." & vbCrLf & vbCrLf & "불러온 엑셀자료를 데이타베이스에 저장하시겠습니까?", vbYesNo + vbQuestion, "삭제") = vbNo Then Exit Sub

        ' An empty grid stops here with a message, before the database is opened.
        If GrdJuso.Rows.Count < 1 Then
            MsgBox("저장할 자료가 없습니다.", vbOKOnly)
            Exit Sub
        End If

        ' Compares the names of columns 0–26 pairwise and skips self-pairs and unmapped "선택안함"
        ' columns. Two columns with the same name would feed one field twice, so the whole save is
        ' refused.
        For i = 0 To 26
            For j = 0 To 26
                If i = j Or GrdJuso.Columns(i).Name = "선택안함" Or GrdJuso.Columns(j).Name = "선택안함" Then
                Else
                    If GrdJuso.Columns(i).Name = GrdJuso.Columns(j).Name Then
                        MsgBox(GrdJuso.Columns(i).Name & "이(가) 두번 선택되었습니다." & vbCrLf & vbCrLf & "하나만 선택하세요.", vbOKOnly)
                        Exit Sub
                    End If
                End If
            Next
        Next


        ' Opens the shared connection only when the Db_Open_Plag flag says it is closed.
        If Db_Open_Plag = False Then DbOpen()

        Dim rs As OleDb.OleDbDataReader
        Dim sqltxt As String

        ' Each grid row produces exactly one INSERT at the end of this loop body.
        For i = 0 To GrdJuso.Rows.Count - 1
            For j = 0 To 26
                If GrdJuso.Columns(j).Name <> "선택안함" Then
                    ' The selected index of the column's ComboBox picks the target field. Index 1
                    ' is the group, 2–27 are the other fields, and any other index leaves the cell
                    ' unused.
                    Select Case cmbFind(j).SelectedIndex
                        Case "1"
                            그룹 = Trim(GrdJuso.Item(j, i).Value)
                            If 그룹 <> "" Then
                                ' Groups are stored by code, so the cell's group name is looked up
                                ' among '주소록' categories. An unknown name becomes "" and falls
                                ' through to the default group below.
                                rs = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & SqlText(그룹) & "'")
                                If rs.Read Then
                                    그룹 = rs("f_코드")
                                Else
                                    그룹 = ""
                                End If
                                ' The reader is closed before the next query, because the
                                ' default-group lookup and the INSERT reuse the same connection.
                                rs.Close()
                            End If
                        Case 2
                            성명 = Trim(GrdJuso.Item(j, i).Value)
                        Case 3
                            직책 = Trim(GrdJuso.Item(j, i).Value)
                        Case 4
                            회사명 = Trim(GrdJuso.Item(j, i).Value)
                        Case 5
                            부서 = Trim(GrdJuso.Item(j, i).Value)
                        Case 6
                            회사전화 = Trim(GrdJuso.Item(j, i).Value)
                        Case 7
                            자택전화 = Trim(GrdJuso.Item(j, i).Value)
                        Case 8
                            휴대폰 = Trim(GrdJuso.Item(j, i).Value)
                        Case 9
                            팩스 = Trim(GrdJuso.Item(j, i).Value)
                        Case 10
                            홈페이지 = Trim(GrdJuso.Item(j, i).Value)
                        Case 11
                            이메일 = Trim(GrdJuso.Item(j, i).Value)
                        Case 12
                            ' Dates must be exactly 10 characters long with digits at positions
                            ' 1–4, 6–7 and 9–10. The separators are not checked, so "2020-03-15"
                            ' and "2020.03.15" both pass. Anything else stores "".
                            If Len(Trim(GrdJuso.Item(j, i).Value)) = 10 AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2)) Then
                                ' Range checks are year 1000–9999, month 1–12 and day 1–31, with
                                ' no per-month day limit. "2020-03-15" becomes "20200315", while
                                ' "2020-13-01" becomes "".
                                If (Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) > 9999 Or Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) < 1000) Then
                                    생일 = ""
                                ElseIf (Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) > 12 Or Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) < 1) Then
                                    생일 = ""
                                ElseIf (Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2) > 31 Or Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2) < 1) Then
                                    생일 = ""
                                Else
                                    생일 = Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) & Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) & Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2)
                                End If
                            Else
                                생일 = ""
                            End If
                        Case 13
                            ' Uses the same 10-character date rule as the birthday field,
                            ' producing yyyyMMdd or "".
                            If Len(Trim(GrdJuso.Item(j, i).Value)) = 10 AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2)) Then
                                If (Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) > 9999 Or Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) < 1000) Then
                                    기념일 = ""
                                ElseIf (Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) > 12 Or Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) < 1) Then
                                    기념일 = ""
                                ElseIf (Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2) > 31 Or Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2) < 1) Then
                                    기념일 = ""
                                Else
                                    기념일 = Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) & Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) & Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2)
                                End If
                            Else
                                기념일 = ""
                            End If
                        Case 14
                            회사우편 = Trim(GrdJuso.Item(j, i).Value)
                        Case 15
                            회사주소1 = Trim(GrdJuso.Item(j, i).Value)
                        Case 16
                            회사주소2 = Trim(GrdJuso.Item(j, i).Value)
                        Case 17
                            자택우편 = Trim(GrdJuso.Item(j, i).Value)
                        Case 18
                            자택주소1 = Trim(GrdJuso.Item(j, i).Value)
                        Case 19
                            자택주소2 = Trim(GrdJuso.Item(j, i).Value)
                        Case 20
                            메모 = Trim(GrdJuso.Item(j, i).Value)
                        Case 21
                            사용자1 = Trim(GrdJuso.Item(j, i).Value)
                        Case 22
                            사용자2 = Trim(GrdJuso.Item(j, i).Value)
                        Case 23
                            사용자3 = Trim(GrdJuso.Item(j, i).Value)
                        Case 24
                            사용자4 = Trim(GrdJuso.Item(j, i).Value)
                        Case 25
                            사용자5 = Trim(GrdJuso.Item(j, i).Value)
                        Case 26
                            사용자6 = Trim(GrdJuso.Item(j, i).Value)
                        Case 27
                            ' Uses the same date rule for the entry date. A result of "" is
                            ' replaced later by the default date picker value.
                            If Len(Trim(GrdJuso.Item(j, i).Value)) = 10 AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2)) Then
                                If (Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) > 9999 Or Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) < 1000) Then
                                    입력일 = ""
                                ElseIf (Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) > 12 Or Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) < 1) Then
                                    입력일 = ""
                                ElseIf (Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2) > 31 Or Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2) < 1) Then
                                    입력일 = ""
                                Else
                                    입력일 = Mid(Trim(GrdJuso.Item(j, i).Value), 1, 4) & Mid(Trim(GrdJuso.Item(j, i).Value), 6, 2) & Mid(Trim(GrdJuso.Item(j, i).Value), 9, 2)
                                End If
                            Else
                                입력일 = ""
                            End If

                    End Select
                End If
            Next

            수정일 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00")

            ' With no group, whether unmapped, blank or unmatched, the code of the group named in
            ' Cmb기본그룹 is used. If that name is also unknown, the group stays "".
            If 그룹 = "" Then

                rs = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & SqlText(Cmb기본그룹.Text) & "'")
                If rs.Read Then
                    그룹 = rs("f_코드")
                Else
                    그룹 = ""
                End If
                rs.Close()
            End If

            ' The entry date falls back to dtp기본입력일 in yyyyMMdd form. For example, 2024-05-07
            ' becomes "20240507".
            If 입력일 = "" Then
                입력일 = Format(dtp기본입력일.Value.Year, "0000") & Format(dtp기본입력일.Value.Month, "00") & Format(dtp기본입력일.Value.Day, "00")
            End If

            ' Becomes "1" when the company radio button is checked, otherwise "0", and is stored
            ' in f_라벨인쇄회사.
            Dim 업체구분 As String

            업체구분 = IIf(rbtn회사.Checked, "1", "0")
            ' The lunar flags are fixed at '0', f_주소전환회사 at '1' and f_삭제여부 at '0'. The two 특기연결
            ' fields and the photo path are left empty. Date values go in unquoted by SqlText
            ' because they are only digits or "". The memo doubles its quotes inline.
            sqltxt = "insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_특기연결1,f_특기연결2,f_사진주소,f_삭제여부)" _
            & "values ('" & SqlText(그룹) & "','" & 입력일 & "','" & 수정일 & "','" & SqlText(성명) & "','" & SqlText(직책) & "','" & SqlText(회사명) & "','" & SqlText(부서) & "','" & SqlText(회사전화) & "','" & SqlText(자택전화) & "','" & SqlText(휴대폰) & "','" & SqlText(팩스) & "','" & _
            SqlText(홈페이지) & "','" & SqlText(이메일) & "','" & 생일 & "','" & 기념일 & "','0','0','" & 업체구분 & "','" & SqlText(Trim(Cmb기본라벨존칭.Text)) & "','1','" & SqlText(회사우편) & "','" & _
            SqlText(회사주소1) & "','" & SqlText(회사주소2) & "','" & SqlText(자택우편) & "','" & SqlText(자택주소1) & "','" & SqlText(자택주소2) & "','" & SqlText(사용자1) & "','" & SqlText(사용자2) & "','" & SqlText(사용자3) & "','" & SqlText(사용자4) & "','" & SqlText(사용자5) & "','" & SqlText(사용자6) & "','" & Trim(Replace(메모, "'", "''")) & "','','','','0')"
            ' Each row is written as soon as it is built, so rows before a failing one stay saved.
            db.ExecuteNonQuery(sqltxt)

        Next
        ' Refreshes the main form's group list so the imported entries show up, then closes this
        ' form.
        Call frmJusoMain.cmb그룹조회()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal; for example, O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Returns the first ComboBox in pnlExcel whose Tag equals aidx, or Nothing when none matches.
    ''' </summary>
    Private Function cmbFind(aidx As Short) As ComboBox

        cmbFind = Nothing

        For Each ctrl As Control In Me.pnlExcel.Controls
            If TypeOf ctrl Is ComboBox Then
                ' Tag is compared with the numeric index, so each mapping ComboBox's Tag must hold
                ' its grid column index.
                If ctrl.Tag = aidx Then
                    cmbFind = ctrl
                    Exit For
                End If
            End If
        Next

    End Function


    ''' <summary>
    ''' Deletes the grid row holding the current cell and updates the loaded-count label. Nothing
    ''' reaches the database here.
    ''' </summary>
    Private Sub btn선택건수제거_Click(sender As Object, e As EventArgs) Handles btn선택건수제거.Click
        Try
            If GrdJuso.Rows.Count = 0 Then
                MsgBox("제거할 데이타가 없습니다.", vbOKOnly)
                Exit Sub
            End If
            ' The row is chosen from CurrentCell, not from the selected rows, so only one row is
            ' removed per click.
            GrdJuso.Rows.RemoveAt(GrdJuso.CurrentCell.RowIndex)
            If GrdJuso.Rows.Count <> 0 Then
                lbl로딩건수.Text = "로딩된 자료 : " & GrdJuso.Rows.Count & "건"
            Else
                lbl로딩건수.Text = "로딩된 자료 : 0건"
            End If
        Catch ex As Exception
            ' Any error, including one with no current cell, is shown in a message box titled with
            ' the error number.
            MsgBox(Err.Description, vbOKOnly, Err.Number)
        End Try
    End Sub
End Class
