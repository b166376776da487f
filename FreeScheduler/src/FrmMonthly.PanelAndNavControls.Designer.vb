Partial Class FrmMonthly
    Inherits System.Windows.Forms.Form

    Friend WithEvents Mnu추진링크3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진글자굵게 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진내용한줄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu완료숨김 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlCategoryiLjung As System.Windows.Forms.Panel
    Friend WithEvents pnlCategoryHoliday As System.Windows.Forms.Panel
    Friend WithEvents lblCategoryiLju As System.Windows.Forms.Label
    Friend WithEvents lblCategoryHolid As System.Windows.Forms.Label
    Friend WithEvents pnlTodo As System.Windows.Forms.Panel
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents pnlMonthMemo As System.Windows.Forms.Panel
    Friend WithEvents lblMonthMe As System.Windows.Forms.Label
    Friend WithEvents pnlDayMemo As System.Windows.Forms.Panel
    Friend WithEvents lblDayMe As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chk완료 As System.Windows.Forms.CheckBox
    Friend WithEvents chk미완료 As System.Windows.Forms.CheckBox
    Friend WithEvents picHolidayAll As System.Windows.Forms.PictureBox
    Friend WithEvents piciLjungAll As System.Windows.Forms.PictureBox
    Friend WithEvents pnlDtpMonth As System.Windows.Forms.Panel
    Friend WithEvents DtpMdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn오늘로 As System.Windows.Forms.Button
    Friend WithEvents btn다음달 As System.Windows.Forms.Button
    Friend WithEvents btn이전달 As System.Windows.Forms.Button
    Friend WithEvents picLeftHide As System.Windows.Forms.PictureBox
    Friend WithEvents picTopHide As System.Windows.Forms.PictureBox
    Friend WithEvents mnuLeftHide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblGrdCellTooltip As System.Windows.Forms.Label
    Friend WithEvents ToolTipGita As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTipCell As System.Windows.Forms.ToolTip
    Friend WithEvents mnuDayWordWrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMonthWordWrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu토일칸넓이 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu토일칸_동일 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu토일칸1_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu토일칸1_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu토일칸_숨김 As System.Windows.Forms.ToolStripMenuItem
End Class
