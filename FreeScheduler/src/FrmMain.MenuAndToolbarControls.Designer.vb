Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu도움말 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnuabout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TbtnAlarm As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TbtnHoliday As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TbtnFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbtnDaily As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TbtnWeekly As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbtnMonthly As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MMnu인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MMnu자료백업 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMnu일정추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMnu추진추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu월간보기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dtp알람계산용 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Tmr알람 As System.Windows.Forms.Timer
    Friend WithEvents Grd오늘알람 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FilterMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu주간보기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일간보기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dtpMainDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents imgL1 As System.Windows.Forms.ImageList
    Friend WithEvents MMnu자료복구 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 통합검색ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MMnu특기관리 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSlblLink As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TbtnBackup As System.Windows.Forms.ToolStripButton
    Friend WithEvents MMnu일메모 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMnu월메모 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMnu매일의알람 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tbtn인쇄 As System.Windows.Forms.ToolStripButton

End Class
