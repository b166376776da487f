Partial Class frmMemo
    Inherits System.Windows.Forms.Form


    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents lbl제목 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents LblColor As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btn일반모드 As System.Windows.Forms.Button
    Friend WithEvents btn검색모드 As System.Windows.Forms.Button
    Friend WithEvents CMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu새메모 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu새폴더 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu이름변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu선택항목삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tls자동줄바꿈안함 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tls기호넣기 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Cmu메모란 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 잘라내기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 복사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu저장 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu시간넣기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu기호넣기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu메모인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 찾기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄바꾸지않음ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTF저장ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 들여쓰기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 내어쓰기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents 재실행ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents chk암호화 As CheckBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Mnu최상위폴더이동 As ToolStripMenuItem
    Friend WithEvents Mnutxt새메모 As ToolStripMenuItem
    Friend WithEvents Mnutxt새폴더 As ToolStripMenuItem
    Friend WithEvents 복사서식포함ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Mnu검색모드 As ToolStripMenuItem
    Friend WithEvents Mnu일반모드 As ToolStripMenuItem
    Friend WithEvents chk암호인증 As CheckBox
    Friend WithEvents lbl보호중 As Label
End Class
