Partial Class FrmRecycle
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl종류 = New System.Windows.Forms.Label()
        Me.gb조회기간 = New System.Windows.Forms.GroupBox()
        Me.rbtn전체조회 = New System.Windows.Forms.RadioButton()
        Me.rbtn한달조회 = New System.Windows.Forms.RadioButton()
        Me.lbl전체건수 = New System.Windows.Forms.Label()
        Me.btn복원 = New System.Windows.Forms.Button()
        Me.btnAllDel = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Spc1 = New System.Windows.Forms.SplitContainer()
        Me.GrdRecycle = New System.Windows.Forms.DataGridView()
        Me.CMU휴지통 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu복원 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu휴지통비우기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlBonmun = New System.Windows.Forms.Panel()
        Me.txt22 = New System.Windows.Forms.RichTextBox()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.gb조회기간.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Spc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spc1.Panel1.SuspendLayout()
        Me.Spc1.Panel2.SuspendLayout()
        Me.Spc1.SuspendLayout()
        CType(Me.GrdRecycle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMU휴지통.SuspendLayout()
        Me.pnlBonmun.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbl종류)
        Me.Panel1.Controls.Add(Me.gb조회기간)
        Me.Panel1.Controls.Add(Me.lbl전체건수)
        Me.Panel1.Controls.Add(Me.btn복원)
        Me.Panel1.Controls.Add(Me.btnAllDel)
        Me.Panel1.Controls.Add(Me.btnDel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1264, 62)
        Me.Panel1.TabIndex = 0
        '
        'lbl종류
        '
        Me.lbl종류.AutoSize = True
        Me.lbl종류.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl종류.Location = New System.Drawing.Point(549, 41)
        Me.lbl종류.Name = "lbl종류"
        Me.lbl종류.Size = New System.Drawing.Size(61, 16)
        Me.lbl종류.TabIndex = 7
        Me.lbl종류.Text = "Label1"
        Me.lbl종류.Visible = False
        '
        'gb조회기간
        '
        Me.gb조회기간.Controls.Add(Me.rbtn전체조회)
        Me.gb조회기간.Controls.Add(Me.rbtn한달조회)
        Me.gb조회기간.Location = New System.Drawing.Point(282, 9)
        Me.gb조회기간.Name = "gb조회기간"
        Me.gb조회기간.Size = New System.Drawing.Size(189, 44)
        Me.gb조회기간.TabIndex = 6
        Me.gb조회기간.TabStop = False
        Me.gb조회기간.Text = "조회기간(삭제일)"
        '
        'rbtn전체조회
        '
        Me.rbtn전체조회.AutoSize = True
        Me.rbtn전체조회.Location = New System.Drawing.Point(105, 18)
        Me.rbtn전체조회.Name = "rbtn전체조회"
        Me.rbtn전체조회.Size = New System.Drawing.Size(71, 16)
        Me.rbtn전체조회.TabIndex = 10
        Me.rbtn전체조회.TabStop = True
        Me.rbtn전체조회.Text = "전체기간"
        Me.rbtn전체조회.UseVisualStyleBackColor = True
        '
        'rbtn한달조회
        '
        Me.rbtn한달조회.AutoSize = True
        Me.rbtn한달조회.Location = New System.Drawing.Point(10, 18)
        Me.rbtn한달조회.Name = "rbtn한달조회"
        Me.rbtn한달조회.Size = New System.Drawing.Size(83, 16)
        Me.rbtn한달조회.TabIndex = 9
        Me.rbtn한달조회.TabStop = True
        Me.rbtn한달조회.Text = "최근한달간"
        Me.rbtn한달조회.UseVisualStyleBackColor = True
        '
        'lbl전체건수
        '
        Me.lbl전체건수.AutoSize = True
        Me.lbl전체건수.Location = New System.Drawing.Point(481, 29)
        Me.lbl전체건수.Name = "lbl전체건수"
        Me.lbl전체건수.Size = New System.Drawing.Size(42, 12)
        Me.lbl전체건수.TabIndex = 5
        Me.lbl전체건수.Text = "Label1"
        '
        'btn복원
        '
        Me.btn복원.Location = New System.Drawing.Point(12, 20)
        Me.btn복원.Name = "btn복원"
        Me.btn복원.Size = New System.Drawing.Size(71, 24)
        Me.btn복원.TabIndex = 4
        Me.btn복원.Text = "복원"
        Me.btn복원.UseVisualStyleBackColor = True
        '
        'btnAllDel
        '
        Me.btnAllDel.Location = New System.Drawing.Point(177, 20)
        Me.btnAllDel.Name = "btnAllDel"
        Me.btnAllDel.Size = New System.Drawing.Size(88, 24)
        Me.btnAllDel.TabIndex = 3
        Me.btnAllDel.Text = "휴지통비우기"
        Me.btnAllDel.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(93, 20)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(71, 24)
        Me.btnDel.TabIndex = 2
        Me.btnDel.Text = "삭제"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Spc1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1264, 659)
        Me.Panel2.TabIndex = 1
        '
        'Spc1
        '
        Me.Spc1.BackColor = System.Drawing.SystemColors.Control
        Me.Spc1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Spc1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Spc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc1.Location = New System.Drawing.Point(0, 0)
        Me.Spc1.Name = "Spc1"
        '
        'Spc1.Panel1
        '
        Me.Spc1.Panel1.Controls.Add(Me.GrdRecycle)
        Me.Spc1.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Spc1.Panel1MinSize = 300
        '
        'Spc1.Panel2
        '
        Me.Spc1.Panel2.Controls.Add(Me.pnlBonmun)
        Me.Spc1.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Spc1.Panel2MinSize = 300
        Me.Spc1.Size = New System.Drawing.Size(1264, 659)
        Me.Spc1.SplitterDistance = 733
        Me.Spc1.SplitterWidth = 8
        Me.Spc1.TabIndex = 4
        '
        'GrdRecycle
        '
        Me.GrdRecycle.AllowUserToAddRows = False
        Me.GrdRecycle.AllowUserToDeleteRows = False
        Me.GrdRecycle.BackgroundColor = System.Drawing.Color.White
        Me.GrdRecycle.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdRecycle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdRecycle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdRecycle.ContextMenuStrip = Me.CMU휴지통
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdRecycle.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdRecycle.Location = New System.Drawing.Point(40, 45)
        Me.GrdRecycle.Name = "GrdRecycle"
        Me.GrdRecycle.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdRecycle.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GrdRecycle.RowTemplate.Height = 23
        Me.GrdRecycle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdRecycle.Size = New System.Drawing.Size(248, 240)
        Me.GrdRecycle.TabIndex = 4
        '
        'CMU휴지통
        '
        Me.CMU휴지통.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu복원, Me.Mnu삭제, Me.ToolStripSeparator5, Me.Mnu휴지통비우기})
        Me.CMU휴지통.Name = "CMU일정"
        Me.CMU휴지통.Size = New System.Drawing.Size(155, 76)
        '
        'Mnu복원
        '
        Me.Mnu복원.Name = "Mnu복원"
        Me.Mnu복원.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.Mnu복원.Size = New System.Drawing.Size(154, 22)
        Me.Mnu복원.Text = "복원(&R)"
        '
        'Mnu삭제
        '
        Me.Mnu삭제.Image = My.Resources.Resources.delete
        Me.Mnu삭제.Name = "Mnu삭제"
        Me.Mnu삭제.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.Mnu삭제.Size = New System.Drawing.Size(154, 22)
        Me.Mnu삭제.Text = "삭제(&D)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(151, 6)
        '
        'Mnu휴지통비우기
        '
        Me.Mnu휴지통비우기.Name = "Mnu휴지통비우기"
        Me.Mnu휴지통비우기.Size = New System.Drawing.Size(154, 22)
        Me.Mnu휴지통비우기.Text = "휴지통 비우기"
        '
        'pnlBonmun
        '
        Me.pnlBonmun.Controls.Add(Me.txt22)
        Me.pnlBonmun.Controls.Add(Me.lbl20)
        Me.pnlBonmun.Controls.Add(Me.lbl21)
        Me.pnlBonmun.Controls.Add(Me.lbl12)
        Me.pnlBonmun.Controls.Add(Me.lbl13)
        Me.pnlBonmun.Controls.Add(Me.lbl14)
        Me.pnlBonmun.Controls.Add(Me.lbl15)
        Me.pnlBonmun.Controls.Add(Me.lbl16)
        Me.pnlBonmun.Controls.Add(Me.lbl17)
        Me.pnlBonmun.Controls.Add(Me.lbl18)
        Me.pnlBonmun.Controls.Add(Me.lbl19)
        Me.pnlBonmun.Controls.Add(Me.lbl2)
        Me.pnlBonmun.Controls.Add(Me.lbl3)
        Me.pnlBonmun.Controls.Add(Me.lbl4)
        Me.pnlBonmun.Controls.Add(Me.lbl5)
        Me.pnlBonmun.Controls.Add(Me.lbl6)
        Me.pnlBonmun.Controls.Add(Me.lbl7)
        Me.pnlBonmun.Controls.Add(Me.lbl8)
        Me.pnlBonmun.Controls.Add(Me.lbl9)
        Me.pnlBonmun.Controls.Add(Me.lbl10)
        Me.pnlBonmun.Controls.Add(Me.lbl11)
        Me.pnlBonmun.Controls.Add(Me.lbl1)
        Me.pnlBonmun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBonmun.Location = New System.Drawing.Point(5, 5)
        Me.pnlBonmun.Name = "pnlBonmun"
        Me.pnlBonmun.Size = New System.Drawing.Size(511, 647)
        Me.pnlBonmun.TabIndex = 20
        '
        'txt22
        '
        Me.txt22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt22.EnableAutoDragDrop = True
        Me.txt22.HideSelection = False
        Me.txt22.Location = New System.Drawing.Point(16, 458)
        Me.txt22.Name = "txt22"
        Me.txt22.Size = New System.Drawing.Size(143, 44)
        Me.txt22.TabIndex = 44
        Me.txt22.Text = ""
        '
        'lbl20
        '
        Me.lbl20.BackColor = System.Drawing.SystemColors.Control
        Me.lbl20.Location = New System.Drawing.Point(15, 406)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(42, 12)
        Me.lbl20.TabIndex = 41
        Me.lbl20.Text = "Label1"
        Me.lbl20.Visible = False
        '
        'lbl21
        '
        Me.lbl21.BackColor = System.Drawing.SystemColors.Control
        Me.lbl21.Location = New System.Drawing.Point(15, 427)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(42, 12)
        Me.lbl21.TabIndex = 40
        Me.lbl21.Text = "Label1"
        Me.lbl21.Visible = False
        '
        'lbl12
        '
        Me.lbl12.BackColor = System.Drawing.SystemColors.Control
        Me.lbl12.Location = New System.Drawing.Point(14, 238)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(42, 12)
        Me.lbl12.TabIndex = 38
        Me.lbl12.Text = "Label1"
        Me.lbl12.Visible = False
        '
        'lbl13
        '
        Me.lbl13.BackColor = System.Drawing.SystemColors.Control
        Me.lbl13.Location = New System.Drawing.Point(14, 259)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(42, 12)
        Me.lbl13.TabIndex = 37
        Me.lbl13.Text = "Label1"
        Me.lbl13.Visible = False
        '
        'lbl14
        '
        Me.lbl14.BackColor = System.Drawing.SystemColors.Control
        Me.lbl14.Location = New System.Drawing.Point(14, 280)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(42, 12)
        Me.lbl14.TabIndex = 36
        Me.lbl14.Text = "Label1"
        Me.lbl14.Visible = False
        '
        'lbl15
        '
        Me.lbl15.BackColor = System.Drawing.SystemColors.Control
        Me.lbl15.Location = New System.Drawing.Point(14, 301)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(42, 12)
        Me.lbl15.TabIndex = 35
        Me.lbl15.Text = "Label1"
        Me.lbl15.Visible = False
        '
        'lbl16
        '
        Me.lbl16.BackColor = System.Drawing.SystemColors.Control
        Me.lbl16.Location = New System.Drawing.Point(14, 322)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(42, 12)
        Me.lbl16.TabIndex = 34
        Me.lbl16.Text = "Label1"
        Me.lbl16.Visible = False
        '
        'lbl17
        '
        Me.lbl17.BackColor = System.Drawing.SystemColors.Control
        Me.lbl17.Location = New System.Drawing.Point(14, 343)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(42, 12)
        Me.lbl17.TabIndex = 33
        Me.lbl17.Text = "Label1"
        Me.lbl17.Visible = False
        '
        'lbl18
        '
        Me.lbl18.BackColor = System.Drawing.SystemColors.Control
        Me.lbl18.Location = New System.Drawing.Point(14, 364)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(42, 12)
        Me.lbl18.TabIndex = 32
        Me.lbl18.Text = "Label1"
        Me.lbl18.Visible = False
        '
        'lbl19
        '
        Me.lbl19.BackColor = System.Drawing.SystemColors.Control
        Me.lbl19.Location = New System.Drawing.Point(14, 385)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(42, 12)
        Me.lbl19.TabIndex = 31
        Me.lbl19.Text = "Label1"
        Me.lbl19.Visible = False
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl2.Location = New System.Drawing.Point(14, 28)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(42, 12)
        Me.lbl2.TabIndex = 30
        Me.lbl2.Text = "Label1"
        Me.lbl2.Visible = False
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.SystemColors.Control
        Me.lbl3.Location = New System.Drawing.Point(14, 49)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(42, 12)
        Me.lbl3.TabIndex = 29
        Me.lbl3.Text = "Label1"
        Me.lbl3.Visible = False
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.SystemColors.Control
        Me.lbl4.Location = New System.Drawing.Point(14, 70)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(42, 12)
        Me.lbl4.TabIndex = 28
        Me.lbl4.Text = "Label1"
        Me.lbl4.Visible = False
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.SystemColors.Control
        Me.lbl5.Location = New System.Drawing.Point(14, 91)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(42, 12)
        Me.lbl5.TabIndex = 27
        Me.lbl5.Text = "Label1"
        Me.lbl5.Visible = False
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.SystemColors.Control
        Me.lbl6.Location = New System.Drawing.Point(14, 112)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(42, 12)
        Me.lbl6.TabIndex = 26
        Me.lbl6.Text = "Label1"
        Me.lbl6.Visible = False
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.SystemColors.Control
        Me.lbl7.Location = New System.Drawing.Point(14, 133)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(42, 12)
        Me.lbl7.TabIndex = 25
        Me.lbl7.Text = "Label1"
        Me.lbl7.Visible = False
        '
        'lbl8
        '
        Me.lbl8.BackColor = System.Drawing.SystemColors.Control
        Me.lbl8.Location = New System.Drawing.Point(14, 154)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(42, 12)
        Me.lbl8.TabIndex = 24
        Me.lbl8.Text = "Label1"
        Me.lbl8.Visible = False
        '
        'lbl9
        '
        Me.lbl9.BackColor = System.Drawing.SystemColors.Control
        Me.lbl9.Location = New System.Drawing.Point(14, 175)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(42, 12)
        Me.lbl9.TabIndex = 23
        Me.lbl9.Text = "Label1"
        Me.lbl9.Visible = False
        '
        'lbl10
        '
        Me.lbl10.BackColor = System.Drawing.SystemColors.Control
        Me.lbl10.Location = New System.Drawing.Point(14, 196)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(42, 12)
        Me.lbl10.TabIndex = 22
        Me.lbl10.Text = "Label1"
        Me.lbl10.Visible = False
        '
        'lbl11
        '
        Me.lbl11.BackColor = System.Drawing.SystemColors.Control
        Me.lbl11.Location = New System.Drawing.Point(14, 217)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(42, 12)
        Me.lbl11.TabIndex = 21
        Me.lbl11.Text = "Label1"
        Me.lbl11.Visible = False
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl1.Location = New System.Drawing.Point(15, 7)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(42, 12)
        Me.lbl1.TabIndex = 20
        Me.lbl1.Text = "Label1"
        Me.lbl1.Visible = False
        '
        'FrmRecycle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 721)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmRecycle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "휴지통"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gb조회기간.ResumeLayout(False)
        Me.gb조회기간.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Spc1.Panel1.ResumeLayout(False)
        Me.Spc1.Panel2.ResumeLayout(False)
        CType(Me.Spc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spc1.ResumeLayout(False)
        CType(Me.GrdRecycle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMU휴지통.ResumeLayout(False)
        Me.pnlBonmun.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAllDel As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btn복원 As System.Windows.Forms.Button
    Friend WithEvents Spc1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GrdRecycle As System.Windows.Forms.DataGridView
    Friend WithEvents CMU휴지통 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu복원 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu휴지통비우기 As System.Windows.Forms.ToolStripMenuItem
End Class
