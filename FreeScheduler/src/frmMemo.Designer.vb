Partial Class frmMemo
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드1")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드2")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드0", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드4")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드5")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드3", New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode5})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SpCon = New System.Windows.Forms.SplitContainer()
        Me.GrdTitle = New System.Windows.Forms.DataGridView()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.CMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu새폴더 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu새메모 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu이름변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu최상위폴더이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu선택항목삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lbl보호중 = New System.Windows.Forms.Label()
        Me.rtxtMemo = New System.Windows.Forms.RichTextBox()
        Me.Cmu메모란 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.잘라내기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.복사서식포함ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu저장 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu메모인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu시간넣기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu기호넣기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.찾기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.줄바꾸지않음ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTF저장ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.들여쓰기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.내어쓰기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.재실행ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnutxt새메모 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnutxt새폴더 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색모드 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일반모드 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TS1 = New System.Windows.Forms.ToolStrip()
        Me.tlsSave = New System.Windows.Forms.ToolStripButton()
        Me.tlsPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsCut = New System.Windows.Forms.ToolStripButton()
        Me.tlsCopy = New System.Windows.Forms.ToolStripButton()
        Me.tlsPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsUndo = New System.Windows.Forms.ToolStripButton()
        Me.tlsRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsFind = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tls자동줄바꿈안함 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlsTime = New System.Windows.Forms.ToolStripLabel()
        Me.tlsIncIndent = New System.Windows.Forms.ToolStripButton()
        Me.tlsDecIndent = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsDateTime = New System.Windows.Forms.ToolStripButton()
        Me.tls기호넣기 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsRtfSave = New System.Windows.Forms.ToolStripButton()
        Me.tlsOption = New System.Windows.Forms.ToolStripButton()
        Me.tlsRefresh = New System.Windows.Forms.ToolStripButton()
        Me.TS2 = New System.Windows.Forms.ToolStrip()
        Me.tlsFontName = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsFontSize = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsFontColor = New System.Windows.Forms.ToolStripButton()
        Me.tlsBold = New System.Windows.Forms.ToolStripButton()
        Me.tlsitalic = New System.Windows.Forms.ToolStripButton()
        Me.tlsUnderline = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsLeftAlign = New System.Windows.Forms.ToolStripButton()
        Me.tlsCenterAlign = New System.Windows.Forms.ToolStripButton()
        Me.tlsRightAlign = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsBullets = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.tbtnNewFolder = New System.Windows.Forms.ToolStripButton()
        Me.tbtnNewmemo = New System.Windows.Forms.ToolStripButton()
        Me.tbtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.lbl제목 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.LblColor = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.btn일반모드 = New System.Windows.Forms.Button()
        Me.btn검색모드 = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.chk암호화 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk암호인증 = New System.Windows.Forms.CheckBox()
        Me.txtFindMemoid = New System.Windows.Forms.TextBox()
        Me.pnlWeb = New System.Windows.Forms.Panel()
        Me.WebBrowserMemoAll = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserMemoOnce = New System.Windows.Forms.WebBrowser()
        Me.Panel1.SuspendLayout()
        CType(Me.SpCon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SpCon.Panel1.SuspendLayout()
        Me.SpCon.Panel2.SuspendLayout()
        Me.SpCon.SuspendLayout()
        CType(Me.GrdTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuStrip1.SuspendLayout()
        Me.Cmu메모란.SuspendLayout()
        Me.TS1.SuspendLayout()
        Me.TS2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.pnlWeb.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SpCon)
        Me.Panel1.Location = New System.Drawing.Point(6, 90)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(666, 423)
        Me.Panel1.TabIndex = 0
        '
        'SpCon
        '
        Me.SpCon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpCon.Location = New System.Drawing.Point(0, 0)
        Me.SpCon.Name = "SpCon"
        '
        'SpCon.Panel1
        '
        Me.SpCon.Panel1.Controls.Add(Me.GrdTitle)
        Me.SpCon.Panel1.Controls.Add(Me.TreeView1)
        '
        'SpCon.Panel2
        '
        Me.SpCon.Panel2.Controls.Add(Me.lbl보호중)
        Me.SpCon.Panel2.Controls.Add(Me.rtxtMemo)
        Me.SpCon.Size = New System.Drawing.Size(666, 423)
        Me.SpCon.SplitterDistance = 222
        Me.SpCon.TabIndex = 0
        '
        'GrdTitle
        '
        Me.GrdTitle.AllowUserToAddRows = False
        Me.GrdTitle.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTitle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdTitle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdTitle.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdTitle.Location = New System.Drawing.Point(20, 276)
        Me.GrdTitle.Name = "GrdTitle"
        Me.GrdTitle.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTitle.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GrdTitle.RowTemplate.Height = 23
        Me.GrdTitle.Size = New System.Drawing.Size(126, 51)
        Me.GrdTitle.TabIndex = 1
        Me.GrdTitle.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.AllowDrop = True
        Me.TreeView1.ContextMenuStrip = Me.CMenuStrip1
        Me.TreeView1.HideSelection = False
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(3, 6)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "노드1"
        TreeNode1.Text = "노드1"
        TreeNode2.Name = "노드2"
        TreeNode2.Text = "노드2"
        TreeNode3.Name = "노드0"
        TreeNode3.Text = "노드0"
        TreeNode4.Name = "노드4"
        TreeNode4.Text = "노드4"
        TreeNode5.Name = "노드5"
        TreeNode5.Text = "노드5"
        TreeNode6.Name = "노드3"
        TreeNode6.Text = "노드3"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode6})
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(201, 166)
        Me.TreeView1.TabIndex = 0
        '
        'CMenuStrip1
        '
        Me.CMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu새폴더, Me.Mnu새메모, Me.ToolStripSeparator4, Me.Mnu이름변경, Me.Mnu최상위폴더이동, Me.ToolStripSeparator5, Me.Mnu선택항목삭제})
        Me.CMenuStrip1.Name = "CMenuStrip1"
        Me.CMenuStrip1.Size = New System.Drawing.Size(231, 126)
        '
        'Mnu새폴더
        '
        Me.Mnu새폴더.Name = "Mnu새폴더"
        Me.Mnu새폴더.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.Mnu새폴더.Size = New System.Drawing.Size(230, 22)
        Me.Mnu새폴더.Text = "새 폴더 만들기(&N)"
        '
        'Mnu새메모
        '
        Me.Mnu새메모.Name = "Mnu새메모"
        Me.Mnu새메모.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.Mnu새메모.Size = New System.Drawing.Size(230, 22)
        Me.Mnu새메모.Text = "새 메모 만들기(&M)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(227, 6)
        '
        'Mnu이름변경
        '
        Me.Mnu이름변경.Name = "Mnu이름변경"
        Me.Mnu이름변경.Size = New System.Drawing.Size(230, 22)
        Me.Mnu이름변경.Text = "선택 항목 이름변경(&R)"
        '
        'Mnu최상위폴더이동
        '
        Me.Mnu최상위폴더이동.Name = "Mnu최상위폴더이동"
        Me.Mnu최상위폴더이동.Size = New System.Drawing.Size(230, 22)
        Me.Mnu최상위폴더이동.Text = "선택폴더 최상위 폴더로 이동"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(227, 6)
        '
        'Mnu선택항목삭제
        '
        Me.Mnu선택항목삭제.Name = "Mnu선택항목삭제"
        Me.Mnu선택항목삭제.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.Mnu선택항목삭제.Size = New System.Drawing.Size(230, 22)
        Me.Mnu선택항목삭제.Text = "선택 항목 삭제(&D)"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Grape Folder2.ico")
        Me.ImageList1.Images.SetKeyName(1, "Grape Folder.ico")
        Me.ImageList1.Images.SetKeyName(2, "Note.ico")
        Me.ImageList1.Images.SetKeyName(3, "Write2.ico")
        '
        'lbl보호중
        '
        Me.lbl보호중.AutoSize = True
        Me.lbl보호중.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl보호중.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl보호중.ForeColor = System.Drawing.Color.Red
        Me.lbl보호중.Location = New System.Drawing.Point(12, 24)
        Me.lbl보호중.Name = "lbl보호중"
        Me.lbl보호중.Size = New System.Drawing.Size(410, 42)
        Me.lbl보호중.TabIndex = 1
        Me.lbl보호중.Text = "암호로 보호된 메모입니다. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이 글을 클릭해 다시 암호를 확인하세요."
        Me.lbl보호중.Visible = False
        '
        'rtxtMemo
        '
        Me.rtxtMemo.ContextMenuStrip = Me.Cmu메모란
        Me.rtxtMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtxtMemo.EnableAutoDragDrop = True
        Me.rtxtMemo.HideSelection = False
        Me.rtxtMemo.Location = New System.Drawing.Point(0, 0)
        Me.rtxtMemo.Name = "rtxtMemo"
        Me.rtxtMemo.Size = New System.Drawing.Size(440, 423)
        Me.rtxtMemo.TabIndex = 0
        Me.rtxtMemo.Text = ""
        '
        'Cmu메모란
        '
        Me.Cmu메모란.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.잘라내기ToolStripMenuItem, Me.복사ToolStripMenuItem, Me.복사서식포함ToolStripMenuItem, Me.붙여넣기ToolStripMenuItem, Me.Mnu저장, Me.ToolStripSeparator14, Me.Mnu메모인쇄, Me.Mnu시간넣기, Me.Mnu기호넣기, Me.찾기ToolStripMenuItem, Me.줄바꾸지않음ToolStripMenuItem, Me.RTF저장ToolStripMenuItem, Me.들여쓰기ToolStripMenuItem, Me.내어쓰기ToolStripMenuItem, Me.재실행ToolStripMenuItem, Me.Mnutxt새메모, Me.Mnutxt새폴더, Me.Mnu검색모드, Me.Mnu일반모드})
        Me.Cmu메모란.Name = "CMU일정"
        Me.Cmu메모란.Size = New System.Drawing.Size(220, 406)
        '
        '잘라내기ToolStripMenuItem
        '
        Me.잘라내기ToolStripMenuItem.Name = "잘라내기ToolStripMenuItem"
        Me.잘라내기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.잘라내기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.잘라내기ToolStripMenuItem.Text = "잘라내기(&X)"
        '
        '복사ToolStripMenuItem
        '
        Me.복사ToolStripMenuItem.Name = "복사ToolStripMenuItem"
        Me.복사ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.복사ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.복사ToolStripMenuItem.Text = "복사(&C)"
        '
        '복사서식포함ToolStripMenuItem
        '
        Me.복사서식포함ToolStripMenuItem.Name = "복사서식포함ToolStripMenuItem"
        Me.복사서식포함ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.복사서식포함ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.복사서식포함ToolStripMenuItem.Text = "복사(서식포함)"
        '
        '붙여넣기ToolStripMenuItem
        '
        Me.붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        Me.붙여넣기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.붙여넣기ToolStripMenuItem.Text = "붙여넣기(&V)"
        '
        'Mnu저장
        '
        Me.Mnu저장.Image = Global.FreeScheduler.My.Resources.Resources.rtfsave1
        Me.Mnu저장.Name = "Mnu저장"
        Me.Mnu저장.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Mnu저장.Size = New System.Drawing.Size(219, 22)
        Me.Mnu저장.Text = "저장(&S)"
        Me.Mnu저장.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(216, 6)
        '
        'Mnu메모인쇄
        '
        Me.Mnu메모인쇄.Image = Global.FreeScheduler.My.Resources.Resources.print
        Me.Mnu메모인쇄.Name = "Mnu메모인쇄"
        Me.Mnu메모인쇄.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.Mnu메모인쇄.Size = New System.Drawing.Size(219, 22)
        Me.Mnu메모인쇄.Text = "메모 인쇄"
        '
        'Mnu시간넣기
        '
        Me.Mnu시간넣기.Image = Global.FreeScheduler.My.Resources.Resources.Clock
        Me.Mnu시간넣기.Name = "Mnu시간넣기"
        Me.Mnu시간넣기.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.Mnu시간넣기.Size = New System.Drawing.Size(219, 22)
        Me.Mnu시간넣기.Text = "시간넣기(&S)"
        '
        'Mnu기호넣기
        '
        Me.Mnu기호넣기.Name = "Mnu기호넣기"
        Me.Mnu기호넣기.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.Mnu기호넣기.Size = New System.Drawing.Size(219, 22)
        Me.Mnu기호넣기.Text = "기호넣기(&G)"
        '
        '찾기ToolStripMenuItem
        '
        Me.찾기ToolStripMenuItem.Name = "찾기ToolStripMenuItem"
        Me.찾기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.찾기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.찾기ToolStripMenuItem.Text = "찾기"
        Me.찾기ToolStripMenuItem.Visible = False
        '
        '줄바꾸지않음ToolStripMenuItem
        '
        Me.줄바꾸지않음ToolStripMenuItem.Name = "줄바꾸지않음ToolStripMenuItem"
        Me.줄바꾸지않음ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.줄바꾸지않음ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.줄바꾸지않음ToolStripMenuItem.Text = "줄바꾸지않음"
        Me.줄바꾸지않음ToolStripMenuItem.Visible = False
        '
        'RTF저장ToolStripMenuItem
        '
        Me.RTF저장ToolStripMenuItem.Name = "RTF저장ToolStripMenuItem"
        Me.RTF저장ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RTF저장ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.RTF저장ToolStripMenuItem.Text = "RTF저장"
        Me.RTF저장ToolStripMenuItem.Visible = False
        '
        '들여쓰기ToolStripMenuItem
        '
        Me.들여쓰기ToolStripMenuItem.Name = "들여쓰기ToolStripMenuItem"
        Me.들여쓰기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.들여쓰기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.들여쓰기ToolStripMenuItem.Text = "들여쓰기"
        Me.들여쓰기ToolStripMenuItem.Visible = False
        '
        '내어쓰기ToolStripMenuItem
        '
        Me.내어쓰기ToolStripMenuItem.Name = "내어쓰기ToolStripMenuItem"
        Me.내어쓰기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.내어쓰기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.내어쓰기ToolStripMenuItem.Text = "내어쓰기"
        Me.내어쓰기ToolStripMenuItem.Visible = False
        '
        '재실행ToolStripMenuItem
        '
        Me.재실행ToolStripMenuItem.Name = "재실행ToolStripMenuItem"
        Me.재실행ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.재실행ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.재실행ToolStripMenuItem.Text = "재실행"
        Me.재실행ToolStripMenuItem.Visible = False
        '
        'Mnutxt새메모
        '
        Me.Mnutxt새메모.Name = "Mnutxt새메모"
        Me.Mnutxt새메모.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.Mnutxt새메모.Size = New System.Drawing.Size(219, 22)
        Me.Mnutxt새메모.Text = "새메모"
        Me.Mnutxt새메모.Visible = False
        '
        'Mnutxt새폴더
        '
        Me.Mnutxt새폴더.Name = "Mnutxt새폴더"
        Me.Mnutxt새폴더.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.Mnutxt새폴더.Size = New System.Drawing.Size(219, 22)
        Me.Mnutxt새폴더.Text = "새폴더"
        Me.Mnutxt새폴더.Visible = False
        '
        'Mnu검색모드
        '
        Me.Mnu검색모드.Name = "Mnu검색모드"
        Me.Mnu검색모드.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.Mnu검색모드.Size = New System.Drawing.Size(219, 22)
        Me.Mnu검색모드.Text = "검색모드"
        Me.Mnu검색모드.Visible = False
        '
        'Mnu일반모드
        '
        Me.Mnu일반모드.Name = "Mnu일반모드"
        Me.Mnu일반모드.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.Mnu일반모드.Size = New System.Drawing.Size(219, 22)
        Me.Mnu일반모드.Text = "일반모드"
        Me.Mnu일반모드.Visible = False
        '
        'TS1
        '
        Me.TS1.AutoSize = False
        Me.TS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsSave, Me.tlsPrint, Me.ToolStripSeparator7, Me.tlsCut, Me.tlsCopy, Me.tlsPaste, Me.ToolStripSeparator8, Me.tlsUndo, Me.tlsRedo, Me.ToolStripSeparator13, Me.tlsFind, Me.ToolStripSeparator9, Me.tls자동줄바꿈안함, Me.ToolStripSeparator11, Me.TlsTime, Me.tlsIncIndent, Me.tlsDecIndent, Me.ToolStripSeparator10, Me.tlsDateTime, Me.tls기호넣기, Me.ToolStripSeparator12, Me.tlsRtfSave, Me.tlsOption, Me.tlsRefresh})
        Me.TS1.Location = New System.Drawing.Point(0, 0)
        Me.TS1.Name = "TS1"
        Me.TS1.Size = New System.Drawing.Size(835, 31)
        Me.TS1.TabIndex = 4
        Me.TS1.Text = "ToolStrip1"
        '
        'tlsSave
        '
        Me.tlsSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsSave.Image = CType(resources.GetObject("tlsSave.Image"), System.Drawing.Image)
        Me.tlsSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsSave.Name = "tlsSave"
        Me.tlsSave.Size = New System.Drawing.Size(23, 28)
        Me.tlsSave.Text = "Save"
        Me.tlsSave.ToolTipText = "현재 메모 저장(Ctrl + S)"
        '
        'tlsPrint
        '
        Me.tlsPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsPrint.Image = CType(resources.GetObject("tlsPrint.Image"), System.Drawing.Image)
        Me.tlsPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsPrint.Name = "tlsPrint"
        Me.tlsPrint.Size = New System.Drawing.Size(23, 28)
        Me.tlsPrint.Text = "Print"
        Me.tlsPrint.ToolTipText = "미리보기 후 인쇄합니다.(Ctrl + P)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        '
        'tlsCut
        '
        Me.tlsCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsCut.Image = CType(resources.GetObject("tlsCut.Image"), System.Drawing.Image)
        Me.tlsCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsCut.Name = "tlsCut"
        Me.tlsCut.Size = New System.Drawing.Size(23, 28)
        Me.tlsCut.Text = "Cut"
        Me.tlsCut.ToolTipText = "잘라내기(Ctrl + X)"
        '
        'tlsCopy
        '
        Me.tlsCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsCopy.Image = CType(resources.GetObject("tlsCopy.Image"), System.Drawing.Image)
        Me.tlsCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsCopy.Name = "tlsCopy"
        Me.tlsCopy.Size = New System.Drawing.Size(23, 28)
        Me.tlsCopy.Text = "Copy"
        Me.tlsCopy.ToolTipText = "복사하기(Ctrl + C)"
        '
        'tlsPaste
        '
        Me.tlsPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsPaste.Image = CType(resources.GetObject("tlsPaste.Image"), System.Drawing.Image)
        Me.tlsPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsPaste.Name = "tlsPaste"
        Me.tlsPaste.Size = New System.Drawing.Size(23, 28)
        Me.tlsPaste.Text = "Paste"
        Me.tlsPaste.ToolTipText = "붙여넣기(Ctrl + V)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 31)
        '
        'tlsUndo
        '
        Me.tlsUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsUndo.Image = CType(resources.GetObject("tlsUndo.Image"), System.Drawing.Image)
        Me.tlsUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsUndo.Name = "tlsUndo"
        Me.tlsUndo.Size = New System.Drawing.Size(23, 28)
        Me.tlsUndo.Text = "Undo"
        Me.tlsUndo.ToolTipText = "실행취소(Ctrl + Z)"
        '
        'tlsRedo
        '
        Me.tlsRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsRedo.Image = CType(resources.GetObject("tlsRedo.Image"), System.Drawing.Image)
        Me.tlsRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsRedo.Name = "tlsRedo"
        Me.tlsRedo.Size = New System.Drawing.Size(23, 28)
        Me.tlsRedo.Text = "ToolStripButton14"
        Me.tlsRedo.ToolTipText = "재실행(Ctrl + R)"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 31)
        '
        'tlsFind
        '
        Me.tlsFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsFind.Image = CType(resources.GetObject("tlsFind.Image"), System.Drawing.Image)
        Me.tlsFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsFind.Name = "tlsFind"
        Me.tlsFind.Size = New System.Drawing.Size(23, 28)
        Me.tlsFind.Text = "Find"
        Me.tlsFind.ToolTipText = "찾기(Ctrl + F)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 31)
        '
        'tls자동줄바꿈안함
        '
        Me.tls자동줄바꿈안함.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tls자동줄바꿈안함.Image = CType(resources.GetObject("tls자동줄바꿈안함.Image"), System.Drawing.Image)
        Me.tls자동줄바꿈안함.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tls자동줄바꿈안함.Name = "tls자동줄바꿈안함"
        Me.tls자동줄바꿈안함.Size = New System.Drawing.Size(23, 28)
        Me.tls자동줄바꿈안함.Text = "ToolStripButton1"
        Me.tls자동줄바꿈안함.ToolTipText = "자동줄바꿈을 하지 않습니다.(Ctrl + W)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 31)
        '
        'TlsTime
        '
        Me.TlsTime.Name = "TlsTime"
        Me.TlsTime.Size = New System.Drawing.Size(0, 28)
        Me.TlsTime.ToolTipText = "Date.Now.ToShorDateString"
        '
        'tlsIncIndent
        '
        Me.tlsIncIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsIncIndent.Image = CType(resources.GetObject("tlsIncIndent.Image"), System.Drawing.Image)
        Me.tlsIncIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsIncIndent.Name = "tlsIncIndent"
        Me.tlsIncIndent.Size = New System.Drawing.Size(23, 28)
        Me.tlsIncIndent.Text = "Increase Indent"
        Me.tlsIncIndent.ToolTipText = "내어쓰기(Ctrl + I)"
        '
        'tlsDecIndent
        '
        Me.tlsDecIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsDecIndent.DoubleClickEnabled = True
        Me.tlsDecIndent.Image = CType(resources.GetObject("tlsDecIndent.Image"), System.Drawing.Image)
        Me.tlsDecIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsDecIndent.Name = "tlsDecIndent"
        Me.tlsDecIndent.Size = New System.Drawing.Size(23, 28)
        Me.tlsDecIndent.Text = "Decrease Indent"
        Me.tlsDecIndent.ToolTipText = "들여쓰기(Ctrl + J)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        '
        'tlsDateTime
        '
        Me.tlsDateTime.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsDateTime.Image = CType(resources.GetObject("tlsDateTime.Image"), System.Drawing.Image)
        Me.tlsDateTime.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsDateTime.Name = "tlsDateTime"
        Me.tlsDateTime.Size = New System.Drawing.Size(23, 28)
        Me.tlsDateTime.Text = "Date/Time"
        Me.tlsDateTime.ToolTipText = "날짜와 시간넣기(Ctrl + T)"
        '
        'tls기호넣기
        '
        Me.tls기호넣기.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tls기호넣기.Image = CType(resources.GetObject("tls기호넣기.Image"), System.Drawing.Image)
        Me.tls기호넣기.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tls기호넣기.Name = "tls기호넣기"
        Me.tls기호넣기.Size = New System.Drawing.Size(23, 28)
        Me.tls기호넣기.Text = "ToolStripButton1"
        Me.tls기호넣기.ToolTipText = "기호 넣기(Ctrl + G)"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 31)
        '
        'tlsRtfSave
        '
        Me.tlsRtfSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsRtfSave.Image = CType(resources.GetObject("tlsRtfSave.Image"), System.Drawing.Image)
        Me.tlsRtfSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsRtfSave.Name = "tlsRtfSave"
        Me.tlsRtfSave.Size = New System.Drawing.Size(23, 28)
        Me.tlsRtfSave.Text = "ToolStripButton9"
        Me.tlsRtfSave.ToolTipText = "RTF파일로 저장(Ctrl + Alt + R)"
        '
        'tlsOption
        '
        Me.tlsOption.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsOption.Image = CType(resources.GetObject("tlsOption.Image"), System.Drawing.Image)
        Me.tlsOption.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsOption.Name = "tlsOption"
        Me.tlsOption.Size = New System.Drawing.Size(23, 28)
        Me.tlsOption.Text = "ToolStripButton10"
        Me.tlsOption.ToolTipText = "옵션(Ctrl + O)"
        Me.tlsOption.Visible = False
        '
        'tlsRefresh
        '
        Me.tlsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsRefresh.Image = CType(resources.GetObject("tlsRefresh.Image"), System.Drawing.Image)
        Me.tlsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsRefresh.Name = "tlsRefresh"
        Me.tlsRefresh.Size = New System.Drawing.Size(23, 28)
        Me.tlsRefresh.Text = "새로고침(F5)"
        '
        'TS2
        '
        Me.TS2.AutoSize = False
        Me.TS2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsFontName, Me.ToolStripSeparator36, Me.tlsFontSize, Me.ToolStripSeparator1, Me.tlsFontColor, Me.tlsBold, Me.tlsitalic, Me.tlsUnderline, Me.ToolStripSeparator2, Me.tlsLeftAlign, Me.tlsCenterAlign, Me.tlsRightAlign, Me.ToolStripSeparator3, Me.tlsBullets})
        Me.TS2.Location = New System.Drawing.Point(0, 31)
        Me.TS2.Name = "TS2"
        Me.TS2.Size = New System.Drawing.Size(835, 31)
        Me.TS2.TabIndex = 5
        Me.TS2.Text = "ToolStrip2"
        '
        'tlsFontName
        '
        Me.tlsFontName.AutoSize = False
        Me.tlsFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tlsFontName.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tlsFontName.Name = "tlsFontName"
        Me.tlsFontName.Size = New System.Drawing.Size(120, 23)
        Me.tlsFontName.ToolTipText = "글자체"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(6, 31)
        '
        'tlsFontSize
        '
        Me.tlsFontSize.AutoSize = False
        Me.tlsFontSize.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tlsFontSize.Name = "tlsFontSize"
        Me.tlsFontSize.Size = New System.Drawing.Size(35, 23)
        Me.tlsFontSize.ToolTipText = "글자 크기"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tlsFontColor
        '
        Me.tlsFontColor.BackColor = System.Drawing.SystemColors.Control
        Me.tlsFontColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsFontColor.Image = CType(resources.GetObject("tlsFontColor.Image"), System.Drawing.Image)
        Me.tlsFontColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsFontColor.Name = "tlsFontColor"
        Me.tlsFontColor.Size = New System.Drawing.Size(23, 28)
        Me.tlsFontColor.Text = "Change Font Size"
        Me.tlsFontColor.ToolTipText = "글자색"
        '
        'tlsBold
        '
        Me.tlsBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsBold.Image = CType(resources.GetObject("tlsBold.Image"), System.Drawing.Image)
        Me.tlsBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsBold.Name = "tlsBold"
        Me.tlsBold.Size = New System.Drawing.Size(23, 28)
        Me.tlsBold.Text = "Make Text Bold"
        Me.tlsBold.ToolTipText = "글자 굵기"
        '
        'tlsitalic
        '
        Me.tlsitalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsitalic.Image = CType(resources.GetObject("tlsitalic.Image"), System.Drawing.Image)
        Me.tlsitalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsitalic.Name = "tlsitalic"
        Me.tlsitalic.Size = New System.Drawing.Size(23, 28)
        Me.tlsitalic.Text = "이탤리체"
        '
        'tlsUnderline
        '
        Me.tlsUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsUnderline.Image = CType(resources.GetObject("tlsUnderline.Image"), System.Drawing.Image)
        Me.tlsUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsUnderline.Name = "tlsUnderline"
        Me.tlsUnderline.Size = New System.Drawing.Size(23, 28)
        Me.tlsUnderline.Text = "밑줄"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tlsLeftAlign
        '
        Me.tlsLeftAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsLeftAlign.Image = CType(resources.GetObject("tlsLeftAlign.Image"), System.Drawing.Image)
        Me.tlsLeftAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsLeftAlign.Name = "tlsLeftAlign"
        Me.tlsLeftAlign.Size = New System.Drawing.Size(23, 28)
        Me.tlsLeftAlign.Text = "좌측정렬"
        '
        'tlsCenterAlign
        '
        Me.tlsCenterAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsCenterAlign.Image = CType(resources.GetObject("tlsCenterAlign.Image"), System.Drawing.Image)
        Me.tlsCenterAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsCenterAlign.Name = "tlsCenterAlign"
        Me.tlsCenterAlign.Size = New System.Drawing.Size(23, 28)
        Me.tlsCenterAlign.Text = "가운데 정렬"
        '
        'tlsRightAlign
        '
        Me.tlsRightAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsRightAlign.Image = CType(resources.GetObject("tlsRightAlign.Image"), System.Drawing.Image)
        Me.tlsRightAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsRightAlign.Name = "tlsRightAlign"
        Me.tlsRightAlign.Size = New System.Drawing.Size(23, 28)
        Me.tlsRightAlign.Text = "우측정렬"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tlsBullets
        '
        Me.tlsBullets.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsBullets.Image = CType(resources.GetObject("tlsBullets.Image"), System.Drawing.Image)
        Me.tlsBullets.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsBullets.Name = "tlsBullets"
        Me.tlsBullets.Size = New System.Drawing.Size(23, 28)
        Me.tlsBullets.Text = "불릿기호"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Enabled = False
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "ToolStripButton11"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbtnNewFolder, Me.tbtnNewmemo, Me.ToolStripButton11, Me.tbtnDelete})
        Me.ToolStrip3.Location = New System.Drawing.Point(10, 66)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(95, 25)
        Me.ToolStrip3.TabIndex = 155
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tbtnNewFolder
        '
        Me.tbtnNewFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnNewFolder.Image = CType(resources.GetObject("tbtnNewFolder.Image"), System.Drawing.Image)
        Me.tbtnNewFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnNewFolder.Name = "tbtnNewFolder"
        Me.tbtnNewFolder.Size = New System.Drawing.Size(23, 22)
        Me.tbtnNewFolder.ToolTipText = "새 폴더 만들기"
        '
        'tbtnNewmemo
        '
        Me.tbtnNewmemo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnNewmemo.Image = CType(resources.GetObject("tbtnNewmemo.Image"), System.Drawing.Image)
        Me.tbtnNewmemo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnNewmemo.Name = "tbtnNewmemo"
        Me.tbtnNewmemo.Size = New System.Drawing.Size(23, 22)
        Me.tbtnNewmemo.ToolTipText = "새 메모 만들기"
        '
        'tbtnDelete
        '
        Me.tbtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnDelete.Image = Global.FreeScheduler.My.Resources.Resources.delete
        Me.tbtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnDelete.Name = "tbtnDelete"
        Me.tbtnDelete.Size = New System.Drawing.Size(23, 22)
        Me.tbtnDelete.Text = "ToolStripButton1"
        Me.tbtnDelete.ToolTipText = "선택된 폴더 및 메모 삭제"
        '
        'lbl제목
        '
        Me.lbl제목.AutoSize = True
        Me.lbl제목.Location = New System.Drawing.Point(237, 72)
        Me.lbl제목.Name = "lbl제목"
        Me.lbl제목.Size = New System.Drawing.Size(53, 12)
        Me.lbl제목.TabIndex = 156
        Me.lbl제목.Text = "폴더이름"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(291, 67)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(219, 21)
        Me.txtTitle.TabIndex = 157
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(120, 65)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(48, 22)
        Me.btnFind.TabIndex = 159
        Me.btnFind.Text = "검색"
        Me.btnFind.UseVisualStyleBackColor = True
        Me.btnFind.Visible = False
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'LblColor
        '
        Me.LblColor.BackColor = System.Drawing.Color.Red
        Me.LblColor.Location = New System.Drawing.Point(181, 54)
        Me.LblColor.Name = "LblColor"
        Me.LblColor.Size = New System.Drawing.Size(21, 6)
        Me.LblColor.TabIndex = 160
        '
        'btn일반모드
        '
        Me.btn일반모드.Location = New System.Drawing.Point(9, 513)
        Me.btn일반모드.Name = "btn일반모드"
        Me.btn일반모드.Size = New System.Drawing.Size(70, 24)
        Me.btn일반모드.TabIndex = 161
        Me.btn일반모드.Text = "일반모드"
        Me.ToolTip1.SetToolTip(Me.btn일반모드, "일반모드(F6)")
        Me.btn일반모드.UseVisualStyleBackColor = True
        '
        'btn검색모드
        '
        Me.btn검색모드.Location = New System.Drawing.Point(84, 513)
        Me.btn검색모드.Name = "btn검색모드"
        Me.btn검색모드.Size = New System.Drawing.Size(70, 24)
        Me.btn검색모드.TabIndex = 162
        Me.btn검색모드.Text = "검색모드"
        Me.ToolTip1.SetToolTip(Me.btn검색모드, "검색모드(F7)")
        Me.btn검색모드.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(150, 66)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(104, 21)
        Me.txtFind.TabIndex = 164
        Me.txtFind.Visible = False
        '
        'chk암호화
        '
        Me.chk암호화.AutoSize = True
        Me.chk암호화.Location = New System.Drawing.Point(516, 71)
        Me.chk암호화.Name = "chk암호화"
        Me.chk암호화.Size = New System.Drawing.Size(100, 16)
        Me.chk암호화.TabIndex = 165
        Me.chk암호화.Text = "저장시 암호화"
        Me.ToolTip1.SetToolTip(Me.chk암호화, "메모를 암호화해 저장합니다.")
        Me.chk암호화.UseVisualStyleBackColor = True
        '
        'chk암호인증
        '
        Me.chk암호인증.AutoSize = True
        Me.chk암호인증.Location = New System.Drawing.Point(628, 72)
        Me.chk암호인증.Name = "chk암호인증"
        Me.chk암호인증.Size = New System.Drawing.Size(72, 16)
        Me.chk암호인증.TabIndex = 166
        Me.chk암호인증.Text = "암호인증"
        Me.ToolTip1.SetToolTip(Me.chk암호인증, "암호화 메모의 경우 조회시 암호를 묻습니다.")
        Me.chk암호인증.UseVisualStyleBackColor = True
        '
        'txtFindMemoid
        '
        Me.txtFindMemoid.Location = New System.Drawing.Point(160, 519)
        Me.txtFindMemoid.Name = "txtFindMemoid"
        Me.txtFindMemoid.Size = New System.Drawing.Size(64, 21)
        Me.txtFindMemoid.TabIndex = 167
        Me.txtFindMemoid.Tag = "검색모드에서 저장위해 id저장"
        Me.txtFindMemoid.Visible = False
        '
        'pnlWeb
        '
        Me.pnlWeb.Controls.Add(Me.WebBrowserMemoAll)
        Me.pnlWeb.Controls.Add(Me.WebBrowserMemoOnce)
        Me.pnlWeb.Location = New System.Drawing.Point(678, 210)
        Me.pnlWeb.Name = "pnlWeb"
        Me.pnlWeb.Size = New System.Drawing.Size(142, 128)
        Me.pnlWeb.TabIndex = 284
        Me.pnlWeb.Visible = False
        '
        'WebBrowserMemoAll
        '
        Me.WebBrowserMemoAll.Location = New System.Drawing.Point(5, 61)
        Me.WebBrowserMemoAll.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserMemoAll.Name = "WebBrowserMemoAll"
        Me.WebBrowserMemoAll.Size = New System.Drawing.Size(116, 48)
        Me.WebBrowserMemoAll.TabIndex = 3
        '
        'WebBrowserMemoOnce
        '
        Me.WebBrowserMemoOnce.Location = New System.Drawing.Point(5, 7)
        Me.WebBrowserMemoOnce.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserMemoOnce.Name = "WebBrowserMemoOnce"
        Me.WebBrowserMemoOnce.Size = New System.Drawing.Size(116, 48)
        Me.WebBrowserMemoOnce.TabIndex = 2
        '
        'frmMemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 553)
        Me.Controls.Add(Me.pnlWeb)
        Me.Controls.Add(Me.txtFindMemoid)
        Me.Controls.Add(Me.chk암호인증)
        Me.Controls.Add(Me.chk암호화)
        Me.Controls.Add(Me.btn검색모드)
        Me.Controls.Add(Me.btn일반모드)
        Me.Controls.Add(Me.LblColor)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.lbl제목)
        Me.Controls.Add(Me.TS2)
        Me.Controls.Add(Me.TS1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.txtFind)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMemo"
        Me.Text = "메모관리"
        Me.Panel1.ResumeLayout(False)
        Me.SpCon.Panel1.ResumeLayout(False)
        Me.SpCon.Panel2.ResumeLayout(False)
        Me.SpCon.Panel2.PerformLayout()
        CType(Me.SpCon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SpCon.ResumeLayout(False)
        CType(Me.GrdTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuStrip1.ResumeLayout(False)
        Me.Cmu메모란.ResumeLayout(False)
        Me.TS1.ResumeLayout(False)
        Me.TS1.PerformLayout()
        Me.TS2.ResumeLayout(False)
        Me.TS2.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.pnlWeb.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
