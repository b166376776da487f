Partial Class FrmMonthly
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CMU월간보기 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu일정추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정수정 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu완료표시 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu링크연결 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu링크1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu링크2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu링크3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu링크4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu링크5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu글자굵게 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu선택일인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu내용한줄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMU월간달력 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu이동오늘 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu이동이전달 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu이동다음달 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu이동이전해 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu이동다음해 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu일별화면이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정복사 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu일정이동및복사 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tmr월간특기알람임시 As System.Windows.Forms.Timer
    Friend WithEvents spcMonth1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Pnlcalen As System.Windows.Forms.Panel
    Friend WithEvents MnuScreenPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spcMonth2 As System.Windows.Forms.SplitContainer
    Friend WithEvents PnlCal As System.Windows.Forms.Panel
    Friend WithEvents txtMonthMemo As System.Windows.Forms.TextBox
    Friend WithEvents txtDayMemo As System.Windows.Forms.TextBox
    Friend WithEvents GrdCategoryiLjung As System.Windows.Forms.DataGridView
    Friend WithEvents 체크 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents na As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdCategoryHoliday As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
