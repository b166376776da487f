Imports System.Data.OleDb

Partial Public Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    Sub cmb기본그룹조회()
        Dim Reader As OleDbDataReader

        ' Reuses the shared connection when it is already open, so this works regardless of which
        ' screen opened it.
        If Db_Open_Plag = False Then DbOpen()

        ' Only categories belonging to the address book are listed, and sorting by name makes the
        ' alphabetically first group the default choice.
        Reader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")

        ' Clearing first keeps the list free of duplicates if the groups are reloaded.
        Cmb기본그룹.Items.Clear()
        Do While Reader.Read
            Cmb기본그룹.Items.Add(Reader("f_이름"))
        Loop


        Reader.Close()
        ' Throws if no address-book group exists, because index 0 is out of range on an empty
        ' list, so at least one group must be saved before this screen opens.
        Cmb기본그룹.SelectedIndex = 0
    End Sub

    Private Sub frmJusoExcelim_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Disposing here means this form instance cannot be shown again once closed; callers must
        ' create a new one each time.
        Me.Dispose()

    End Sub

    Private Sub frmJusoExcelim_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fixed placement set at load overrides the designer layout for the preview grid.
        GrdJuso.Top = 32
        GrdJuso.Left = 1
        GrdJuso.Height = 268
        GrdJuso.Width = 2781

        GrdJuso초기화() '그리드 초기화
        Cmb위치초기화()
        Cmb내용불러옴()
        cmb기본그룹조회()

        ' Load runs once per instance and the instance is disposed on close, so these honorifics
        ' are never added twice.
        Cmb기본라벨존칭.Items.Add("님")
        Cmb기본라벨존칭.Items.Add("귀하")
        Cmb기본라벨존칭.Items.Add("선생님")

    End Sub

    ''' <summary>
    ''' The preview grid gets one column for each of the sheet's first 27 columns (A to AA), each
    ''' named "선택안함" until its combo maps it to an address field; btn저장 reads the names.
    ''' </summary>
    Private Sub GrdJuso초기화()
        Dim i As Short

        GrdJuso.Rows.Clear()
        GrdJuso.Columns.Clear()
        GrdJuso.ColumnCount = 27
        GrdJuso.RowHeadersVisible = False
        GrdJuso.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        For i = 0 To 26
            GrdJuso.Columns(i).Name = "선택안함"
            GrdJuso.Columns(i).HeaderText = IIf(i < 26, Chr(65 + i), "AA")
            GrdJuso.Columns(i).Width = 103
            GrdJuso.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Puts each combo (its Tag is its column) just above its grid column, as wide as the column.
    ''' </summary>
    Private Sub Cmb위치초기화()
        Dim W_Left As Integer = GrdJuso.Left

        For i As Short = 0 To 26
            cmbFind(i).Top = GrdJuso.Top - cmbFind(i).Height - 4
            cmbFind(i).Left = W_Left
            cmbFind(i).Width = GrdJuso.Columns(i).Width
            W_Left = W_Left + GrdJuso.Columns(i).Width
        Next
    End Sub

    ''' <summary>
    ''' The field chosen above a column becomes that column's name ("선택안함" for index 0), which
    ''' btn저장 checks for fields chosen twice.
    ''' </summary>
    Private Sub Cmb0_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb0.SelectedIndexChanged, Cmb1.SelectedIndexChanged, Cmb2.SelectedIndexChanged,
        Cmb3.SelectedIndexChanged, Cmb4.SelectedIndexChanged, Cmb5.SelectedIndexChanged, Cmb6.SelectedIndexChanged, Cmb7.SelectedIndexChanged, Cmb8.SelectedIndexChanged,
        Cmb9.SelectedIndexChanged, Cmb10.SelectedIndexChanged, Cmb11.SelectedIndexChanged, Cmb12.SelectedIndexChanged, Cmb13.SelectedIndexChanged, Cmb14.SelectedIndexChanged,
        Cmb15.SelectedIndexChanged, Cmb16.SelectedIndexChanged, Cmb17.SelectedIndexChanged, Cmb18.SelectedIndexChanged, Cmb19.SelectedIndexChanged, Cmb20.SelectedIndexChanged,
        Cmb21.SelectedIndexChanged, Cmb22.SelectedIndexChanged, Cmb23.SelectedIndexChanged, Cmb24.SelectedIndexChanged, Cmb25.SelectedIndexChanged, Cmb26.SelectedIndexChanged
        Dim cmb As ComboBox = sender
        Dim idx As Short = Val(cmb.Tag)

        If cmb.SelectedIndex <= 0 Then
            GrdJuso.Columns(idx).Name = "선택안함"
        Else
            GrdJuso.Columns(idx).Name = cmb.Text
        End If
    End Sub

    ''' <summary>
    ''' Opens the chosen Excel file and loads its first sheet into the grid, row by row from the
    ''' first, up to the first empty row; only the first 27 columns are read.
    ''' </summary>
    Private Sub btn파일열기_Click(sender As Object, e As EventArgs) Handles btn파일열기.Click
        Dim oExcel, oBook, oSheet
        Dim W_Row As Integer
        Dim W_Col As Short
        Dim bln빈줄 As Boolean
        Dim strValue(26) As String

        OFDial.FileName = ""
        OFDial.Filter = "엑셀 파일 (*.xls;*.xlsx)|*.xls;*.xlsx|모든 파일 (*.*)|*.*"
        If OFDial.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor
            oExcel = CreateObject("excel.application")
            oExcel.Visible = False
            oBook = oExcel.Workbooks.open(OFDial.FileName)
            oSheet = oBook.Worksheets.Item(1)

            GrdJuso.Rows.Clear()
            W_Row = 1
            Do
                bln빈줄 = True
                For W_Col = 0 To 26
                    strValue(W_Col) = Trim(oSheet.Cells(W_Row, W_Col + 1).Value & "")
                    If strValue(W_Col) <> "" Then bln빈줄 = False
                Next
                If bln빈줄 Then Exit Do
                GrdJuso.Rows.Add(strValue)
                W_Row = W_Row + 1
            Loop

            oBook.Close(False)
            oExcel.Quit()
            lbl로딩건수.Text = "로딩된 자료 : " & GrdJuso.Rows.Count & "건"
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
End Class
