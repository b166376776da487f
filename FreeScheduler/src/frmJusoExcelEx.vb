' Exports address-book records from T_Juso into an Excel sheet built from a template, with the
' user picking which fields become columns. On load, the field captions come from the T_JusoName
' row, the group list comes from T_Categori, and the saved checkbox choices come from the ini key
' juExPrintItem. btn출력_Click checks the input and then runs one of two fill routines: A그룹별출력루틴
' reads records by group, and B선택한영역출력루틴 reads the rows selected in frmJusoMain.GrdJuso. Both
' routines copy the template, fill row 2 with headers and the rows from 3 down with data, and then
' show Excel. After the export, the checkbox states are written back to the ini as a string of 0/1
' digits.
Imports excel = Microsoft.Office.Interop.Excel
Public Class frmJusoExcelEx

    ''' <summary>
    ''' Caption cache filled once in Load from the T_JusoName row. The fill routines write these
    ''' strings into row 2 as column headers. If Load finds no row, they stay Nothing and the header
    ''' cells are left empty.
    ''' </summary>
    Dim str그룹 As String
    Dim str성명 As String
    Dim str직책 As String
    Dim str회사명 As String
    Dim str부서 As String
    Dim str회사전화 As String
    Dim str자택전화 As String
    Dim str휴대폰 As String
    Dim str팩스 As String
    Dim str홈페이지 As String
    Dim str이메일 As String
    Dim str생일 As String
    Dim str기념일 As String
    Dim str회사우편 As String
    Dim str회사주소 As String
    Dim str자택우편 As String
    Dim str자택주소 As String
    Dim str메모 As String
    Dim str사용자1 As String
    Dim str사용자2 As String
    Dim str사용자3 As String
    Dim str사용자4 As String
    Dim str사용자5 As String
    Dim str사용자6 As String

    ''' <summary>
    ''' Rebuilds the group combo. Index 0 is always the fixed "그룹전체 출력" entry, and the category
    ''' names from T_Categori follow it in f_이름 order. A그룹별출력루틴 treats index 0 as every group, so
    ''' the fixed entry must stay first.
    ''' </summary>
    Public Sub cmb그룹조회()
        Dim RecSet1 As OleDb.OleDbDataReader

        ' This lazy-open check on Db_Open_Plag comes before each query in this form, so any method
        ' here can run first without depending on another having opened the connection.
        If Db_Open_Plag = False Then
            DbOpen()
        End If

        ' Only categories whose f_소속 is '주소록' are listed. Their f_이름 text is what the group
        ' handler and the export later match back to a code.
        RecSet1 = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
        Me.Cmb그룹.Items.Clear()
        Cmb그룹.Items.Add("그룹전체 출력")
        Do While RecSet1.Read
            Me.Cmb그룹.Items.Add(RecSet1("f_이름"))
        Loop
        RecSet1.Close()
        ' After Clear, moving the index from -1 to 0 raises Cmb그룹_SelectedIndexChanged, which sets
        ' Tag from a lookup. The next line then forces Tag to "j0" whatever that lookup found.
        Me.Cmb그룹.SelectedIndex = 0
        Me.Cmb그룹.Tag = "j0"
        Me.Cmb그룹.SelectedIndex = 0
        Me.Cmb그룹.Tag = "j0"

    End Sub

    ''' <summary>
    ''' Disposes the form as soon as it closes, so a closed instance is not kept with its loaded
    ''' captions and combo contents.
    ''' </summary>
    Private Sub frmJusoExcelEx_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs three steps in order: read the field captions into the checkbox texts and str fields,
    ''' fill the group combo, then restore the checkbox states from the ini digits.
    ''' </summary>
    Private Sub frmJusoExcelEx_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim RecSet1 As OleDb.OleDbDataReader

        If Db_Open_Plag = False Then
            DbOpen()
        End If

        ' Only the first row with f_구분 = '이름' is used. It acts as a one-row table of display names
        ' for the address fields, not as an address record.
        RecSet1 = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일," & _
                                   "f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")
        ' If no row matches, the checkboxes keep their designer text and every str field stays
        ' Nothing, so the sheet headers come out blank.
        If RecSet1.Read Then
            Chk그룹.Text = RecSet1("f_그룹")
            str그룹 = RecSet1("f_그룹")

            Chk성명.Text = RecSet1("f_성명")
            str성명 = RecSet1("f_성명")

            Chk휴대폰.Text = RecSet1("f_휴대폰")
            str휴대폰 = RecSet1("f_휴대폰")

            Chk회사명.Text = RecSet1("f_회사명")
            str회사명 = RecSet1("f_회사명")

            Chk직책.Text = RecSet1("f_직책")
            str직책 = RecSet1("f_직책")

            Chk부서.Text = RecSet1("f_부서")
            str부서 = RecSet1("f_부서")

            Chk회사전화.Text = RecSet1("f_회사전화")
            str회사전화 = RecSet1("f_회사전화")

            Chk자택전화.Text = RecSet1("f_자택전화")
            str자택전화 = RecSet1("f_자택전화")

            Chk팩스.Text = RecSet1("f_팩스")
            str팩스 = RecSet1("f_팩스")

            Chk홈페이지.Text = RecSet1("f_홈페이지")
            str홈페이지 = RecSet1("f_홈페이지")

            Chk이메일.Text = RecSet1("f_이메일")
            str이메일 = RecSet1("f_이메일")

            Chk생일.Text = RecSet1("f_생일")
            str생일 = RecSet1("f_생일")

            Chk기념일.Text = RecSet1("f_기념일")
            str기념일 = RecSet1("f_기념일")

            Chk회사우편.Text = RecSet1("f_회사우편")
            str회사우편 = RecSet1("f_회사우편")

            Chk회사주소.Text = RecSet1("f_회사주소")
            str회사주소 = RecSet1("f_회사주소")

            Chk자택우편.Text = RecSet1("f_자택우편")
            str자택우편 = RecSet1("f_자택우편")

            Chk자택주소.Text = RecSet1("f_자택주소")
            str자택주소 = RecSet1("f_자택주소")

            Chk메모.Text = RecSet1("f_메모")
            str메모 = RecSet1("f_메모")

            Chk사용자1.Text = RecSet1("f_사용자1")
            str사용자1 = RecSet1("f_사용자1")

            Chk사용자2.Text = RecSet1("f_사용자2")
            str사용자2 = RecSet1("f_사용자2")

            Chk사용자3.Text = RecSet1("f_사용자3")
            str사용자3 = RecSet1("f_사용자3")

            Chk사용자4.Text = RecSet1("f_사용자4")
            str사용자4 = RecSet1("f_사용자4")

            Chk사용자5.Text = RecSet1("f_사용자5")
            str사용자5 = RecSet1("f_사용자5")

            Chk사용자6.Text = RecSet1("f_사용자6")
            str사용자6 = RecSet1("f_사용자6")


        End If
        ' The combo is filled only after the captions, and it is filled on every load, so groups
        ' added since the last open appear.
        cmb그룹조회()

        ' juExPrintItem holds one digit per checkbox. A "1" at a position checks that box. The
        ' default is 30 zeros, so on a first run with no key every box starts unchecked. The
        ' positions here must keep the same order that btn출력_Click uses to write the string.
        Chk그룹.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 1, 1) = "1", True, False)
        Chk성명.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 2, 1) = "1", True, False)
        Chk직책.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 3, 1) = "1", True, False)
        Chk회사명.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 4, 1) = "1", True, False)
        Chk부서.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 5, 1) = "1", True, False)
        Chk회사전화.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 6, 1) = "1", True, False)
        Chk자택전화.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 7, 1) = "1", True, False)
        Chk휴대폰.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 8, 1) = "1", True, False)
        Chk팩스.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 9, 1) = "1", True, False)
        Chk홈페이지.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 10, 1) = "1", True, False)
        Chk이메일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 11, 1) = "1", True, False)
        Chk생일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 12, 1) = "1", True, False)
        Chk기념일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 13, 1) = "1", True, False)
        Chk회사우편.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 14, 1) = "1", True, False)
        Chk회사주소.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 15, 1) = "1", True, False)
        Chk자택우편.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 16, 1) = "1", True, False)
        Chk자택주소.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 17, 1) = "1", True, False)
        Chk메모.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 18, 1) = "1", True, False)
        Chk사용자1.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 19, 1) = "1", True, False)
        Chk사용자2.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 20, 1) = "1", True, False)
        Chk사용자3.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 21, 1) = "1", True, False)
        Chk사용자4.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 22, 1) = "1", True, False)
        Chk사용자5.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 23, 1) = "1", True, False)
        Chk사용자6.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 24, 1) = "1", True, False)

        ' Positions 25 and 26 belong to the two date boxes. They have no T_JusoName caption, and
        ' the fill routines give them fixed header texts.
        Chk입력일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 25, 1) = "1", True, False)
        Chk수정일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "juExPrintItem", "000000000000000000000000000000"), 26, 1) = "1", True, False)


    End Sub

    ''' <summary>
    ''' Keeps Cmb그룹.Tag set to the f_코드 of the chosen category. The export routines look the code up
    ''' again from the combo text instead of reading Tag.
    ''' </summary>
    Private Sub Cmb그룹_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb그룹.SelectedIndexChanged
        Dim RecSet1 As OleDb.OleDbDataReader

        If Db_Open_Plag = False Then
            DbOpen()
        End If

        ' Single quotes in the name are doubled before it goes into the SQL literal. For example,
        ' a'b becomes a''b, so the quote does not end the string early.
        RecSet1 = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Me.Cmb그룹.Text, "'", "''") & "'")
        If RecSet1.Read Then
            Me.Cmb그룹.Tag = RecSet1("f_코드")
        Else
            ' If no category has this name, including the fixed index-0 entry unless a category
            ' happens to use that text, Tag becomes "j0".
            Me.Cmb그룹.Tag = "j0"
        End If

        RecSet1.Close()

    End Sub

    ''' <summary>
    ''' Runs the export. It checks the input, makes sure the report folder exists, runs the chosen
    ''' fill routine, and then saves the checkbox states to the ini.
    ''' </summary>
    Private Sub btn출력_Click(sender As Object, e As EventArgs) Handles btn출력.Click
        Dim W_항목정보 As String

        ' This checks that the main grid has a selected row. The selected rows themselves are read
        ' in B선택한영역출력루틴.
        If rbtn선택영역출력.Checked = True And frmJusoMain.GrdJuso.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            MsgBox("선택한주소록 항목이 없습니다.")
            Exit Sub
        End If


        ' At least one field box must be checked. With none checked, the fill loops would only
        ' advance rows, and the sheet would have no headers or data.
        If Chk그룹.Checked = False And Chk성명.Checked = False And Chk직책.Checked = False And Chk회사명.Checked = False And Chk부서.Checked = False And Chk회사전화.Checked = False And _
        Chk자택전화.Checked = False And Chk휴대폰.Checked = False And Chk팩스.Checked = False And Chk홈페이지.Checked = False And Chk이메일.Checked = False And Chk생일.Checked = False And _
        Chk기념일.Checked = False And Chk회사주소.Checked = False And Chk회사우편.Checked = False And Chk자택주소.Checked = False And Chk자택우편.Checked = False And Chk메모.Checked = False And _
        Chk메모.Checked = False And Chk사용자1.Checked = False And Chk사용자2.Checked = False And Chk사용자3.Checked = False And Chk사용자4.Checked = False And Chk사용자5.Checked = False And _
        Chk사용자6.Checked = False And Chk입력일.Checked = False And Chk수정일.Checked = False Then
            MsgBox("최소한 항목이 하나 이상 선택되어야 합니다.")
            Exit Sub
        End If

        Try

            Me.Cursor = Cursors.WaitCursor


            ' The report folder is created on demand and any failure is ignored. In that case the
            ' later File.Copy into that folder fails and shows its own message.
            If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\report") = False Then
                Try
                    System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\report")
                Catch ex As Exception
                End Try
            End If

            ' With rbtn그룹별출력 on, records are chosen by the combo group. Otherwise they come from
            ' the grid selection that was checked above.
            If rbtn그룹별출력.Checked = True Then                'A그룹정렬의 경우               
                A그룹별출력루틴()
            Else
                B선택한영역출력루틴()
            End If

            ' The digits are built in the same order Load reads them. For example, with only 그룹
            ' and 성명 checked, the result starts "11" and is followed by 24 zeros.
            W_항목정보 = IIf(Chk그룹.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk성명.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk직책.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk회사명.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk부서.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk회사전화.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk자택전화.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk휴대폰.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk팩스.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk홈페이지.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk이메일.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk생일.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk기념일.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk회사우편.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk회사주소.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk자택우편.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk자택주소.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk메모.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk사용자1.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk사용자2.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk사용자3.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk사용자4.Checked = True, "1", "0")
            '20171219
            W_항목정보 = W_항목정보 & IIf(Chk사용자5.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk사용자6.Checked = True, "1", "0")

            W_항목정보 = W_항목정보 & IIf(Chk입력일.Checked = True, "1", "0")
            W_항목정보 = W_항목정보 & IIf(Chk수정일.Checked = True, "1", "0")

            ' Four padding zeros bring the string to 26 + 4 = 30 characters, the same length as
            ' the default that Load passes to ReadIni.
            W_항목정보 = W_항목정보 & "0000"

            ' Both fill routines catch and report their own errors, so this save runs even when
            ' the export failed. The choices are still remembered for the next time.
            WriteIni(IniFileName, "fsched", "juExPrintItem", W_항목정보)
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(Err.Description)
        End Try


    End Sub


    ''' <summary>
    ''' Opens a new visible Excel workbook, pastes the clipboard at A1 of the first sheet, enlarges
    ''' row 1, and writes a value into B1. The process lists taken around this work are only
    ''' collected.
    ''' </summary>
    Private Sub ExcelExport()
        Dim m_Progess_List As New ArrayList
        Dim proc As Process()

        ' Records the Ids of the EXCEL processes running before the new instance starts, so they
        ' can be told apart from the one created below.
        proc = Process.GetProcessesByName("EXCEL")
        For i As Integer = 0 To proc.Length - 1
            m_Progess_List.Add(proc(i).Id)
        Next

        Try

            Dim excel1 As excel.Application
            Dim WBQuery As excel.Workbook
            Dim WSQuery As excel.Worksheet

            excel1 = New excel.ApplicationClass
            WBQuery = excel1.Workbooks.Add
            WSQuery = WBQuery.Worksheets(1)

            excel1.Visible = True

            ' 클립보드에 복사한 내용을 A1 셀에 삽입~
            WSQuery.Range("A1").Select()
            ' Paste puts whatever the clipboard holds at the selected A1. If the clipboard is
            ' empty or holds an unsupported format, the call throws, and the Catch below shows the
            ' error.
            WSQuery.Paste()

            ' Setting RowHeight through A1 changes the whole of row 1, to 100 points.
            WSQuery.Range("A1").RowHeight = 100


            WSQuery.Cells.Item(1, 2) = "1234"
            proc = Process.GetProcessesByName("EXCEL")
            '이미 엑셀이 실행된 경우에서 실패 할수 있음
        Catch ex As Exception
            MsgBox(ex.ToString)
            proc = Process.GetProcessesByName("EXCEL")
        End Try


    End Sub
    ''' <summary>
    ''' Fills the template with the non-deleted records of one group, or of every group when combo
    ''' index 0 is chosen. Rows from the reader become sheet rows from 3 down, and each checked box
    ''' adds one column in a fixed order.
    ''' </summary>
    Sub A그룹별출력루틴()
        Dim W_RptFileXls As String                  '원본 XLS 파일
        Dim W_XlsFileName As String           '사용자 지정 XLS 파일
        Dim RecSet1, RecSet3 As OleDb.OleDbDataReader
        Dim W_그룹코드 As String
        Dim W_Rowinteger As Integer
        Dim W_ColInteger As Integer
        Dim oExcel, oBook, oSheet


        Try
            ' Copies the template over any earlier report\주소록출력.xls, so each export starts from an
            ' unfilled sheet. If the copy fails, the message is shown and the method still opens
            ' whatever file is at that path.
            W_RptFileXls = My.Application.Info.DirectoryPath & "\" & "rptjusoxls" & ".rpt"
            W_XlsFileName = My.Application.Info.DirectoryPath & "\" & "report\주소록출력" & ".xls"
            '원본파일 복사
            System.IO.File.Copy(W_RptFileXls, W_XlsFileName, True)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


        Try

            ' Excel is late-bound through CreateObject, and oExcel, oBook and oSheet are untyped.
            ' Property and method calls on them are therefore resolved only at run time, and a
            ' misspelt member fails at that point, not at compile time.
            oExcel = CreateObject("excel.application")
            oBook = oExcel.Workbooks
            oSheet = oBook.open(W_XlsFileName).Worksheets.Item(1)
            ' Excel stays hidden while the cells are written. It is made visible at the end, after
            ' the last row is written or after an error.
            oExcel.Visible = False            '주의 원본을 만약 날려버렸을때는  이것은 True로... 하고 실행시키면... 바로 확인가능


            ' Row 1 column 1 holds the title, row 2 holds the headers, and data rows start at row
            ' 3.
            oSheet.Cells(1, 1) = "명함관리/주소록"          '제목을 달면...
            '*******************************************
            '절대 PRINT Or PRINT하도록 지령을 내리지 말것..
            '일단 먼저 알려달라고 해서 하나의 윈도우즈로 보여준다
            '*******************************************


            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' Index 0 exports every record with f_삭제여부 = '0'. rbtn그룹정렬 decides whether those
            ' records are sorted by group code and then name, or by name only.
            If Me.Cmb그룹.SelectedIndex = 0 Then
                If rbtn그룹정렬.Checked = True Then
                    RecSet1 = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0' order by f_그룹,f_성명")
                Else
                    RecSet1 = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0' order by f_성명")

                End If

            Else
                ' The group name is trimmed and its quotes are doubled, then it is turned back
                ' into its f_코드. An unknown name falls back to "io", and the filter below then
                ' keeps only records whose f_그룹 equals "io".
                RecSet1 = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Trim(Me.Cmb그룹.Text), "'", "''") & "'")
                If RecSet1.Read Then
                    W_그룹코드 = RecSet1("f_코드")
                Else
                    W_그룹코드 = "io"
                End If
                RecSet1.Close()
                RecSet1 = db.ExecuteReader("Select * from T_Juso where f_그룹 = '" & Replace(W_그룹코드, "'", "''") & "' and f_삭제여부 = '0' order by f_성명")
            End If


            ' W_Rowinteger starts at 2 and is raised before each record, so the first record lands
            ' on row 3. Three records fill rows 3 to 5.
            W_Rowinteger = 2
            W_ColInteger = 0

            Do While RecSet1.Read                                       '내용을...

                W_Rowinteger = W_Rowinteger + 1           '20100819

                ' Each checked box takes the next column, and the header in row 2 is rewritten on
                ' every record with the same text. For example, with only 성명 and 회사주소 checked, 성명
                ' goes to column 1 and the two address parts to columns 2 and 3. If no record is
                ' read, the header row stays empty.
                If Chk그룹.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str그룹
                    ' f_그룹 holds a category code, so a second reader through ExecuteReader2 turns
                    ' it into its f_이름 while RecSet1 is still open. If the code has no category,
                    ' the cell is left blank.
                    RecSet3 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" & Replace(RecSet1("f_그룹").ToString(), "'", "''") & "'")
                    If RecSet3.Read Then
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet3("f_이름")
                    End If
                    RecSet3.Close()
                End If

                If Chk성명.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str성명
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_성명")
                End If

                If Chk직책.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str직책
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_직책")
                End If
                If Chk회사명.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str회사명
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사명")
                End If
                If Chk부서.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str부서
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_부서")
                End If
                If Chk회사전화.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str회사전화
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사전화")
                End If
                If Chk자택전화.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str자택전화
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_자택전화")
                End If
                If Chk휴대폰.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str휴대폰
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_휴대폰")
                End If
                If Chk팩스.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str팩스
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_팩스")
                End If
                If Chk홈페이지.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str홈페이지
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_홈페이지")
                End If
                If Chk이메일.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str이메일
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_이메일")
                End If
                If Chk생일.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str생일
                    ' A blank value gives an empty cell. Otherwise an 8-character value ABCDEFGH
                    ' is written as ABCD.EF.GH, and "(음)" is appended when f_생일음력 is "1". The same
                    ' rule is used for 기념일 with f_기념일음력.
                    If Trim(RecSet1("f_생일")) = "" Then
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = ""
                    ElseIf Trim(RecSet1("f_생일음력")) = "1" Then
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_생일"), 1, 4) & "." & Mid(RecSet1("f_생일"), 5, 2) & "." & Mid(RecSet1("f_생일"), 7, 2) & "(음)"
                    Else
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_생일"), 1, 4) & "." & Mid(RecSet1("f_생일"), 5, 2) & "." & Mid(RecSet1("f_생일"), 7, 2)
                    End If
                End If
                If Chk기념일.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str기념일
                    If Trim(RecSet1("f_기념일")) = "" Then
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = ""
                    ElseIf Trim(RecSet1("f_기념일음력")) = "1" Then
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_기념일"), 1, 4) & "." & Mid(RecSet1("f_기념일"), 5, 2) & "." & Mid(RecSet1("f_기념일"), 7, 2) & "(음)"
                    Else
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_기념일"), 1, 4) & "." & Mid(RecSet1("f_기념일"), 5, 2) & "." & Mid(RecSet1("f_기념일"), 7, 2)
                    End If
                End If
                If Chk회사우편.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str회사우편
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사우편")
                End If
                If Chk회사주소.Checked Then
                    '20171220
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str회사주소
                    ' This one checkbox fills two columns, from f_회사주소1 and f_회사주소2. The second
                    ' header is the caption plus "2", so a caption X gives headers X and X2. 자택주소
                    ' below works the same way.
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사주소1")
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str회사주소 & "2"
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사주소2")
                End If
                If Chk자택우편.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str자택우편
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_자택우편")
                End If
                If Chk자택주소.Checked Then
                    '20171220
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str자택주소
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_자택주소1")
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str자택주소 & "2"
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_자택주소2")
                End If
                If Chk메모.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str메모
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_메모")
                End If
                If Chk사용자1.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str사용자1
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자1")
                End If
                If Chk사용자2.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str사용자2
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자2")
                End If
                If Chk사용자3.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str사용자3
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자3")
                End If
                If Chk사용자4.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str사용자4
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자4")
                End If
                If Chk사용자5.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str사용자5
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자5")
                End If
                If Chk사용자6.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = str사용자6
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자6")
                End If

                If Chk입력일.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    ' The date columns have no cached caption and use fixed header texts. Their
                    ' values are cut into 4.2.2 characters the same way as the birthday, with no
                    ' blank check and no suffix.
                    oSheet.Cells(2, W_ColInteger) = "입력일"
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_입력일"), 1, 4) & "." & Mid(RecSet1("f_입력일"), 5, 2) & "." & Mid(RecSet1("f_입력일"), 7, 2)
                End If
                If Chk수정일.Checked Then
                    W_ColInteger = W_ColInteger + 1               '컬럼..
                    oSheet.Cells(2, W_ColInteger) = "수정일"
                    oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_수정일"), 1, 4) & "." & Mid(RecSet1("f_수정일"), 5, 2) & "." & Mid(RecSet1("f_수정일"), 7, 2)
                End If


                ' The column counter resets after each record, so the next record's columns start
                ' again at 1 and line up under the same headers.
                W_ColInteger = 0
            Loop                                                                             '내용을...

            RecSet1.Close()
            ' Showing Excel is the end of the export. The filled workbook is left open for the
            ' user, and nothing here prints or saves it.
            oExcel.Visible = True      '이것이 Print역활을 하지만...

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Text)
            ' As on success, the reader is closed and the hidden Excel is shown, not left running.
            If Not RecSet1 Is Nothing Then RecSet1.Close()
            If Not oExcel Is Nothing Then oExcel.Visible = True

        End Try

    End Sub
    ''' <summary>
    ''' Same sheet layout as A그룹별출력루틴, but the records come from the rows selected in
    ''' frmJusoMain.GrdJuso. Each record is looked up by its grid id, and the rows appear in grid
    ''' order rather than in a database sort.
    ''' </summary>
    Sub B선택한영역출력루틴()
        Dim W_RptFileXls As String                  '원본 XLS 파일
        Dim W_XlsFileName As String           '사용자 지정 XLS 파일
        Dim RecSet1, RecSet3 As OleDb.OleDbDataReader
        Dim W_RowStart As Integer
        Dim W_RowLast As Integer
        Dim W_Row As Integer
        Dim W_Rowinteger As Integer
        Dim W_ColInteger As Integer
        Dim W_Id As String
        Dim oExcel, oBook, oSheet

        Try
            W_RptFileXls = My.Application.Info.DirectoryPath & "\" & "rptjusoxls" & ".rpt"
            W_XlsFileName = My.Application.Info.DirectoryPath & "\" & "report\주소록출력" & ".xls"
            '원본파일 복사
            System.IO.File.Copy(W_RptFileXls, W_XlsFileName, True)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Try

            oExcel = CreateObject("excel.application")
            oBook = oExcel.Workbooks

            ' Opening goes through the late-bound Workbooks collection. The first worksheet of the
            ' copied template is the one filled.
            oSheet = oBook.open(W_XlsFileName).Worksheets.Item(1)
            oExcel.Visible = False            '주의 원본을 만약 날려버렸을때는  이것은 True로... 하고 실행시키면... 바로 확인가능


            oSheet.Cells(1, 1) = "명함관리/주소록"          '제목을 달면...
            '*******************************************
            '절대 PRINT Or PRINT하도록 지령을 내리지 말것..
            '일단 먼저 알려달라고 해서 하나의 윈도우즈로 보여준다
            '*******************************************


            W_RowStart = frmJusoMain.GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            ' GetFirstRow and GetLastRow give the lowest and highest selected row indexes.
            ' btn출력_Click has already made sure at least one row is selected, so the range is
            ' never empty when called from there.
            W_RowLast = frmJusoMain.GrdJuso.Rows.GetLastRow(DataGridViewElementStates.Selected)

            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' The row counter starts at 2 as in the group routine, so the first exported grid row
            ' goes to sheet row 3.
            W_Rowinteger = 2
            W_ColInteger = 0


            For W_Row = W_RowStart To W_RowLast                                       '내용을...
                ' A row between two selected rows that is not selected itself is skipped.
                If Not frmJusoMain.GrdJuso.Rows(W_Row).Selected Then Continue For

                W_Rowinteger = W_Rowinteger + 1
                ' Grid column 0 holds the record id used for the lookup below.
                W_Id = Trim(frmJusoMain.GrdJuso.Item(0, W_Row).Value)
                ' VB's Str puts a leading space before a non-negative number, so an id of 15
                ' becomes " 15". The match depends on the database's str(f_id) giving the same
                ' form.
                RecSet1 = db.ExecuteReader("Select * from T_Juso where str(f_id) = '" & Str(W_Id) & "'")

                ' The sheet row was already advanced, so an id with no matching record leaves an
                ' empty row in the sheet instead of closing the gap.
                If RecSet1.Read Then

                    If Chk그룹.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str그룹
                        RecSet3 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" & Replace(RecSet1("f_그룹").ToString(), "'", "''") & "'")
                        If RecSet3.Read Then
                            oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet3("f_이름")
                        End If
                        RecSet3.Close()
                    End If

                    If Chk성명.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str성명
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_성명")
                    End If

                    If Chk직책.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str직책
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_직책")
                    End If
                    If Chk회사명.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str회사명
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사명")
                    End If
                    If Chk부서.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str부서
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_부서")
                    End If
                    If Chk회사전화.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str회사전화
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사전화")
                    End If
                    If Chk자택전화.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str자택전화
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_자택전화")
                    End If
                    If Chk휴대폰.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str휴대폰
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_휴대폰")
                    End If
                    If Chk팩스.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str팩스
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_팩스")
                    End If
                    If Chk홈페이지.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str홈페이지
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_홈페이지")
                    End If
                    If Chk이메일.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str이메일
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_이메일")
                    End If
                    If Chk생일.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str생일
                        If Trim(RecSet1("f_생일")) = "" Then
                            oSheet.Cells(W_Rowinteger, W_ColInteger) = ""
                        ElseIf Trim(RecSet1("f_생일음력")) = "1" Then
                            oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_생일"), 1, 4) & "." & Mid(RecSet1("f_생일"), 5, 2) & "." & Mid(RecSet1("f_생일"), 7, 2) & "(음)"
                        Else
                            oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_생일"), 1, 4) & "." & Mid(RecSet1("f_생일"), 5, 2) & "." & Mid(RecSet1("f_생일"), 7, 2)
                        End If
                    End If
                    If Chk기념일.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str기념일
                        If Trim(RecSet1("f_기념일")) = "" Then
                            oSheet.Cells(W_Rowinteger, W_ColInteger) = ""
                        ElseIf Trim(RecSet1("f_기념일음력")) = "1" Then
                            oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_기념일"), 1, 4) & "." & Mid(RecSet1("f_기념일"), 5, 2) & "." & Mid(RecSet1("f_기념일"), 7, 2) & "(음)"
                        Else
                            oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_기념일"), 1, 4) & "." & Mid(RecSet1("f_기념일"), 5, 2) & "." & Mid(RecSet1("f_기념일"), 7, 2)
                        End If
                    End If
                    If Chk회사우편.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str회사우편
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사우편")
                    End If
                    If Chk회사주소.Checked Then
                        '20171220
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str회사주소
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사주소1")
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str회사주소 & "2"
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_회사주소2")
                    End If
                    If Chk자택우편.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str자택우편
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_자택우편")
                    End If
                    If Chk자택주소.Checked Then
                        '20171220
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str자택주소
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_자택주소1")
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str자택주소 & "2"
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_자택주소2")


                    End If
                    If Chk메모.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str메모
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_메모")
                    End If
                    If Chk사용자1.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str사용자1
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자1")
                    End If
                    If Chk사용자2.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str사용자2
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자2")
                    End If
                    If Chk사용자3.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str사용자3
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자3")
                    End If
                    If Chk사용자4.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str사용자4
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자4")
                    End If
                    If Chk사용자5.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str사용자5
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자5")
                    End If
                    If Chk사용자6.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = str사용자6
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = RecSet1("f_사용자6")
                    End If

                    If Chk입력일.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = "입력일"
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_입력일"), 1, 4) & "." & Mid(RecSet1("f_입력일"), 5, 2) & "." & Mid(RecSet1("f_입력일"), 7, 2)
                    End If
                    If Chk수정일.Checked Then
                        W_ColInteger = W_ColInteger + 1               '컬럼..
                        oSheet.Cells(2, W_ColInteger) = "수정일"
                        oSheet.Cells(W_Rowinteger, W_ColInteger) = Mid(RecSet1("f_수정일"), 1, 4) & "." & Mid(RecSet1("f_수정일"), 5, 2) & "." & Mid(RecSet1("f_수정일"), 7, 2)
                    End If


                    ' Resetting the column counter after each record keeps each exported row
                    ' aligned with the row 2 headers.
                    W_ColInteger = 0

                End If
                ' A fresh reader is opened for each selected grid row and closed here, so only one
                ' RecSet1 is open at a time.
                RecSet1.Close()


            Next W_Row          '내용을...
            '*******************************************
            '절대 PRINT Or PRINT하도록 지령을 내리지 말것..
            '일단 먼저 알려달라고 해서 하나의 윈도우즈로 보여준다
            '*******************************************

            oExcel.Visible = True      '이것이 Print역활을 하지만...


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Text)
            ' As on success, the reader is closed and the hidden Excel is shown, not left running.
            If Not RecSet1 Is Nothing Then RecSet1.Close()
            If Not oExcel Is Nothing Then oExcel.Visible = True

        End Try


    End Sub

    ''' <summary>
    ''' Checks all 26 field boxes. The ini is only updated when an export runs, not here.
    ''' </summary>
    Private Sub btn전체선택_Click(sender As Object, e As EventArgs) Handles btn전체선택.Click
        Chk그룹.Checked = True
        Chk성명.Checked = True
        Chk휴대폰.Checked = True
        Chk회사명.Checked = True
        Chk직책.Checked = True
        Chk부서.Checked = True
        Chk회사전화.Checked = True
        Chk자택전화.Checked = True
        Chk팩스.Checked = True
        Chk홈페이지.Checked = True
        Chk이메일.Checked = True
        Chk생일.Checked = True
        Chk기념일.Checked = True
        Chk회사우편.Checked = True
        Chk회사주소.Checked = True
        Chk자택우편.Checked = True
        Chk자택주소.Checked = True
        Chk메모.Checked = True
        Chk사용자1.Checked = True
        Chk사용자1.Checked = True
        Chk사용자2.Checked = True
        Chk사용자3.Checked = True
        Chk사용자4.Checked = True
        Chk사용자5.Checked = True
        Chk사용자6.Checked = True
        Chk입력일.Checked = True
        Chk수정일.Checked = True
    End Sub

    ''' <summary>
    ''' Clears all 26 field boxes. Exporting with none checked is then refused by btn출력_Click until
    ''' at least one is checked again.
    ''' </summary>
    Private Sub btn전체해제_Click(sender As Object, e As EventArgs) Handles btn전체해제.Click
        Chk그룹.Checked = False
        Chk성명.Checked = False
        Chk휴대폰.Checked = False
        Chk회사명.Checked = False
        Chk직책.Checked = False
        Chk부서.Checked = False
        Chk회사전화.Checked = False
        Chk자택전화.Checked = False
        Chk팩스.Checked = False
        Chk홈페이지.Checked = False
        Chk이메일.Checked = False
        Chk생일.Checked = False
        Chk기념일.Checked = False
        Chk회사우편.Checked = False
        Chk회사주소.Checked = False
        Chk자택우편.Checked = False
        Chk자택주소.Checked = False
        Chk메모.Checked = False
        Chk사용자1.Checked = False
        Chk사용자1.Checked = False
        Chk사용자2.Checked = False
        Chk사용자3.Checked = False
        Chk사용자4.Checked = False
        Chk사용자5.Checked = False
        Chk사용자6.Checked = False
        Chk입력일.Checked = False
        Chk수정일.Checked = False
    End Sub
End Class
