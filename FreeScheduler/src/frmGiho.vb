''' <summary>
''' A modal symbol picker. Two grids on a tab control are filled with fixed symbol characters. The
''' user collects symbols in txt선택 by double-clicking a cell or pressing btn선택, and btnOk inserts
''' the result into a text box on another form, chosen by the CallGubun string passed to ShowDialog.
''' Load builds the grids, then Shown restores the last tab and cell from the ini file. Only after
''' that does Frm_Load let the SelectionChanged handlers save each new cell position back, while
''' lbl미리 previews the current cell of the visible grid.
''' </summary>
Public Class frmGiho
    ''' <summary>
    ''' Set by ShowDialog before the form opens; btnOk_Click matches it against fixed strings to
    ''' pick the target control, and any other value inserts nothing.
    ''' </summary>
    Dim CallGubun As String
    ''' <summary>
    ''' Stays False through Load and the restore in Shown, so selection changes caused by filling
    ''' the grids do not overwrite the saved cell position before Shown reads it back.
    ''' </summary>
    Dim Frm_Load As Boolean = False
    Public Overloads Sub ShowDialog(parent As IWin32Window, imGubun As String)
        '==>인자 parrent는 호출한 Form의 handle을 인자로 넘어옴( Me.Handle )
        '반드시 넘어온 Form의 Handle을 매개변수로 사용할것
        CallGubun = imGubun
        ' CallGubun is stored first because this modal call blocks until the form closes, and
        ' btnOk_Click reads it while the dialog is open.
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub frmGiho_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    Private Sub frmGiho_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the instance on close, so this instance cannot be shown again afterwards.
        Me.Dispose()
    End Sub

    Private Sub frmGiho_Load(sender As Object, e As EventArgs) Handles Me.Load
        GrdGiho1.Rows.Clear()
        GrdGiho1.ColumnCount = 12
        GrdGiho1.Columns(0).Width = 20
        GrdGiho1.Columns(1).Width = 20
        GrdGiho1.Columns(2).Width = 20
        GrdGiho1.Columns(3).Width = 20
        GrdGiho1.Columns(4).Width = 20
        GrdGiho1.Columns(5).Width = 20
        GrdGiho1.Columns(6).Width = 20
        GrdGiho1.Columns(7).Width = 20
        GrdGiho1.Columns(8).Width = 20
        GrdGiho1.Columns(9).Width = 20
        GrdGiho1.Columns(10).Width = 20
        GrdGiho1.Columns(11).Width = 20

        ' Seven rows of twelve columns. The last row holds only ten values, so its two trailing
        ' cells stay empty, and Trim reads them back as an empty string.
        GrdGiho1.Rows.Add("《", "》", "「", "」", "『", "』", "【", "】", "℃", "♂", "♀", "※")
        GrdGiho1.Rows.Add("☆", "★", "○", "●", "◎", "◇", "◆", "□", "■", "△", "▲", "▽")
        GrdGiho1.Rows.Add("▼", "→", "←", "↑", "↓", "↔", "◁", "◀", "▷", "▶", "♤", "♠")
        GrdGiho1.Rows.Add("♡", "♥", "♧", "♣", "⊙", "◈", "▣", "◐", "◑", "▒", "▤", "▥")
        GrdGiho1.Rows.Add("▨", "▧", "▦", "▩", "♨", "☏", "☎", "☜", "☞", "㉿", "♬", "♪")
        GrdGiho1.Rows.Add("ⅰ", "ⅱ", "ⅲ", "ⅳ", "ⅴ", "ⅵ", "ⅶ", "ⅷ", "ⅸ", "ⅹ", "Ⅰ", "Ⅱ")
        GrdGiho1.Rows.Add("Ⅲ", "Ⅳ", "Ⅴ", "Ⅵ", "Ⅶ", "Ⅷ", "Ⅸ", "Ⅹ", "·", "∼")

        GrdGiho2.Rows.Clear()
        GrdGiho2.ColumnCount = 12
        GrdGiho2.Columns(0).Width = 20
        GrdGiho2.Columns(1).Width = 20
        GrdGiho2.Columns(2).Width = 20
        GrdGiho2.Columns(3).Width = 20
        GrdGiho2.Columns(4).Width = 20
        GrdGiho2.Columns(5).Width = 20
        GrdGiho2.Columns(6).Width = 20
        GrdGiho2.Columns(7).Width = 20
        GrdGiho2.Columns(8).Width = 20
        GrdGiho2.Columns(9).Width = 20
        GrdGiho2.Columns(10).Width = 20
        GrdGiho2.Columns(11).Width = 20

        GrdGiho2.Rows.Add("㉠", "㉡", "㉢", "㉣", "㉤", "㉥", "㉦", "㉧", "㉨", "㉩", "㉪", "㉫")
        GrdGiho2.Rows.Add("㉬", "㉭", "㉮", "㉯", "㉰", "㉱", "㉲", "㉳", "㉴", "㉵", "㉶", "㉷")
        GrdGiho2.Rows.Add("㉸", "㉹", "㉺", "㉻", "ⓐ", "ⓑ", "ⓒ", "ⓓ", "ⓔ", "ⓕ", "ⓖ", "ⓗ")
        GrdGiho2.Rows.Add("ⓘ", "ⓙ", "ⓚ", "ⓛ", "ⓜ", "ⓝ", "ⓞ", "ⓟ", "ⓠ", "ⓡ", "ⓢ", "ⓣ")
        GrdGiho2.Rows.Add("ⓤ", "ⓥ", "ⓦ", "ⓧ", "ⓨ", "ⓩ", "①", "②", "③", "④", "⑤", "⑥")
        GrdGiho2.Rows.Add("⑦", "⑧", "⑨", "⑩", "⑪", "⑫", "⑬", "⑭", "⑮", "½", "⅓", "⅔")
        ' The final row holds two values, and its other ten cells stay empty.
        GrdGiho2.Rows.Add("¼", "¾")
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim sAnswer As String
        ' Text typed or gathered in txt선택 takes priority; the current cell of the grid on the
        ' visible tab is used only when that text is blank.
        If TabControl1.SelectedIndex = 0 Then
            If Trim(txt선택.Text) = "" Then
                sAnswer = Trim(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value)
            Else
                sAnswer = Trim(txt선택.Text)
            End If
        Else
            If Trim(txt선택.Text) = "" Then
                sAnswer = Trim(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value)
            Else
                sAnswer = Trim(txt선택.Text)
            End If
        End If
        ' SelectedText replaces the target's selection or inserts at its caret, so the symbol
        ' lands where the user was typing on the calling form.
        If CallGubun = "일정추가" Then
            frmTaskadd.txt일정내용.SelectedText = sAnswer
        ElseIf CallGubun = "추진추가" Then
            frmTodoadd.txt추진내용.SelectedText = sAnswer
        ElseIf CallGubun = "메모관리" Then
            frmMemo.rtxtMemo.SelectedText = sAnswer
        ElseIf CallGubun = "일별메모" Then
            frmDayMemo.txtMemo.SelectedText = sAnswer
        ElseIf CallGubun = "일별메모검색모드" Then
            frmDayMemo.txtMemoFind.SelectedText = sAnswer
        ElseIf CallGubun = "특기추가" Then
            frmHolidayadd.txt특기사항내용.SelectedText = sAnswer
        ElseIf CallGubun = "통합검색" Then
            frmFind.txtFind.SelectedText = sAnswer
        End If

        ' The form closes whether or not CallGubun matched a target.
        Me.Close()
    End Sub

    Private Sub btn선택_Click(sender As Object, e As EventArgs) Handles btn선택.Click
        If TabControl1.SelectedIndex = 0 Then
            ' Inserts at txt선택's caret rather than replacing its text, so several symbols can be
            ' collected before OK.
            txt선택.SelectedText = Trim(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value)
        Else
            txt선택.SelectedText = Trim(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value)
        End If
    End Sub

    Private Sub GrdGiho1_KeyDown(sender As Object, e As KeyEventArgs) Handles GrdGiho1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Passes Nothing for both arguments; btnOk_Click never reads them.
            btnOk_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub GrdGiho1_SelectionChanged(sender As Object, e As EventArgs) Handles GrdGiho1.SelectionChanged
        lbl미리.Text = Trim(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value)
        If Frm_Load Then
            ' Saves the cell as a four-digit row-then-column string. For example, row 3, column 11
            ' gives "03" & "11" = "0311", which frmGiho_Shown splits back with Mid.
            WriteIni(IniFileName, "fsched", "GihoGrd1Last", Format(GrdGiho1.CurrentCell.RowIndex, "00") & Format(GrdGiho1.CurrentCell.ColumnIndex, "00"))
        End If
    End Sub

    ''' <summary>
    ''' Handles both grids but picks the grid by the selected tab, not by sender.
    ''' </summary>
    Private Sub GrdGiho2_DoubleClick(sender As Object, e As EventArgs) Handles GrdGiho2.DoubleClick, GrdGiho1.DoubleClick
        If TabControl1.SelectedIndex = 0 Then
            txt선택.SelectedText = Trim(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value)
        Else
            txt선택.SelectedText = Trim(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value)
        End If
    End Sub

    Private Sub GrdGiho2_SelectionChanged(sender As Object, e As EventArgs) Handles GrdGiho2.SelectionChanged
        lbl미리.Text = Trim(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value)
        If Frm_Load Then
            ' Uses the same four-digit format as GihoGrd1Last, under its own key.
            WriteIni(IniFileName, "fsched", "GihoGrd2Last", Format(GrdGiho2.CurrentCell.RowIndex, "00") & Format(GrdGiho2.CurrentCell.ColumnIndex, "00"))
        End If
    End Sub

    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        If TabControl1.SelectedIndex = 0 Then
            lbl미리.Text = Trim(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value)
        Else
            lbl미리.Text = Trim(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value)

        End If
        ' Saved on every tab click; unlike the cell positions, this write is not gated by
        ' Frm_Load.
        WriteIni(IniFileName, "fsched", "GihoTabLast", TabControl1.SelectedIndex)
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' Clipboard.SetText throws on an empty string, so blank text leaves the clipboard
        ' untouched.
        If Trim(txt선택.Text) <> "" Then
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(txt선택.Text.Trim)
        End If
    End Sub

    Private Sub GrdGiho1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdGiho1.CellContentClick

    End Sub

    Private Sub frmGiho_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' The ini string is converted implicitly to the tab index, and the default "0" opens
            ' the first tab.
            TabControl1.SelectedIndex = ReadIni(IniFileName, "fsched", "GihoTabLast", "0")
            If TabControl1.SelectedIndex = 0 Then
                ' Mid(…,1,2) gives the row and Mid(…,3,2) the column, and the default "0000" gives
                ' the top-left cell. Only the grid on the restored tab is positioned.
                Dim tmpRow As Integer = Val(Mid(ReadIni(IniFileName, "fsched", "GihoGrd1Last", "0000"), 1, 2))
                Dim tmpCol As Integer = Val(Mid(ReadIni(IniFileName, "fsched", "GihoGrd1Last", "0000"), 3, 2))
                GrdGiho1.ClearSelection()
                GrdGiho1.CurrentCell = GrdGiho1.Rows(tmpRow).Cells(tmpCol)
                GrdGiho1.Rows(tmpRow).Cells(tmpCol).Selected = True
                lbl미리.Text = Trim(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value)
            Else
                Dim tmpRow As Integer = Val(Mid(ReadIni(IniFileName, "fsched", "GihoGrd2Last", "0000"), 1, 2))
                Dim tmpCol As Integer = Val(Mid(ReadIni(IniFileName, "fsched", "GihoGrd2Last", "0000"), 3, 2))
                GrdGiho2.ClearSelection()
                GrdGiho2.CurrentCell = GrdGiho2.Rows(tmpRow).Cells(tmpCol)
                GrdGiho2.Rows(tmpRow).Cells(tmpCol).Selected = True
                lbl미리.Text = Trim(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value)
            End If
            ' Set only after a successful restore. If any step above throws, the message is shown
            ' and cell positions are not saved for the rest of this session.
            Frm_Load = True
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub

    Private Sub GrdGiho2_KeyDown(sender As Object, e As KeyEventArgs) Handles GrdGiho2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter confirms just as the OK button does, so text in txt선택 still takes priority
            ' over the current cell.
            btnOk_Click(Nothing, Nothing)
        End If

    End Sub

End Class
