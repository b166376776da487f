Partial Class frmJusoMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents Mnu선택일정삭제 As ToolStripMenuItem
    Friend WithEvents tmrClick As Timer
    Friend WithEvents Mnu선택일정인쇄 As ToolStripMenuItem
    Friend WithEvents Mnu상세검색 As ToolStripMenuItem
    Friend WithEvents Mnu엑셀출력 As ToolStripMenuItem
    Friend WithEvents Mnu라벨인쇄 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Mnu항목이름변경 As ToolStripMenuItem
    Friend WithEvents Mnu항목위치변경 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Mnu주소록명변경 As ToolStripMenuItem
    Friend WithEvents Mnu주소록옵션 As ToolStripMenuItem
    Friend WithEvents Mnu엑셀자료가져오기 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents Mnu선택주소록2그룹변경 As ToolStripMenuItem
    Friend WithEvents gbExtend As GroupBox
    Friend WithEvents chkRightExtend As CheckBox
    Friend WithEvents chkLeftExtend As CheckBox
    Friend WithEvents picRightExtend As PictureBox
    Friend WithEvents picLeftExtend As PictureBox
    Friend WithEvents ToolTipCell As ToolTip
    Friend WithEvents txt검색2 As TextBox
    Friend WithEvents pnlWeb As Panel
    Friend WithEvents WebBrowserJusoAll As WebBrowser
    Friend WithEvents WebBrowserJusoOnce As WebBrowser
    Friend WithEvents TxtFilter As TextBox
    Friend WithEvents PicFilter As PictureBox
    Friend WithEvents TmrTxtFilterChangeDelay As Timer
    Friend WithEvents Chk6Month As CheckBox
    Friend WithEvents Pnl메모 As Panel
    Friend WithEvents txt메모 As RichTextBox
    Friend WithEvents pnl메모2 As Panel
    Friend WithEvents txt메모2 As RichTextBox
    Friend WithEvents Cmu주소록메모1 As ContextMenuStrip
    Friend WithEvents TSM잘라내기1 As ToolStripMenuItem
    Friend WithEvents TSM복사1 As ToolStripMenuItem
    Friend WithEvents TSM붙여넣기1 As ToolStripMenuItem
    Friend WithEvents Cmu주소록메모2 As ContextMenuStrip
    Friend WithEvents TSM잘라내기2 As ToolStripMenuItem
    Friend WithEvents TSM복사2 As ToolStripMenuItem
    Friend WithEvents TSM붙여넣기2 As ToolStripMenuItem
End Class
