Partial Class FrmMonthly
    Inherits System.Windows.Forms.Form


    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdTodo As System.Windows.Forms.DataGridView
    Friend WithEvents spcMonth3 As System.Windows.Forms.SplitContainer
    Friend WithEvents spcMonth4 As System.Windows.Forms.SplitContainer
    Friend WithEvents spcMonth5 As System.Windows.Forms.SplitContainer
    Friend WithEvents spcMonth6 As System.Windows.Forms.SplitContainer
    Friend WithEvents MnuLunarView As ToolStripMenuItem
    Friend WithEvents MnuTimeView As ToolStripMenuItem
    Friend WithEvents pnlSelect As Panel
    Friend WithEvents picCategoryiLjung As PictureBox
    Friend WithEvents pinCategoryHoliday As PictureBox
    Friend WithEvents picTodo As PictureBox
    Friend WithEvents picMonthMemo As PictureBox
    Friend WithEvents picDayMemo As PictureBox
    Friend WithEvents chkCategoriHoliday As CheckBox
    Friend WithEvents chkTodo As CheckBox
    Friend WithEvents chkMonthMemo As CheckBox
    Friend WithEvents chkDayMemo As CheckBox
    Friend WithEvents chkCategoryiLjung As CheckBox
    Friend WithEvents Cmu월메모 As ContextMenuStrip
    Friend WithEvents Mnu월메모추가 As ToolStripMenuItem
    Friend WithEvents Mnu월메모삭제 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents Mnu월메모인쇄 As ToolStripMenuItem
    Friend WithEvents Cmu일메모 As ContextMenuStrip
    Friend WithEvents Mnu일메모추가 As ToolStripMenuItem
    Friend WithEvents Mnu일메모삭제 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents Mnu일메모인쇄 As ToolStripMenuItem
    Friend WithEvents MnuDayMemoScrollBar As ToolStripMenuItem
    Friend WithEvents MnuMonthMemoScrollBar As ToolStripMenuItem
    Friend WithEvents CMU추진 As ContextMenuStrip
    Friend WithEvents Mnu추진추가 As ToolStripMenuItem
    Friend WithEvents Mnu추진수정 As ToolStripMenuItem
    Friend WithEvents Mnu추진삭제 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents Mnu추진완료표시 As ToolStripMenuItem
    Friend WithEvents Mnu추진사항인쇄 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents Mnu추진링크연결 As ToolStripMenuItem
    Friend WithEvents Mnu추진링크1 As ToolStripMenuItem
    Friend WithEvents Mnu추진링크2 As ToolStripMenuItem
End Class
