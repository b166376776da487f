' Lets the user choose one category, group or type and assign it to rows already picked elsewhere.
' The mode string and row count arrive through the ShowDialog overload, and the Load handler reads
' them to fill the grid from T_Categori. On OK, each id and kind pair in strMoveidArr is passed to
' SUB카테고리변경, which writes the chosen code into the matching table. The open MDI child or address
' form is then refreshed.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop

Public Class frmCategoriChage
    Dim strJong As String
    Dim selectedRowCount As Integer
    ''' <summary>
    ''' Stores the mode and count before the base ShowDialog runs, because the Load handler raised
    ''' inside that call needs both values.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imJong As String, ByVal imcount As Integer) '호출관계때문에 만듬
        strJong = imJong
        selectedRowCount = imcount
        MyBase.ShowDialog(parent)
    End Sub
    ''' <summary>
    ''' Disposing on close means each opening needs a new instance, so no grid rows or mode carry
    ''' over.
    ''' </summary>
    Private Sub frmCategoriChage_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmCategoriChage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dr As OleDbDataReader

        If Db_Open_Plag = False Then DbOpen()

        ' The grid is cleared and built before any rows are added, so it always has exactly the
        ' three columns that Rows.Add fills: id, code and name.
        Call GrdCategori초기화()

        If strJong = "통합검색" Then
            Me.Text = "카테고리 변경"
            lblTitle.Text = "카테고리 변경"
            lbl설명.Text = "선택한 항목 총 " & selectedRowCount & "건을 아래 선택한 카테고리로 변경합니다."

            ' In this mode, a category with an empty name is still listed, shown as "카테고리 없음", so
            ' items can be moved to it. The other two modes skip blank names.
            dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_이름")
            Do While dr.Read
                GrdCategori.Rows.Add(dr("f_id"), dr("f_코드"), IIf(dr("f_이름") = "", "카테고리 없음", dr("f_이름")))
            Loop
            dr.Close()
        ElseIf strJong = "주소록" Then
            Me.Text = "그룹 변경"
            lblTitle.Text = "그룹 변경"
            lbl설명.Text = "선택한 항목 총 " & selectedRowCount & "건을 아래 선택한 그룹으로 변경합니다."
            dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
            Do While dr.Read
                If Trim(dr("f_이름")) <> "" Then
                    GrdCategori.Rows.Add(dr("f_id"), dr("f_코드"), dr("f_이름"))
                End If
            Loop
            dr.Close()
        ElseIf strJong = "특기사항" Then
            Me.Text = "종류 변경"
            lblTitle.Text = "종류 변경"
            lbl설명.Text = "선택한 항목 총 " & selectedRowCount & "건을 아래 선택한 종류로 변경합니다."
            dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_이름")
            Do While dr.Read
                If Trim(dr("f_이름")) <> "" Then
                    GrdCategori.Rows.Add(dr("f_id"), dr("f_코드"), dr("f_이름"))
                End If
            Loop
            dr.Close()
        End If

    End Sub
    Private Sub GrdCategori초기화()
        Dim style1 As DataGridViewCellStyle
        With Me.GrdCategori
            .Rows.Clear()
            .ColumnCount = 3

            '디자인
            style1 = .ColumnHeadersDefaultCellStyle
            With style1
                .BackColor = Color.Navy
                .ForeColor = Color.White
                .Font = New Font(GrdCategori.Font, FontStyle.Bold)
            End With
            With GrdCategori
                ' EditOnEnter lets a cell go into edit mode as soon as it gets focus.
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "GrdCategori"
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                ' Makes the single visible name column as wide as the whole grid.
                .Columns(2).Width = .Width * 1
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders '이게 제일 잘나옴
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .BackgroundColor = Color.Honeydew
            End With
        End With

    End Sub

    ''' <summary>
    ''' The chosen value is read from the current row, column 2 for the prompt text and column 1 for
    ''' the code that is saved.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim strJongED As String = ""
        Dim i As Short

        If strJong = "통합검색" Then
            strJongED = "카테고리"
        ElseIf strJong = "주소록" Then
            strJongED = "그룹"
        ElseIf strJong = "특기사항" Then
            strJongED = "종류"
        End If

        ' Answering No returns before any database write, and the dialog stays open.
        If MsgBox(selectedRowCount & "개의 선택한 항목의 " & strJongED & "를 " & "[" & Trim(GrdCategori.Item(2, GrdCategori.CurrentRow.Index).Value) & "]로 변경하시겠습니까?", vbQuestion + vbYesNo, "변경") = vbNo Then
            Exit Sub
        End If

        ' Column i of strMoveidArr holds the record id in row 0 and its kind in row 1. For
        ' example, a count of 3 reads columns 0 to 2.
        For i = 0 To selectedRowCount - 1
            Call SUB카테고리변경(strMoveidArr(0, i), strMoveidArr(1, i))
        Next i

        ' Runs once after every row has been updated, not once per row.
        Save_DateHourUpdate()

        If strJong = "통합검색" Then

            ' Only the active MDI child is refreshed, matched by form name. Any other child, or no
            ' match, gets no refresh.
            With FrmMain.ActiveMdiChild
                If .Name = "FrmDaily" Then
                    With FrmDaily
                        Call .Grd할일조회()
                        Call .Grd특기사항조회()
                        Call .BackgroundWorker2.RunWorkerAsync()
                    End With
                ElseIf .Name = "FrmMonthly" Then
                    With FrmMonthly
                        .Calender_build(.DtpMdate.Value.Year, .DtpMdate.Value.Month, .DtpMdate.Value.Day)
                    End With
                ElseIf .Name = "FrmWeekly" Then
                    With FrmWeekly
                        .Calender_build()
                    End With
                ElseIf .Name = "frmFind" Then
                    With frmFind
                        Call .Grd통합검색()
                    End With
                End If
            End With

        ElseIf strJong = "주소록" Then
            frmJusoMain.SUB그룹변경조회()
        End If

        Cursor = Cursors.Default

        Call Me.Close()
    End Sub
    ''' <summary>
    ''' Compares ids as text: f_id goes through the database Str and imid through VB Str. Single
    ''' quotes in the code are doubled, so O'K is written as 'O''K'.
    ''' </summary>
    Private Sub SUB카테고리변경(ByVal striMid As String, ByVal strGubun As String)
        Dim dr As OleDbDataReader
        Dim imid As String = striMid
        Dim strCon As String
        Dim strSql As String
        Dim strKtgr_old As String

        If Db_Open_Plag = False Then DbOpen()

        If strJong = "통합검색" Then
            If strGubun = "일정" Then
                ' Reads the linked string first, because a linked item is updated as a group
                ' rather than alone.
                dr = db.ExecuteReader("Select f_연결문자,f_카테고리 from T_Task where str(f_id) = '" & Str(imid) & "'")
                If dr.Read Then
                    strKtgr_old = dr!f_카테고리
                    If Trim(dr("f_연결문자")) = "" Then
                        ' A blank linked string is treated as "0", meaning the item stands alone.
                        strCon = "0"
                    Else
                        strCon = dr!f_연결문자
                    End If
                Else
                    MsgBox("선택한 항목이 존재하지 않습니다.")
                    dr.Close()
                    Exit Sub
                End If
                dr.Close()

                If strCon = "0" Then
                    ' When the item is not linked, only the row with this id changes.
                    strSql = "Update T_Task set f_카테고리 = " & _
                                    "'" & Replace(Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value), "'", "''") & "'" & _
                                    "where str(f_id) = '" & Str(imid) & "'"
                    db.ExecuteNonQuery(strSql)
                Else
                    ' When the item is linked, every row that shares its linked string gets the
                    ' new code. If the old code already equals the chosen code, nothing is
                    ' written.
                    If Trim(strKtgr_old) <> Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value) Then         ' 기존 항목들 제외
                        strSql = "Update T_Task set f_카테고리 = " & _
                                        "'" & Replace(Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value), "'", "''") & "'" & _
                                        "where f_연결문자 = '" & Replace(strCon, "'", "''") & "'"
                        db.ExecuteNonQuery(strSql)
                    End If
                End If
            ElseIf strGubun = "추진" Then
                ' Items of kind "추진" live in T_TodoTask and are updated by id alone, with no
                ' linked-row handling.
                strSql = "Update T_TodoTask set f_카테고리 = " & _
                        "'" & Replace(Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value), "'", "''") & "'" & _
                        "where str(f_id) = '" & Str(imid) & "'"
                db.ExecuteNonQuery(strSql)
            End If
        ElseIf strJong = "주소록" Then
            ' In address-book mode the chosen code goes into f_그룹 of T_Juso, and strGubun is
            ' ignored.
            strSql = "Update T_Juso set f_그룹 = " & _
                        "'" & Replace(Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value), "'", "''") & "'" & _
                        "where str(f_id) = '" & Str(imid) & "'"
            db.ExecuteNonQuery(strSql)
        End If
    End Sub
End Class
