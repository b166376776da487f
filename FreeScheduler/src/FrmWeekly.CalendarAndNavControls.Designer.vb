Partial Class FrmWeekly
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtMonthMemo As TextBox
    Friend WithEvents Pnlcalen As Panel
    Friend WithEvents spcWeekly2 As SplitContainer
    Friend WithEvents PnlCal As Panel
    Friend WithEvents WeekCalen As MonthCalendar
    Friend WithEvents pnlSelect As Panel
    Friend WithEvents btn이전주 As Button
    Friend WithEvents btn다음주 As Button
    Friend WithEvents btn오늘 As Button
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
    Friend WithEvents spcWeekly1 As SplitContainer
    Friend WithEvents Tmr주간특기알람임시 As Timer
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents mnuWeekNum As ToolStripMenuItem
    Friend WithEvents mnuStartSunday As ToolStripMenuItem
    Friend WithEvents rbtnW1 As RadioButton
    Friend WithEvents rbtnW4 As RadioButton
    Friend WithEvents rbtnW3 As RadioButton
    Friend WithEvents rbtnW2 As RadioButton
    Friend WithEvents Mnu토일칸넓이 As ToolStripMenuItem
    Friend WithEvents Mnu토일칸_동일 As ToolStripMenuItem
    Friend WithEvents Mnu토일칸1_2 As ToolStripMenuItem
    Friend WithEvents Mnu토일칸1_3 As ToolStripMenuItem
    Friend WithEvents Mnu토일칸_숨김 As ToolStripMenuItem
End Class
