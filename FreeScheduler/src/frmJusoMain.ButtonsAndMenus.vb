Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the detail pane for the current record, then updates the position label.
    ''' GetFirstRow returns -1 when nothing is selected, so adding 1 turns the zero-based index into
    ''' a one-based position. For example, the third row of 40 shows "3 / 40", and no selection
    ''' shows "0 / 40".
    ''' </summary>
    Public Sub Grd검색후본문조회()
        BonmunLoad()
        Dim 선택위치 As Integer = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
        Lbl건수.Text = "현위치/총건수  :  " & 선택위치 & " / " & GrdJuso.Rows.Count
    End Sub

    ''' <summary>
    ''' While either search box has focus, txt검색.Tag holds "검색". The shared LostFocus handler below
    ''' resets it to "미검색". SelectAll lets a newly typed term replace the old one.
    ''' </summary>
    Private Sub txt검색_GotFocus(sender As Object, e As EventArgs) Handles txt검색.GotFocus, txt검색.MouseDown
        txt검색.Tag = "검색"
        txt검색.SelectAll()
    End Sub
    ''' <summary>
    ''' This handler writes the active flag to the first box's Tag, not its own, so anything reading
    ''' txt검색.Tag sees either box as active.
    ''' </summary>
    Private Sub txt검색2_GotFocus(sender As Object, e As EventArgs) Handles txt검색2.GotFocus, txt검색2.MouseDown
        txt검색.Tag = "검색"
        txt검색2.SelectAll()
    End Sub
    Private Sub txt검색_LostFocus(sender As Object, e As EventArgs) Handles txt검색.LostFocus, txt검색2.LostFocus
        txt검색.Tag = "미검색"
    End Sub

    ''' <summary>
    ''' Checking the box selects every row. Unchecking clears the selection and then reselects the
    ''' first row, so one record stays current. GrdSelectChangeStop is True only during
    ''' ClearSelection and is back to False before row 0 is selected.
    ''' </summary>
    Private Sub chk전체선택_CheckedChanged(sender As Object, e As EventArgs) Handles chk전체선택.CheckedChanged
        If chk전체선택.Checked = True Then
            GrdJuso.SelectAll()
        Else
            ' The count is turned into a string and converted back to a number for the comparison.
            ' With an empty grid the branch is skipped, since Rows(0) would not exist.
            If GrdJuso.RowCount.ToString > 0 Then
                GrdSelectChangeStop = True
                GrdJuso.ClearSelection()
                GrdSelectChangeStop = False
                GrdJuso.Rows(0).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Registration proceeds only when a date was typed, btnAdd.Tag is "추가" and the grid has rows.
    ''' The message treats that state as meaning the record is saved. After the dialog closes,
    ''' f_특기연결1 is read again for the id in txtiMiD. The button turns hot pink when a link exists
    ''' and otherwise takes btnClose's colour.
    ''' </summary>
    Private Sub btn생일등록_Click(sender As Object, e As EventArgs) Handles btn생일등록.Click
        If txt생일.Text = "" Then
            MsgBox("먼저 등록할 날자를 입력하세요.")
        Else
            If btnAdd.Tag = "추가" And GrdJuso.Rows.Count.ToString > 0 Then
                frmHolidayadd.ShowDialog(Me, "생일", False)
                Dim dr As System.Data.OleDb.OleDbDataReader = db.ExecuteReader("Select f_특기연결1 from T_Juso where str(f_id) = '" & Str(txtiMiD.Text) & "'")
                ' AndAlso short-circuits, so no row, a DBNull or a blank value each give False
                ' without reading further.
                Dim 연결있음 As Boolean = dr.Read AndAlso Not IsDBNull(dr.Item("f_특기연결1")) AndAlso Trim(dr.Item("f_특기연결1")) <> ""
                dr.Close()
                If 연결있음 Then
                    btn생일등록.BackColor = Color.HotPink
                Else
                    btn생일등록.BackColor = btnClose.BackColor
                End If
            Else
                MsgBox("먼저 주소록을 저장한 후 등록하셔야 합니다.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the birthday button, but it passes "기념일" to the dialog and checks f_특기연결2.
    ''' </summary>
    Private Sub btn기념일등록_Click(sender As Object, e As EventArgs) Handles btn기념일등록.Click
        If txt기념일.Text = "" Then
            MsgBox("먼저 등록할 날자를 입력하세요.")
        Else
            If btnAdd.Tag = "추가" And GrdJuso.Rows.Count.ToString > 0 Then
                frmHolidayadd.ShowDialog(Me, "기념일", False)
                Dim dr As System.Data.OleDb.OleDbDataReader = db.ExecuteReader("Select f_특기연결2 from T_Juso where str(f_id) = '" & Str(txtiMiD.Text) & "'")
                Dim 연결있음 As Boolean = dr.Read AndAlso Not IsDBNull(dr.Item("f_특기연결2")) AndAlso Trim(dr.Item("f_특기연결2")) <> ""
                dr.Close()
                If 연결있음 Then
                    btn기념일등록.BackColor = Color.HotPink
                Else
                    btn기념일등록.BackColor = btnClose.BackColor
                End If
            Else
                MsgBox("먼저 주소록을 저장한 후 등록하셔야 합니다.")
            End If
        End If
    End Sub
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        FastFind()
    End Sub
    Private Sub btn우편찾기_Click(sender As Object, e As EventArgs) Handles btn우편찾기.Click
        MsgBox("아직 구성되지 않았습니다.")
    End Sub

    Private Sub Mnu엑셀출력_Click(sender As Object, e As EventArgs) Handles Mnu엑셀출력.Click
        frmJusoExcelEx.ShowDialog()
    End Sub

    Private Sub Mnu엑셀자료가져오기_Click(sender As Object, e As EventArgs) Handles Mnu엑셀자료가져오기.Click
        frmJusoExcelim.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each toggle is written at once to the "fsched" section of the ini file. The add-screen
    ''' option below works the same way.
    ''' </summary>
    Private Sub chk고정_CheckedChanged(sender As Object, e As EventArgs) Handles chk고정.CheckedChanged
        WriteIni(IniFileName, "fsched", "blnJusoFix", chk고정.Checked)
    End Sub

    Private Sub btn인터넷이동_Click(sender As Object, e As EventArgs) Handles btn인터넷이동.Click
        Try
            ' A blank or whitespace-only address shows a message instead of launching. Any
            ' exception from the launch is shown in a warning box titled with the form caption.
            If Trim(txt홈페이지.Text) = "" Then
                MsgBox("입력된 홈페이지 주소가 없습니다.")
            Else
                Process_Start_Link(Trim(txt홈페이지.Text))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub btn날짜_Click(sender As Object, e As EventArgs) Handles btn날짜.Click
        ' The current date and time are converted to text in the default format and inserted at
        ' the caret, replacing any selected text. Focus then returns to the memo so typing
        ' continues there.
        txt메모.SelectedText = Date.Now
        txt메모.Focus()
    End Sub

    Private Sub txt검색_TextChanged(sender As Object, e As EventArgs) Handles txt검색.TextChanged
        ' Every edit of the main search term empties the second search box.
        txt검색2.Text = ""
    End Sub

    Private Sub btnMail_Click(sender As Object, e As EventArgs) Handles btnMail.Click
        Try
            Process_Start_Link("mailto:" + Trim(txt이메일.Text))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Emails every selected contact in one message. Each selected row's column-0 id is used to
    ''' look up f_이메일, and the non-blank addresses are joined with ";" into a single mailto link.
    ''' Blank addresses are counted and reported, and ids with no matching record are skipped
    ''' without notice.
    ''' </summary>
    Private Sub 선택한대상에메일보내기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 선택한대상에메일보내기ToolStripMenuItem.Click
        Try

            Dim fromAddress As String

            Dim dr As System.Data.OleDb.OleDbDataReader
            Dim InIRowCount As Integer
            Dim InISelectRow As Integer
            Dim intLastrow As Integer
            Dim intSelrowArr(1) As Integer
            ' The first-row and count values only decide how many times the loop runs. GetNextRow,
            ' starting from -1, walks the rows that are actually selected, so a selection with
            ' gaps is handled. For example, with rows 2, 5 and 9 selected, the count is 3, idx
            ' runs from 2 to 4, and the array receives 2, 5 and 9.
            InIRowCount = GrdJuso.Rows.GetRowCount(DataGridViewElementStates.Selected)
            InISelectRow = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            intLastrow = GrdJuso.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ' With nothing selected the count is 0, so this gives an empty array. The first row is
            ' -1, so the loop below does not run.
            ReDim intSelrowArr(InIRowCount - 1)
            Dim idx As Int16   'Int32
            Dim Idx2 As Int16   'Int32
            Dim intNextRowID As Int16   'Int32
            Dim idmsg As Int16        'Int32
            Dim InInoEmailCount As Int16  'Int32

            Idx2 = 0
            intNextRowID = -1
            InInoEmailCount = 0

            For idx = CType(InISelectRow, Int16) To CType(InISelectRow + InIRowCount - 1, Int16)
                If Idx2 = -1 Then Exit For
                intNextRowID = GrdJuso.Rows.GetNextRow(intNextRowID, DataGridViewElementStates.Selected)
                intSelrowArr(Idx2) = intNextRowID
                Idx2 = Idx2 + 1

            Next
            ' With no selection the method ends without any prompt.
            If InIRowCount > 0 Then

                idmsg = MsgBox("선택하신 " & InIRowCount & "명의 메일 주소를 윈도우 기본 메일프로그램 으로 보내시겠습니까?)", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "메일주소 보냄")

                If idmsg = MsgBoxResult.Yes Then
                    ' The database is opened only when the open flag says it is closed.
                    If Db_Open_Plag = False Then DbOpen()
                    Dim strid As String
                    fromAddress = ""
                    For idx = 0 To CType(InIRowCount - 1, Int16)
                        strid = Trim(GrdJuso.Item(0, intSelrowArr(idx)).Value)

                        dr = db.ExecuteReader("Select f_이메일 from T_Juso where str(f_id) = '" & Str(strid) & "'")
                        If dr.Read = True Then
                            ' A blank address counts as missing. Every found address is appended
                            ' with a leading ";".
                            If Trim((dr.Item("f_이메일"))) = "" Then
                                InInoEmailCount = InInoEmailCount + 1
                            Else
                                fromAddress = fromAddress + ";" + Trim(dr.Item("f_이메일"))
                            End If
                        End If
                        dr.Close()
                    Next
                    If fromAddress = "" Then
                        MsgBox("선택한 대상에 보낼 메일 주소가 없습니다.")
                        Exit Sub
                    End If

                    ' The first ";" is stripped, turning ";a@x;b@y" into "a@x;b@y".
                    If Mid(fromAddress, 1, 1) = ";" Then fromAddress = Microsoft.VisualBasic.Right(fromAddress, Len(fromAddress) - 1)
                    ' This notice appears before the mail client opens. If no selected record had
                    ' an address, the method already returned with its own message.
                    If InInoEmailCount <> 0 Then MsgBox("선택한 대상 중에 " & InInoEmailCount & "명이 메일 주소가 없어 누락되었습니다.")
                    Process_Start_Link("mailto:" + fromAddress)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub Mnu상세검색_Click(sender As Object, e As EventArgs) Handles Mnu상세검색.Click
        frmJusoFind.ShowDialog()
    End Sub

    Private Sub Mnu라벨인쇄_Click(sender As Object, e As EventArgs) Handles Mnu라벨인쇄.Click
        Try
            frmLabelPrint.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub chk추가시화면지움_CheckedChanged(sender As Object, e As EventArgs) Handles chk추가시화면지움.CheckedChanged
        WriteIni(IniFileName, "fsched", "JuAddScreenDel", chk추가시화면지움.Checked)
    End Sub

    ''' <summary>
    ''' The two memo boxes mirror each other: whichever one loses focus copies its text into the
    ''' other. While either is focused, KeyPreview is off so form-level key handling does not see
    ''' memo typing, and txt메모.Tag reads "수정중". Both are reset on leaving.
    ''' </summary>
    Private Sub txt메모_GotFocus(sender As Object, e As EventArgs) Handles txt메모.GotFocus
        KeyPreview = False
        txt메모.Tag = "수정중"
    End Sub
    Private Sub txt메모_LostFocus(sender As Object, e As EventArgs) Handles txt메모.LostFocus
        KeyPreview = True
        txt메모.Tag = ""
        txt메모2.Text = txt메모.Text
    End Sub
    Private Sub txt메모2_GotFocus(sender As Object, e As EventArgs) Handles txt메모2.GotFocus
        KeyPreview = False
        txt메모.Tag = "수정중"
    End Sub
    Private Sub txt메모2_LostFocus(sender As Object, e As EventArgs) Handles txt메모2.LostFocus
        KeyPreview = True
        txt메모.Tag = ""
        txt메모.Text = txt메모2.Text
    End Sub

    Private Sub btn그룹명관리_Click(sender As Object, e As EventArgs) Handles btn그룹명관리.Click
        frmCategori.ShowDialog(Me, "주소록추가")
    End Sub

    Private Sub Mnu주소록선택항목그룹변경_Click(sender As Object, e As EventArgs) Handles Mnu주소록선택항목그룹변경.Click
        SUB선택항목그룹변경()
    End Sub
    Private Sub Mnu선택주소록2그룹변경_Click(sender As Object, e As EventArgs) Handles Mnu선택주소록2그룹변경.Click
        SUB선택항목그룹변경()
    End Sub

    ''' <summary>
    ''' Collects the selected rows' column 0 and column 1 values into strMoveidArr, in selection
    ''' order, and opens frmCategoriChage with the number of rows collected.
    ''' </summary>
    Private Sub SUB선택항목그룹변경()
        Dim i As Int16
        Dim InIRowCount As Integer
        Dim InISelectRow As Int16
        Dim intLastrow As Int16
        Dim idx As Int16
        Dim intNextRowID As Int16
        Try
            ' An empty grid gets a message, while a grid with no selection exits silently on the
            ' next check.
            If GrdJuso.Rows.Count.ToString = 0 Then
                MsgBox("카테고리 변경 할 선택된 일정이 없습니다.")
                Exit Sub
            End If
            If GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub
            InIRowCount = GrdJuso.Rows.GetRowCount(DataGridViewElementStates.Selected)
            InISelectRow = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            intLastrow = GrdJuso.Rows.GetLastRow(DataGridViewElementStates.Selected)
            intNextRowID = -1
            ' A move leaves this shared array in its own shape; ReDim Preserve only grows the last dimension.
            Erase strMoveidArr
            i = 0
            For idx = InISelectRow To CType(InISelectRow + InIRowCount - 1, Int16)
                If i = -1 Then Exit For
                intNextRowID = GrdJuso.Rows.GetNextRow(intNextRowID, DataGridViewElementStates.Selected)
                ' Each pass extends the second bound by one. After three selected rows the array
                ' is (0 To 1, 0 To 2), with row 0 holding the values from grid column 0 and row 1
                ' the values from grid column 1.
                ReDim Preserve strMoveidArr(1, i)
                strMoveidArr(0, i) = Trim(GrdJuso(0, CType(intNextRowID, Integer)).Value)
                strMoveidArr(1, i) = Trim(GrdJuso(1, CType(intNextRowID, Integer)).Value)
                i = i + 1
            Next
            frmCategoriChage.ShowDialog(Me, "주소록", i)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grdiLjung from scratch with four columns. The id and 연결일정 columns are hidden, the
    ''' date column is sized once to 15% of the grid's width at call time, and the content column
    ''' fills the rest. Full-row multi-selection is enabled and text wrapping is off.
    ''' </summary>
    Public Sub GrdiLjung초기화()
        Try
            grdiLjung.Rows.Clear()
            grdiLjung.Columns.Clear()
            grdiLjung.ColumnCount = 4
            With grdiLjung
                .Name = "grdjuso2"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .Columns(0).Visible = False
                .Columns(3).Visible = False

                .Columns(0).Name = "id"
                .Columns(1).Name = "일자"
                .Columns(2).Name = "일정내용"
                .Columns(3).Name = "연결일정"

                .Columns(1).Width = CType(.Width * 0.15, Integer)
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .DefaultCellStyle.WrapMode = DataGridViewTriState.[False]


            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' The setting is saved and the detail pane reloaded only after iM폼완전실행이후 is set. Changes made
    ''' while it is still False are neither written nor cause a reload.
    ''' </summary>
    Private Sub chk일정내용한줄표시_CheckedChanged(sender As Object, e As EventArgs) Handles chk일정내용한줄표시.CheckedChanged
        If iM폼완전실행이후 Then
            WriteIni(IniFileName, "fsched", "blnJusoDataOneLine", chk일정내용한줄표시.Checked)
            Call BonmunLoad()
        End If
    End Sub
    Private Sub grdiLjung_DoubleClick(sender As Object, e As EventArgs) Handles grdiLjung.DoubleClick
        ' Both guards must pass: a row must be selected and the grid must not be empty.
        If grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub
        If grdiLjung.Rows.Count.ToString = 0 Then
            Exit Sub
        End If
        Edit일정()
    End Sub

    Private Sub Edit일정()
        Try
            Dim ID As String
            ' The task id comes from hidden column 0 of the first selected row.
            ID = Trim(grdiLjung.Item(0, grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            Edit일정frmTaskAddShow(ID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Looks up a task that is not deleted (f_삭제여부 = '0') and opens frmTaskadd in one of three
    ''' modes. Mode "0" is a plain edit, "1" edits one occurrence of a repeating task, and "2" edits
    ''' it together with later repeats. If the task is missing, a message is shown and the detail
    ''' pane is reloaded.
    ''' </summary>
    Public Sub Edit일정frmTaskAddShow(ByVal iMid As String)
        Try
            Dim dr As System.Data.OleDb.OleDbDataReader
            Dim W_DATE As Date
            Dim W_RANGE As String
            W_RANGE = "0"
            If Db_Open_Plag = False Then DbOpen()
            dr = db.ExecuteReader("Select f_년월일, f_연결문자 from T_Task where str(f_id) = '" & Str(iMid) & "' and f_삭제여부 = '0'")
            If dr.Read = True Then
                ' The stored value is cut into characters 1–4, 5–6 and 7–8 and joined with
                ' hyphens, so a yyyymmdd string becomes yyyy-mm-dd before conversion to Date.
                W_DATE = CType(Mid(dr.Item("f_년월일"), 1, 4) + "-" + Mid(dr.Item("f_년월일"), 5, 2) + "-" + Mid(dr.Item("f_년월일"), 7, 2), Date)
                If Trim(CType(dr.Item("f_연결문자"), String)) = "" Then
                    W_RANGE = "0"
                Else
                    W_RANGE = dr.Item("f_연결문자")
                End If
                dr.Close()
            Else
                MsgBox("존재하지 않는 일정입니다.")
                dr.Close()
                BonmunLoad()
                Exit Sub
            End If
            ' This is a string comparison, not a numeric one. "0" (which also stands in for a
            ' blank link) takes the plain-edit path, while a value such as "12" sorts after "0"
            ' and is treated as repeating.
            If W_RANGE > "0" Then
                Dim Msgvalue As String
                ' "No" edits only this occurrence and "Yes" edits it with later repeats. "Cancel"
                ' returns without opening the editor.
                Msgvalue = MsgBox("반복일정 수정을 선택했습니다." + vbCrLf + vbCrLf + "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" + vbCrLf + vbCrLf + "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", CType(MsgBoxStyle.YesNoCancel, MsgBoxStyle), Nothing)
                If Msgvalue = vbNo Then
                    frmTaskadd.ShowDialog(Me, W_RANGE, "1", iMid, W_DATE)
                ElseIf Msgvalue = vbYes Then
                    frmTaskadd.ShowDialog(Me, W_RANGE, "2", iMid, W_DATE)
                Else
                    Exit Sub
                End If
            Else
                frmTaskadd.ShowDialog(Me, W_RANGE, "0", iMid, W_DATE)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same save-then-reload rule as the one-line display option, using the
    ''' blnJusoRepeatOneItem key.
    ''' </summary>
    Private Sub chk반복일정하나만_CheckedChanged(sender As Object, e As EventArgs) Handles chk반복일정하나만.CheckedChanged
        If iM폼완전실행이후 Then
            WriteIni(IniFileName, "fsched", "blnJusoRepeatOneItem", chk반복일정하나만.Checked)
            Call BonmunLoad()
        End If
    End Sub

    ''' <summary>
    ''' Menu counterpart of double-clicking the task grid, with the same two guards.
    ''' </summary>
    Private Sub Mnu선택일정수정_Click(sender As Object, e As EventArgs) Handles Mnu선택일정수정.Click
        If grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub
        If grdiLjung.Rows.Count.ToString = 0 Then
            Exit Sub
        End If
        Edit일정()
    End Sub
End Class
