' Shows the combined search form inside FrmMain, restores its filter checkboxes and view menus
' from the "fsched" INI section when it loads, fills the schedule category combo from T_Categori,
' and runs the search on button click. Load builds the grid first and creates the color-combo
' helper before the category list is loaded through it. Resize always lays out the panel and count
' label, but column widths and visibility are reapplied only once iM폼완전실행이후 is True. Activation
' and a finished search both return focus to txtFind when it is visible.
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.MdiParent = FrmMain
    End Sub

    ''' <summary>
    ''' Until this is True, resize events such as the maximize in Load skip the column relayout.
    ''' </summary>
    Private iM폼완전실행이후 As Boolean = False
    Private iM검색칼럼순서조정 As Boolean = False
    Private Sub FrmFind_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Sets the shared active-child flag to 4 each time this form gains focus.
        intActiveChild_Flag = 4
        ' The INI value is in seconds, so the default "20" gives 20000 ms; Val turns non-numeric
        ' text into a zero delay.
        ToolTipCell.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
        If txtFind.Visible = True Then
            txtFind.Focus()
        End If
    End Sub
    Private Sub FrmFind_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The panel sits at a fixed offset and follows the form size; a 1000x700 form gives a
        ' 988x580 panel and puts the count label 20 pixels from the right edge.
        PnlFind.Top = 97
        PnlFind.Left = 7
        PnlFind.Width = Me.Width - 12
        PnlFind.Height = Me.Height - 120
        LblFindSu.Left = Me.Width - LblFindSu.Width - 20
        If iM폼완전실행이후 = True Then
            GrdFind칼럼넓이와보이기()
        End If
    End Sub

    Private Sub FrmFind_Load(sender As Object, e As EventArgs) Handles Me.Load
        GrdFind초기화()
        Me.WindowState = FormWindowState.Maximized
        rbtn내용검색.Checked = True
        ' Each setting is used only when it reads exactly "True" or "False", and the string
        ' converts to Boolean on assignment; any other text falls back to the default and writes
        ' that default back to the INI.
        If ReadIni(IniFileName, "fsched", "blnTotFindTask", "True") = "True" _
            Or ReadIni(IniFileName, "fsched", "blnTotFindTask", "True") = "False" Then
            chk일정.Checked = ReadIni(IniFileName, "fsched", "blnTotFindTask", "True")
        Else
            chk일정.Checked = True
            WriteIni(IniFileName, "fsched", "blnTotFindTask", "True")
        End If
        If ReadIni(IniFileName, "fsched", "blnTotFindTodo", "True") = "True" _
            Or ReadIni(IniFileName, "fsched", "blnTotFindTodo", "True") = "False" Then
            chk추진.Checked = ReadIni(IniFileName, "fsched", "blnTotFindTodo", "True")
        Else
            chk추진.Checked = True
            WriteIni(IniFileName, "fsched", "blnTotFindTodo", "True")
        End If
        If ReadIni(IniFileName, "fsched", "blnTotFindDayMemo", "False") = "True" _
           Or ReadIni(IniFileName, "fsched", "blnTotFindDayMemo", "False") = "False" Then
            chk일메모.Checked = ReadIni(IniFileName, "fsched", "blnTotFindDayMemo", "False")
        Else
            chk일메모.Checked = False
            WriteIni(IniFileName, "fsched", "blnTotFindDayMemo", "False")
        End If
        If ReadIni(IniFileName, "fsched", "blnTotFindMonthMemo", "False") = "True" _
          Or ReadIni(IniFileName, "fsched", "blnTotFindMonthMemo", "False") = "False" Then
            chk월메모.Checked = ReadIni(IniFileName, "fsched", "blnTotFindMonthMemo", "False")
        Else
            chk월메모.Checked = False
            WriteIni(IniFileName, "fsched", "blnTotFindMonthMemo", "False")
        End If
        If ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True") = "True" _
           Or ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True") = "False" Then
            Mnu검색내용한줄.Checked = ReadIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True")
        Else
            Mnu검색내용한줄.Checked = True
            WriteIni(IniFileName, "fsched", "blnTotFindDataOneLine", "True")
        End If
        If ReadIni(IniFileName, "fsched", "blnTotFindRepeatOneItem", "False") = "True" _
              Or ReadIni(IniFileName, "fsched", "blnTotFindRepeatOneItem", "False") = "False" Then
            Mnu반복일정한건.Checked = ReadIni(IniFileName, "fsched", "blnTotFindRepeatOneItem", "False")
        Else
            Mnu반복일정한건.Checked = False
            WriteIni(IniFileName, "fsched", "blnTotFindRepeatOneItem", "False")
        End If
        ' Missing, blank or any value other than "True" selects memo view; users can resize
        ' columns only in schedule view.
        If Trim(ReadIni(IniFileName, "fsched", "blnTotFindTaskShape", "")) = "True" Then
            Mnu일정형보기.Checked = True
            Mnu메모형보기.Checked = False
            GrdFind.AllowUserToResizeColumns = True
        Else
            Mnu메모형보기.Checked = True
            Mnu일정형보기.Checked = False
            GrdFind.AllowUserToResizeColumns = False
        End If
        ' The helper must exist before cmb카테고리조회 runs, because that method loads the combo through
        ' acmb.cmbLoad.
        acmb = New clsColorCombo(cmb일정카테고리)
        cmb카테고리조회()
        cmb일정카테고리.SelectedIndex = 0
        Me.WindowState = FormWindowState.Maximized

    End Sub
    ''' <summary>
    ''' The two fixed entries, "카테고리 전체" and "없음", are added only on the first row read, so they
    ''' appear only when the query returns at least one row. Rows with code "i0" are skipped; rows
    ''' i0, c1 and c2 give four entries: 전체, 없음, c1, c2.
    ''' </summary>
    Public Sub cmb카테고리조회()
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        cmb일정카테고리.Items.Clear()
        Dim Rs As OleDb.OleDbDataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
        Dim i As Int16 = 0
        ' The color and name arrays stay parallel, growing by one slot per entry, and both fixed
        ' entries take color "-1".
        Dim strColor(1) As String
        Dim strcombo(1) As String
        While Rs.Read()
            If i = 0 Then
                ReDim Preserve strColor(i)
                ReDim Preserve strcombo(i)
                strColor(i) = "-1"
                strcombo(i) = "카테고리 전체"
                i = i + 1
            End If
            If i = 1 Then
                ReDim Preserve strColor(i)
                ReDim Preserve strcombo(i)
                strColor(i) = "-1"
                strcombo(i) = "없음"
                i = i + 1
            End If
            If Rs("f_코드") <> "i0" Then
                ReDim Preserve strColor(i)
                ReDim Preserve strcombo(i)
                strColor(i) = Rs("f_카테고리색")
                strcombo(i) = Rs("f_이름")
                i = i + 1
            End If
        End While
        Rs.Close()
        acmb.cmbLoad(strColor, strcombo, cmb일정카테고리)
    End Sub
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        ' The search fills the grid first; columns are sized and shown only afterwards.
        Grd통합검색()
        GrdFind칼럼넓이와보이기()
        If txtFind.Visible = True Then
            txtFind.Focus()
        End If
    End Sub

End Class
