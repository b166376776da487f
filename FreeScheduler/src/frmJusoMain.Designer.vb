Partial Class frmJusoMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJusoMain))
        Me.GrdJuso = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMU주소록 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택한대상에메일보내기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu주소록선택항목그룹변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu칼럼선택1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu그룹 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu성명 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu직책 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu회사명 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu부서 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu회사전화 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu자택전화 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu휴대폰 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu팩스 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu홈페이지 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu이메일 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu생일 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu기념일 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu칼럼선택2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu회사우편 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu회사주소1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu회사주소2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu자택우편 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu자택주소1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu자택주소2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu사용자1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu사용자2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu사용자3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu사용자4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu사용자5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu사용자6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu칼럼초기화 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TCtrlJuso = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btn그룹명관리 = New System.Windows.Forms.Button()
        Me.lbl메모2 = New System.Windows.Forms.Label()
        Me.btnMail = New System.Windows.Forms.Button()
        Me.btn인터넷이동 = New System.Windows.Forms.Button()
        Me.chk고정 = New System.Windows.Forms.CheckBox()
        Me.Lbl사진없음 = New System.Windows.Forms.Label()
        Me.pnl생일 = New System.Windows.Forms.Panel()
        Me.btn생일등록 = New System.Windows.Forms.Button()
        Me.txt생일 = New System.Windows.Forms.TextBox()
        Me.chk생일음력 = New System.Windows.Forms.CheckBox()
        Me.pnl기념일 = New System.Windows.Forms.Panel()
        Me.btn기념일등록 = New System.Windows.Forms.Button()
        Me.chk기념일음력 = New System.Windows.Forms.CheckBox()
        Me.txt기념일 = New System.Windows.Forms.TextBox()
        Me.btn사진삭제 = New System.Windows.Forms.Button()
        Me.btn사진추가 = New System.Windows.Forms.Button()
        Me.pnl우편번호 = New System.Windows.Forms.Panel()
        Me.rbtn자택주소 = New System.Windows.Forms.RadioButton()
        Me.rbtn회사주소 = New System.Windows.Forms.RadioButton()
        Me.btn우편찾기 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt자택우편 = New System.Windows.Forms.TextBox()
        Me.txt회사우편 = New System.Windows.Forms.TextBox()
        Me.txt사용자3 = New System.Windows.Forms.TextBox()
        Me.txt사용자5 = New System.Windows.Forms.TextBox()
        Me.txt사용자2 = New System.Windows.Forms.TextBox()
        Me.txt사용자4 = New System.Windows.Forms.TextBox()
        Me.txt사용자6 = New System.Windows.Forms.TextBox()
        Me.txt사용자1 = New System.Windows.Forms.TextBox()
        Me.lbl사용자4 = New System.Windows.Forms.Label()
        Me.lbl사용자6 = New System.Windows.Forms.Label()
        Me.pnl라벨인쇄 = New System.Windows.Forms.Panel()
        Me.cmb라벨존칭 = New System.Windows.Forms.ComboBox()
        Me.rbtn라벨자택 = New System.Windows.Forms.RadioButton()
        Me.rbtn라벨회사 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt이메일 = New System.Windows.Forms.TextBox()
        Me.txt홈페이지 = New System.Windows.Forms.TextBox()
        Me.txt휴대폰 = New System.Windows.Forms.TextBox()
        Me.txt팩스 = New System.Windows.Forms.TextBox()
        Me.txt자택전화 = New System.Windows.Forms.TextBox()
        Me.txt회사전화 = New System.Windows.Forms.TextBox()
        Me.txt부서 = New System.Windows.Forms.TextBox()
        Me.txt회사명 = New System.Windows.Forms.TextBox()
        Me.txt직책 = New System.Windows.Forms.TextBox()
        Me.PBSajin = New System.Windows.Forms.PictureBox()
        Me.lbl사용자5 = New System.Windows.Forms.Label()
        Me.Lbl기념일 = New System.Windows.Forms.Label()
        Me.Lbl팩스 = New System.Windows.Forms.Label()
        Me.Lbl자택전화 = New System.Windows.Forms.Label()
        Me.Lbl성명 = New System.Windows.Forms.Label()
        Me.Lbl직책 = New System.Windows.Forms.Label()
        Me.Lbl회사명 = New System.Windows.Forms.Label()
        Me.Lbl부서 = New System.Windows.Forms.Label()
        Me.Lbl회사전화 = New System.Windows.Forms.Label()
        Me.Lbl휴대폰 = New System.Windows.Forms.Label()
        Me.Lbl홈페이지 = New System.Windows.Forms.Label()
        Me.Lbl이메일 = New System.Windows.Forms.Label()
        Me.Lbl생일 = New System.Windows.Forms.Label()
        Me.lbl사용자2 = New System.Windows.Forms.Label()
        Me.lbl라벨인쇄 = New System.Windows.Forms.Label()
        Me.lbl사용자1 = New System.Windows.Forms.Label()
        Me.lbl사용자3 = New System.Windows.Forms.Label()
        Me.txt성명 = New System.Windows.Forms.TextBox()
        Me.Lbl그룹 = New System.Windows.Forms.Label()
        Me.cmb그룹 = New System.Windows.Forms.ComboBox()
        Me.txt자택주소1 = New System.Windows.Forms.TextBox()
        Me.txt자택주소2 = New System.Windows.Forms.TextBox()
        Me.txt회사주소2 = New System.Windows.Forms.TextBox()
        Me.txt회사주소1 = New System.Windows.Forms.TextBox()
        Me.lbl자택주소 = New System.Windows.Forms.Label()
        Me.lbl자택우편 = New System.Windows.Forms.Label()
        Me.Lbl회사주소 = New System.Windows.Forms.Label()
        Me.Lbl회사우편 = New System.Windows.Forms.Label()
        Me.pnl메모2 = New System.Windows.Forms.Panel()
        Me.txt메모2 = New System.Windows.Forms.RichTextBox()
        Me.Cmu주소록메모2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM잘라내기2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM복사2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM붙여넣기2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Pnl메모 = New System.Windows.Forms.Panel()
        Me.txt메모 = New System.Windows.Forms.RichTextBox()
        Me.Cmu주소록메모1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM잘라내기1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM복사1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM붙여넣기1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn날짜 = New System.Windows.Forms.Button()
        Me.Lbl메모이름 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Chk6Month = New System.Windows.Forms.CheckBox()
        Me.PicFilter = New System.Windows.Forms.PictureBox()
        Me.TxtFilter = New System.Windows.Forms.TextBox()
        Me.chk반복일정하나만 = New System.Windows.Forms.CheckBox()
        Me.chk일정내용한줄표시 = New System.Windows.Forms.CheckBox()
        Me.lbl일정이름 = New System.Windows.Forms.Label()
        Me.grdiLjung = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMU주소록일정 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu선택일정수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu선택일정삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu선택일정인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmb조회그룹 = New System.Windows.Forms.ComboBox()
        Me.Lbl입력일 = New System.Windows.Forms.Label()
        Me.pnl탐색 = New System.Windows.Forms.Panel()
        Me.Lbl건수 = New System.Windows.Forms.Label()
        Me.chk회사명탐색 = New System.Windows.Forms.CheckBox()
        Me.btnA = New System.Windows.Forms.Button()
        Me.btn카 = New System.Windows.Forms.Button()
        Me.btn차 = New System.Windows.Forms.Button()
        Me.btn파 = New System.Windows.Forms.Button()
        Me.btn하 = New System.Windows.Forms.Button()
        Me.btn타 = New System.Windows.Forms.Button()
        Me.btn바 = New System.Windows.Forms.Button()
        Me.btn사 = New System.Windows.Forms.Button()
        Me.btn아 = New System.Windows.Forms.Button()
        Me.btn자 = New System.Windows.Forms.Button()
        Me.btn나 = New System.Windows.Forms.Button()
        Me.btn다 = New System.Windows.Forms.Button()
        Me.btn라 = New System.Windows.Forms.Button()
        Me.btn마 = New System.Windows.Forms.Button()
        Me.btn가 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSMenu1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Mnu상세검색 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu엑셀출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu라벨인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu항목이름변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu항목위치변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu주소록명변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu주소록옵션 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu엑셀자료가져오기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu선택주소록2그룹변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnl버튼 = New System.Windows.Forms.Panel()
        Me.chk추가시화면지움 = New System.Windows.Forms.CheckBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnl새로고침 = New System.Windows.Forms.Panel()
        Me.txt검색2 = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.txt검색 = New System.Windows.Forms.TextBox()
        Me.cmb검색 = New System.Windows.Forms.ComboBox()
        Me.btn새로고침 = New System.Windows.Forms.Button()
        Me.chk전체선택 = New System.Windows.Forms.CheckBox()
        Me.txtiMiD = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkRightExtend = New System.Windows.Forms.CheckBox()
        Me.chkLeftExtend = New System.Windows.Forms.CheckBox()
        Me.picRightExtend = New System.Windows.Forms.PictureBox()
        Me.picLeftExtend = New System.Windows.Forms.PictureBox()
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        Me.tmrClick = New System.Windows.Forms.Timer(Me.components)
        Me.gbExtend = New System.Windows.Forms.GroupBox()
        Me.ToolTipCell = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlWeb = New System.Windows.Forms.Panel()
        Me.WebBrowserJusoAll = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserJusoOnce = New System.Windows.Forms.WebBrowser()
        Me.TmrTxtFilterChangeDelay = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GrdJuso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMU주소록.SuspendLayout()
        Me.TCtrlJuso.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnl생일.SuspendLayout()
        Me.pnl기념일.SuspendLayout()
        Me.pnl우편번호.SuspendLayout()
        Me.pnl라벨인쇄.SuspendLayout()
        CType(Me.PBSajin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl메모2.SuspendLayout()
        Me.Cmu주소록메모2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Pnl메모.SuspendLayout()
        Me.Cmu주소록메모1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PicFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdiLjung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMU주소록일정.SuspendLayout()
        Me.pnl탐색.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnl버튼.SuspendLayout()
        Me.pnl새로고침.SuspendLayout()
        CType(Me.picRightExtend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeftExtend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbExtend.SuspendLayout()
        Me.pnlWeb.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdJuso
        '
        Me.GrdJuso.AllowUserToAddRows = False
        Me.GrdJuso.AllowUserToDeleteRows = False
        Me.GrdJuso.AllowUserToOrderColumns = True
        Me.GrdJuso.BackgroundColor = System.Drawing.Color.White
        Me.GrdJuso.ColumnHeadersHeight = 29
        Me.GrdJuso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdJuso.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.GrdJuso.ContextMenuStrip = Me.CMU주소록
        Me.GrdJuso.Location = New System.Drawing.Point(8, 36)
        Me.GrdJuso.Name = "GrdJuso"
        Me.GrdJuso.ReadOnly = True
        Me.GrdJuso.RowHeadersWidth = 51
        Me.GrdJuso.RowTemplate.Height = 23
        Me.GrdJuso.Size = New System.Drawing.Size(296, 448)
        Me.GrdJuso.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = "이름"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 125
        '
        'Column2
        '
        Me.Column2.HeaderText = "전화"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 125
        '
        'Column3
        '
        Me.Column3.HeaderText = "휴대폰"
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 125
        '
        'CMU주소록
        '
        Me.CMU주소록.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMU주소록.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택한대상에메일보내기ToolStripMenuItem, Me.ToolStripSeparator2, Me.Mnu주소록선택항목그룹변경, Me.ToolStripSeparator4, Me.Mnu칼럼선택1, Me.Mnu칼럼선택2, Me.Mnu칼럼초기화})
        Me.CMU주소록.Name = "CMU일정"
        Me.CMU주소록.Size = New System.Drawing.Size(223, 146)
        '
        '선택한대상에메일보내기ToolStripMenuItem
        '
        Me.선택한대상에메일보내기ToolStripMenuItem.Image = CType(resources.GetObject("선택한대상에메일보내기ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.선택한대상에메일보내기ToolStripMenuItem.Name = "선택한대상에메일보내기ToolStripMenuItem"
        Me.선택한대상에메일보내기ToolStripMenuItem.Size = New System.Drawing.Size(222, 26)
        Me.선택한대상에메일보내기ToolStripMenuItem.Text = "선택한 대상에 메일 보내기"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(219, 6)
        '
        'Mnu주소록선택항목그룹변경
        '
        Me.Mnu주소록선택항목그룹변경.Name = "Mnu주소록선택항목그룹변경"
        Me.Mnu주소록선택항목그룹변경.Size = New System.Drawing.Size(222, 26)
        Me.Mnu주소록선택항목그룹변경.Text = "선택한 항목 그룹변경"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(219, 6)
        '
        'Mnu칼럼선택1
        '
        Me.Mnu칼럼선택1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu그룹, Me.Mnu성명, Me.Mnu직책, Me.Mnu회사명, Me.Mnu부서, Me.Mnu회사전화, Me.Mnu자택전화, Me.Mnu휴대폰, Me.Mnu팩스, Me.Mnu홈페이지, Me.Mnu이메일, Me.Mnu생일, Me.Mnu기념일})
        Me.Mnu칼럼선택1.Name = "Mnu칼럼선택1"
        Me.Mnu칼럼선택1.Size = New System.Drawing.Size(222, 26)
        Me.Mnu칼럼선택1.Text = "칼럼 선택1"
        '
        'Mnu그룹
        '
        Me.Mnu그룹.Name = "Mnu그룹"
        Me.Mnu그룹.Size = New System.Drawing.Size(130, 22)
        Me.Mnu그룹.Text = "그룹"
        '
        'Mnu성명
        '
        Me.Mnu성명.Name = "Mnu성명"
        Me.Mnu성명.Size = New System.Drawing.Size(130, 22)
        Me.Mnu성명.Text = "성명"
        '
        'Mnu직책
        '
        Me.Mnu직책.Name = "Mnu직책"
        Me.Mnu직책.Size = New System.Drawing.Size(130, 22)
        Me.Mnu직책.Text = "직책"
        '
        'Mnu회사명
        '
        Me.Mnu회사명.Name = "Mnu회사명"
        Me.Mnu회사명.Size = New System.Drawing.Size(130, 22)
        Me.Mnu회사명.Text = "회사명"
        '
        'Mnu부서
        '
        Me.Mnu부서.Name = "Mnu부서"
        Me.Mnu부서.Size = New System.Drawing.Size(130, 22)
        Me.Mnu부서.Text = "부서"
        '
        'Mnu회사전화
        '
        Me.Mnu회사전화.Name = "Mnu회사전화"
        Me.Mnu회사전화.Size = New System.Drawing.Size(130, 22)
        Me.Mnu회사전화.Text = "전화(회사)"
        '
        'Mnu자택전화
        '
        Me.Mnu자택전화.Name = "Mnu자택전화"
        Me.Mnu자택전화.Size = New System.Drawing.Size(130, 22)
        Me.Mnu자택전화.Text = "전화(자택)"
        '
        'Mnu휴대폰
        '
        Me.Mnu휴대폰.Name = "Mnu휴대폰"
        Me.Mnu휴대폰.Size = New System.Drawing.Size(130, 22)
        Me.Mnu휴대폰.Text = "휴대폰"
        '
        'Mnu팩스
        '
        Me.Mnu팩스.Name = "Mnu팩스"
        Me.Mnu팩스.Size = New System.Drawing.Size(130, 22)
        Me.Mnu팩스.Text = "팩스"
        '
        'Mnu홈페이지
        '
        Me.Mnu홈페이지.Name = "Mnu홈페이지"
        Me.Mnu홈페이지.Size = New System.Drawing.Size(130, 22)
        Me.Mnu홈페이지.Text = "홈페이지"
        '
        'Mnu이메일
        '
        Me.Mnu이메일.Name = "Mnu이메일"
        Me.Mnu이메일.Size = New System.Drawing.Size(130, 22)
        Me.Mnu이메일.Text = "이메일"
        '
        'Mnu생일
        '
        Me.Mnu생일.Name = "Mnu생일"
        Me.Mnu생일.Size = New System.Drawing.Size(130, 22)
        Me.Mnu생일.Text = "생일"
        '
        'Mnu기념일
        '
        Me.Mnu기념일.Name = "Mnu기념일"
        Me.Mnu기념일.Size = New System.Drawing.Size(130, 22)
        Me.Mnu기념일.Text = "기념일"
        '
        'Mnu칼럼선택2
        '
        Me.Mnu칼럼선택2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu회사우편, Me.Mnu회사주소1, Me.Mnu회사주소2, Me.Mnu자택우편, Me.Mnu자택주소1, Me.Mnu자택주소2, Me.Mnu사용자1, Me.Mnu사용자2, Me.Mnu사용자3, Me.Mnu사용자4, Me.Mnu사용자5, Me.Mnu사용자6})
        Me.Mnu칼럼선택2.Name = "Mnu칼럼선택2"
        Me.Mnu칼럼선택2.Size = New System.Drawing.Size(222, 26)
        Me.Mnu칼럼선택2.Text = "칼럼 선택2"
        '
        'Mnu회사우편
        '
        Me.Mnu회사우편.Name = "Mnu회사우편"
        Me.Mnu회사우편.Size = New System.Drawing.Size(129, 22)
        Me.Mnu회사우편.Text = "회사우편"
        '
        'Mnu회사주소1
        '
        Me.Mnu회사주소1.Name = "Mnu회사주소1"
        Me.Mnu회사주소1.Size = New System.Drawing.Size(129, 22)
        Me.Mnu회사주소1.Text = "회사주소1"
        '
        'Mnu회사주소2
        '
        Me.Mnu회사주소2.Name = "Mnu회사주소2"
        Me.Mnu회사주소2.Size = New System.Drawing.Size(129, 22)
        Me.Mnu회사주소2.Text = "회사주소2"
        '
        'Mnu자택우편
        '
        Me.Mnu자택우편.Name = "Mnu자택우편"
        Me.Mnu자택우편.Size = New System.Drawing.Size(129, 22)
        Me.Mnu자택우편.Text = "자택우편"
        '
        'Mnu자택주소1
        '
        Me.Mnu자택주소1.Name = "Mnu자택주소1"
        Me.Mnu자택주소1.Size = New System.Drawing.Size(129, 22)
        Me.Mnu자택주소1.Text = "자택주소1"
        '
        'Mnu자택주소2
        '
        Me.Mnu자택주소2.Name = "Mnu자택주소2"
        Me.Mnu자택주소2.Size = New System.Drawing.Size(129, 22)
        Me.Mnu자택주소2.Text = "자택주소2"
        '
        'Mnu사용자1
        '
        Me.Mnu사용자1.Name = "Mnu사용자1"
        Me.Mnu사용자1.Size = New System.Drawing.Size(129, 22)
        Me.Mnu사용자1.Text = "사용자1"
        '
        'Mnu사용자2
        '
        Me.Mnu사용자2.Name = "Mnu사용자2"
        Me.Mnu사용자2.Size = New System.Drawing.Size(129, 22)
        Me.Mnu사용자2.Text = "사용자2"
        '
        'Mnu사용자3
        '
        Me.Mnu사용자3.Name = "Mnu사용자3"
        Me.Mnu사용자3.Size = New System.Drawing.Size(129, 22)
        Me.Mnu사용자3.Text = "사용자3"
        '
        'Mnu사용자4
        '
        Me.Mnu사용자4.Name = "Mnu사용자4"
        Me.Mnu사용자4.Size = New System.Drawing.Size(129, 22)
        Me.Mnu사용자4.Text = "사용자4"
        '
        'Mnu사용자5
        '
        Me.Mnu사용자5.Name = "Mnu사용자5"
        Me.Mnu사용자5.Size = New System.Drawing.Size(129, 22)
        Me.Mnu사용자5.Text = "사용자5"
        '
        'Mnu사용자6
        '
        Me.Mnu사용자6.Name = "Mnu사용자6"
        Me.Mnu사용자6.Size = New System.Drawing.Size(129, 22)
        Me.Mnu사용자6.Text = "사용자6"
        '
        'Mnu칼럼초기화
        '
        Me.Mnu칼럼초기화.Name = "Mnu칼럼초기화"
        Me.Mnu칼럼초기화.Size = New System.Drawing.Size(222, 26)
        Me.Mnu칼럼초기화.Text = "칼럼 선택 및 순서 초기화"
        '
        'TCtrlJuso
        '
        Me.TCtrlJuso.Controls.Add(Me.TabPage1)
        Me.TCtrlJuso.Controls.Add(Me.TabPage2)
        Me.TCtrlJuso.Controls.Add(Me.TabPage3)
        Me.TCtrlJuso.Location = New System.Drawing.Point(308, 11)
        Me.TCtrlJuso.Multiline = True
        Me.TCtrlJuso.Name = "TCtrlJuso"
        Me.TCtrlJuso.SelectedIndex = 0
        Me.TCtrlJuso.Size = New System.Drawing.Size(480, 472)
        Me.TCtrlJuso.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btn그룹명관리)
        Me.TabPage1.Controls.Add(Me.lbl메모2)
        Me.TabPage1.Controls.Add(Me.btnMail)
        Me.TabPage1.Controls.Add(Me.btn인터넷이동)
        Me.TabPage1.Controls.Add(Me.chk고정)
        Me.TabPage1.Controls.Add(Me.Lbl사진없음)
        Me.TabPage1.Controls.Add(Me.pnl생일)
        Me.TabPage1.Controls.Add(Me.pnl기념일)
        Me.TabPage1.Controls.Add(Me.btn사진삭제)
        Me.TabPage1.Controls.Add(Me.btn사진추가)
        Me.TabPage1.Controls.Add(Me.pnl우편번호)
        Me.TabPage1.Controls.Add(Me.txt사용자3)
        Me.TabPage1.Controls.Add(Me.txt사용자5)
        Me.TabPage1.Controls.Add(Me.txt사용자2)
        Me.TabPage1.Controls.Add(Me.txt사용자4)
        Me.TabPage1.Controls.Add(Me.txt사용자6)
        Me.TabPage1.Controls.Add(Me.txt사용자1)
        Me.TabPage1.Controls.Add(Me.lbl사용자4)
        Me.TabPage1.Controls.Add(Me.lbl사용자6)
        Me.TabPage1.Controls.Add(Me.pnl라벨인쇄)
        Me.TabPage1.Controls.Add(Me.txt이메일)
        Me.TabPage1.Controls.Add(Me.txt홈페이지)
        Me.TabPage1.Controls.Add(Me.txt휴대폰)
        Me.TabPage1.Controls.Add(Me.txt팩스)
        Me.TabPage1.Controls.Add(Me.txt자택전화)
        Me.TabPage1.Controls.Add(Me.txt회사전화)
        Me.TabPage1.Controls.Add(Me.txt부서)
        Me.TabPage1.Controls.Add(Me.txt회사명)
        Me.TabPage1.Controls.Add(Me.txt직책)
        Me.TabPage1.Controls.Add(Me.PBSajin)
        Me.TabPage1.Controls.Add(Me.lbl사용자5)
        Me.TabPage1.Controls.Add(Me.Lbl기념일)
        Me.TabPage1.Controls.Add(Me.Lbl팩스)
        Me.TabPage1.Controls.Add(Me.Lbl자택전화)
        Me.TabPage1.Controls.Add(Me.Lbl성명)
        Me.TabPage1.Controls.Add(Me.Lbl직책)
        Me.TabPage1.Controls.Add(Me.Lbl회사명)
        Me.TabPage1.Controls.Add(Me.Lbl부서)
        Me.TabPage1.Controls.Add(Me.Lbl회사전화)
        Me.TabPage1.Controls.Add(Me.Lbl휴대폰)
        Me.TabPage1.Controls.Add(Me.Lbl홈페이지)
        Me.TabPage1.Controls.Add(Me.Lbl이메일)
        Me.TabPage1.Controls.Add(Me.Lbl생일)
        Me.TabPage1.Controls.Add(Me.lbl사용자2)
        Me.TabPage1.Controls.Add(Me.lbl라벨인쇄)
        Me.TabPage1.Controls.Add(Me.lbl사용자1)
        Me.TabPage1.Controls.Add(Me.lbl사용자3)
        Me.TabPage1.Controls.Add(Me.txt성명)
        Me.TabPage1.Controls.Add(Me.Lbl그룹)
        Me.TabPage1.Controls.Add(Me.cmb그룹)
        Me.TabPage1.Controls.Add(Me.txt자택주소1)
        Me.TabPage1.Controls.Add(Me.txt자택주소2)
        Me.TabPage1.Controls.Add(Me.txt회사주소2)
        Me.TabPage1.Controls.Add(Me.txt회사주소1)
        Me.TabPage1.Controls.Add(Me.lbl자택주소)
        Me.TabPage1.Controls.Add(Me.lbl자택우편)
        Me.TabPage1.Controls.Add(Me.Lbl회사주소)
        Me.TabPage1.Controls.Add(Me.Lbl회사우편)
        Me.TabPage1.Controls.Add(Me.pnl메모2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(472, 446)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "기본항목"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btn그룹명관리
        '
        Me.btn그룹명관리.AutoEllipsis = True
        Me.btn그룹명관리.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn그룹명관리.Location = New System.Drawing.Point(284, 9)
        Me.btn그룹명관리.Name = "btn그룹명관리"
        Me.btn그룹명관리.Size = New System.Drawing.Size(28, 20)
        Me.btn그룹명관리.TabIndex = 69
        Me.btn그룹명관리.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btn그룹명관리, "그룹명 관리(추가,삭제,수정)")
        Me.btn그룹명관리.UseVisualStyleBackColor = True
        '
        'lbl메모2
        '
        Me.lbl메모2.AutoEllipsis = True
        Me.lbl메모2.BackColor = System.Drawing.Color.Green
        Me.lbl메모2.ForeColor = System.Drawing.Color.White
        Me.lbl메모2.Location = New System.Drawing.Point(6, 416)
        Me.lbl메모2.Name = "lbl메모2"
        Me.lbl메모2.Size = New System.Drawing.Size(68, 21)
        Me.lbl메모2.TabIndex = 68
        Me.lbl메모2.Text = "메    모"
        Me.lbl메모2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMail
        '
        Me.btnMail.AutoEllipsis = True
        Me.btnMail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMail.Image = CType(resources.GetObject("btnMail.Image"), System.Drawing.Image)
        Me.btnMail.Location = New System.Drawing.Point(440, 199)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(25, 22)
        Me.btnMail.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.btnMail, "윈도우 기본 메일 프로그램을 통해 메일을 전송합니다.")
        Me.btnMail.UseVisualStyleBackColor = True
        '
        'btn인터넷이동
        '
        Me.btn인터넷이동.AutoEllipsis = True
        Me.btn인터넷이동.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn인터넷이동.Image = CType(resources.GetObject("btn인터넷이동.Image"), System.Drawing.Image)
        Me.btn인터넷이동.Location = New System.Drawing.Point(441, 175)
        Me.btn인터넷이동.Name = "btn인터넷이동"
        Me.btn인터넷이동.Size = New System.Drawing.Size(25, 22)
        Me.btn인터넷이동.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.btn인터넷이동, "해당 홈페이지로 이동합니다.")
        Me.btn인터넷이동.UseVisualStyleBackColor = True
        '
        'chk고정
        '
        Me.chk고정.AutoSize = True
        Me.chk고정.Location = New System.Drawing.Point(18, 296)
        Me.chk고정.Name = "chk고정"
        Me.chk고정.Size = New System.Drawing.Size(48, 16)
        Me.chk고정.TabIndex = 64
        Me.chk고정.Text = "고정"
        Me.ToolTip1.SetToolTip(Me.chk고정, "조회대상이 바뀌어도 회사 및 자택주소 보기 고정시킴")
        Me.chk고정.UseVisualStyleBackColor = True
        '
        'Lbl사진없음
        '
        Me.Lbl사진없음.Location = New System.Drawing.Point(360, 40)
        Me.Lbl사진없음.Name = "Lbl사진없음"
        Me.Lbl사진없음.Size = New System.Drawing.Size(104, 48)
        Me.Lbl사진없음.TabIndex = 63
        Me.Lbl사진없음.Text = "사진없음"
        Me.Lbl사진없음.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl사진없음.Visible = False
        '
        'pnl생일
        '
        Me.pnl생일.Controls.Add(Me.btn생일등록)
        Me.pnl생일.Controls.Add(Me.txt생일)
        Me.pnl생일.Controls.Add(Me.chk생일음력)
        Me.pnl생일.Location = New System.Drawing.Point(78, 224)
        Me.pnl생일.Name = "pnl생일"
        Me.pnl생일.Size = New System.Drawing.Size(153, 22)
        Me.pnl생일.TabIndex = 58
        '
        'btn생일등록
        '
        Me.btn생일등록.AutoEllipsis = True
        Me.btn생일등록.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn생일등록.Location = New System.Drawing.Point(123, 1)
        Me.btn생일등록.Name = "btn생일등록"
        Me.btn생일등록.Size = New System.Drawing.Size(28, 20)
        Me.btn생일등록.TabIndex = 59
        Me.btn생일등록.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btn생일등록, "특기사항에 등록하여 일정에서 확인가능하도록함")
        Me.btn생일등록.UseVisualStyleBackColor = True
        '
        'txt생일
        '
        Me.txt생일.Location = New System.Drawing.Point(0, 1)
        Me.txt생일.Name = "txt생일"
        Me.txt생일.Size = New System.Drawing.Size(75, 21)
        Me.txt생일.TabIndex = 12
        '
        'chk생일음력
        '
        Me.chk생일음력.AutoSize = True
        Me.chk생일음력.Location = New System.Drawing.Point(78, 4)
        Me.chk생일음력.Name = "chk생일음력"
        Me.chk생일음력.Size = New System.Drawing.Size(36, 16)
        Me.chk생일음력.TabIndex = 58
        Me.chk생일음력.Text = "음"
        Me.ToolTip1.SetToolTip(Me.chk생일음력, "음력 체크")
        Me.chk생일음력.UseVisualStyleBackColor = True
        '
        'pnl기념일
        '
        Me.pnl기념일.Controls.Add(Me.btn기념일등록)
        Me.pnl기념일.Controls.Add(Me.chk기념일음력)
        Me.pnl기념일.Controls.Add(Me.txt기념일)
        Me.pnl기념일.Location = New System.Drawing.Point(316, 224)
        Me.pnl기념일.Name = "pnl기념일"
        Me.pnl기념일.Size = New System.Drawing.Size(150, 22)
        Me.pnl기념일.TabIndex = 57
        '
        'btn기념일등록
        '
        Me.btn기념일등록.AutoEllipsis = True
        Me.btn기념일등록.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn기념일등록.Location = New System.Drawing.Point(120, 1)
        Me.btn기념일등록.Name = "btn기념일등록"
        Me.btn기념일등록.Size = New System.Drawing.Size(28, 20)
        Me.btn기념일등록.TabIndex = 59
        Me.btn기념일등록.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btn기념일등록, "특기사항에 등록하여 일정에서 확인가능하도록함")
        Me.btn기념일등록.UseVisualStyleBackColor = True
        '
        'chk기념일음력
        '
        Me.chk기념일음력.AutoSize = True
        Me.chk기념일음력.Location = New System.Drawing.Point(78, 4)
        Me.chk기념일음력.Name = "chk기념일음력"
        Me.chk기념일음력.Size = New System.Drawing.Size(36, 16)
        Me.chk기념일음력.TabIndex = 58
        Me.chk기념일음력.Text = "음"
        Me.ToolTip1.SetToolTip(Me.chk기념일음력, "음력 체크")
        Me.chk기념일음력.UseVisualStyleBackColor = True
        '
        'txt기념일
        '
        Me.txt기념일.Location = New System.Drawing.Point(0, 1)
        Me.txt기념일.Name = "txt기념일"
        Me.txt기념일.Size = New System.Drawing.Size(75, 21)
        Me.txt기념일.TabIndex = 13
        '
        'btn사진삭제
        '
        Me.btn사진삭제.Image = My.Resources.Resources.delete_s
        Me.btn사진삭제.Location = New System.Drawing.Point(337, 107)
        Me.btn사진삭제.Name = "btn사진삭제"
        Me.btn사진삭제.Size = New System.Drawing.Size(20, 20)
        Me.btn사진삭제.TabIndex = 52
        Me.btn사진삭제.UseVisualStyleBackColor = True
        '
        'btn사진추가
        '
        Me.btn사진추가.Image = My.Resources.Resources.add
        Me.btn사진추가.Location = New System.Drawing.Point(337, 87)
        Me.btn사진추가.Name = "btn사진추가"
        Me.btn사진추가.Size = New System.Drawing.Size(20, 20)
        Me.btn사진추가.TabIndex = 51
        Me.btn사진추가.Text = "+"
        Me.btn사진추가.UseVisualStyleBackColor = True
        '
        'pnl우편번호
        '
        Me.pnl우편번호.Controls.Add(Me.rbtn자택주소)
        Me.pnl우편번호.Controls.Add(Me.rbtn회사주소)
        Me.pnl우편번호.Controls.Add(Me.btn우편찾기)
        Me.pnl우편번호.Controls.Add(Me.Label25)
        Me.pnl우편번호.Controls.Add(Me.txt자택우편)
        Me.pnl우편번호.Controls.Add(Me.txt회사우편)
        Me.pnl우편번호.Location = New System.Drawing.Point(78, 248)
        Me.pnl우편번호.Name = "pnl우편번호"
        Me.pnl우편번호.Size = New System.Drawing.Size(390, 22)
        Me.pnl우편번호.TabIndex = 50
        '
        'rbtn자택주소
        '
        Me.rbtn자택주소.AutoSize = True
        Me.rbtn자택주소.Location = New System.Drawing.Point(310, 3)
        Me.rbtn자택주소.Name = "rbtn자택주소"
        Me.rbtn자택주소.Size = New System.Drawing.Size(47, 16)
        Me.rbtn자택주소.TabIndex = 44
        Me.rbtn자택주소.Text = "자택"
        Me.ToolTip1.SetToolTip(Me.rbtn자택주소, "자택주소를 보여줍니다.")
        Me.rbtn자택주소.UseVisualStyleBackColor = True
        '
        'rbtn회사주소
        '
        Me.rbtn회사주소.AutoSize = True
        Me.rbtn회사주소.Location = New System.Drawing.Point(248, 3)
        Me.rbtn회사주소.Name = "rbtn회사주소"
        Me.rbtn회사주소.Size = New System.Drawing.Size(47, 16)
        Me.rbtn회사주소.TabIndex = 43
        Me.rbtn회사주소.Text = "회사"
        Me.ToolTip1.SetToolTip(Me.rbtn회사주소, "회사주소를 보여줍니다.")
        Me.rbtn회사주소.UseVisualStyleBackColor = True
        '
        'btn우편찾기
        '
        Me.btn우편찾기.AutoEllipsis = True
        Me.btn우편찾기.Location = New System.Drawing.Point(123, 0)
        Me.btn우편찾기.Name = "btn우편찾기"
        Me.btn우편찾기.Size = New System.Drawing.Size(28, 20)
        Me.btn우편찾기.TabIndex = 42
        Me.btn우편찾기.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btn우편찾기, "우편번호 찾기")
        Me.btn우편찾기.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.Location = New System.Drawing.Point(172, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 12)
        Me.Label25.TabIndex = 45
        Me.Label25.Text = "주소전환 :"
        '
        'txt자택우편
        '
        Me.txt자택우편.Location = New System.Drawing.Point(0, 0)
        Me.txt자택우편.Name = "txt자택우편"
        Me.txt자택우편.Size = New System.Drawing.Size(117, 21)
        Me.txt자택우편.TabIndex = 14
        '
        'txt회사우편
        '
        Me.txt회사우편.Location = New System.Drawing.Point(0, 0)
        Me.txt회사우편.Name = "txt회사우편"
        Me.txt회사우편.Size = New System.Drawing.Size(108, 21)
        Me.txt회사우편.TabIndex = 17
        '
        'txt사용자3
        '
        Me.txt사용자3.Location = New System.Drawing.Point(316, 368)
        Me.txt사용자3.Name = "txt사용자3"
        Me.txt사용자3.Size = New System.Drawing.Size(150, 21)
        Me.txt사용자3.TabIndex = 23
        '
        'txt사용자5
        '
        Me.txt사용자5.Location = New System.Drawing.Point(316, 392)
        Me.txt사용자5.Name = "txt사용자5"
        Me.txt사용자5.Size = New System.Drawing.Size(150, 21)
        Me.txt사용자5.TabIndex = 25
        '
        'txt사용자2
        '
        Me.txt사용자2.Location = New System.Drawing.Point(78, 368)
        Me.txt사용자2.Name = "txt사용자2"
        Me.txt사용자2.Size = New System.Drawing.Size(150, 21)
        Me.txt사용자2.TabIndex = 22
        '
        'txt사용자4
        '
        Me.txt사용자4.Location = New System.Drawing.Point(78, 392)
        Me.txt사용자4.Name = "txt사용자4"
        Me.txt사용자4.Size = New System.Drawing.Size(150, 21)
        Me.txt사용자4.TabIndex = 24
        '
        'txt사용자6
        '
        Me.txt사용자6.Location = New System.Drawing.Point(180, 424)
        Me.txt사용자6.Name = "txt사용자6"
        Me.txt사용자6.Size = New System.Drawing.Size(150, 21)
        Me.txt사용자6.TabIndex = 26
        Me.txt사용자6.Visible = False
        '
        'txt사용자1
        '
        Me.txt사용자1.Location = New System.Drawing.Point(78, 344)
        Me.txt사용자1.Name = "txt사용자1"
        Me.txt사용자1.Size = New System.Drawing.Size(388, 21)
        Me.txt사용자1.TabIndex = 21
        '
        'lbl사용자4
        '
        Me.lbl사용자4.AutoEllipsis = True
        Me.lbl사용자4.BackColor = System.Drawing.Color.Green
        Me.lbl사용자4.ForeColor = System.Drawing.Color.White
        Me.lbl사용자4.Location = New System.Drawing.Point(6, 392)
        Me.lbl사용자4.Name = "lbl사용자4"
        Me.lbl사용자4.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자4.TabIndex = 43
        Me.lbl사용자4.Text = "사용자정의"
        Me.lbl사용자4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자6
        '
        Me.lbl사용자6.AutoEllipsis = True
        Me.lbl사용자6.BackColor = System.Drawing.Color.Green
        Me.lbl사용자6.ForeColor = System.Drawing.Color.White
        Me.lbl사용자6.Location = New System.Drawing.Point(144, 424)
        Me.lbl사용자6.Name = "lbl사용자6"
        Me.lbl사용자6.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자6.TabIndex = 42
        Me.lbl사용자6.Text = "사용자정의"
        Me.lbl사용자6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl사용자6.Visible = False
        '
        'pnl라벨인쇄
        '
        Me.pnl라벨인쇄.Controls.Add(Me.cmb라벨존칭)
        Me.pnl라벨인쇄.Controls.Add(Me.rbtn라벨자택)
        Me.pnl라벨인쇄.Controls.Add(Me.rbtn라벨회사)
        Me.pnl라벨인쇄.Controls.Add(Me.Label1)
        Me.pnl라벨인쇄.Controls.Add(Me.Label22)
        Me.pnl라벨인쇄.Location = New System.Drawing.Point(78, 320)
        Me.pnl라벨인쇄.Name = "pnl라벨인쇄"
        Me.pnl라벨인쇄.Size = New System.Drawing.Size(390, 20)
        Me.pnl라벨인쇄.TabIndex = 41
        '
        'cmb라벨존칭
        '
        Me.cmb라벨존칭.FormattingEnabled = True
        Me.cmb라벨존칭.Location = New System.Drawing.Point(256, 0)
        Me.cmb라벨존칭.Name = "cmb라벨존칭"
        Me.cmb라벨존칭.Size = New System.Drawing.Size(131, 20)
        Me.cmb라벨존칭.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cmb라벨존칭, "인쇄시 이름 뒤에 붙는 존칭을 선택합니다.")
        '
        'rbtn라벨자택
        '
        Me.rbtn라벨자택.AutoSize = True
        Me.rbtn라벨자택.Location = New System.Drawing.Point(124, 3)
        Me.rbtn라벨자택.Name = "rbtn라벨자택"
        Me.rbtn라벨자택.Size = New System.Drawing.Size(47, 16)
        Me.rbtn라벨자택.TabIndex = 1
        Me.rbtn라벨자택.Text = "자택"
        Me.ToolTip1.SetToolTip(Me.rbtn라벨자택, "인쇄시 자택주소를 인쇄합니다.")
        Me.rbtn라벨자택.UseVisualStyleBackColor = True
        '
        'rbtn라벨회사
        '
        Me.rbtn라벨회사.AutoSize = True
        Me.rbtn라벨회사.Location = New System.Drawing.Point(68, 3)
        Me.rbtn라벨회사.Name = "rbtn라벨회사"
        Me.rbtn라벨회사.Size = New System.Drawing.Size(47, 16)
        Me.rbtn라벨회사.TabIndex = 0
        Me.rbtn라벨회사.Text = "회사"
        Me.ToolTip1.SetToolTip(Me.rbtn라벨회사, "인쇄시 회사주소를 인쇄합니다.")
        Me.rbtn라벨회사.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "인쇄주소:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(180, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 12)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "라벨존칭:"
        '
        'txt이메일
        '
        Me.txt이메일.Location = New System.Drawing.Point(78, 200)
        Me.txt이메일.Name = "txt이메일"
        Me.txt이메일.Size = New System.Drawing.Size(360, 21)
        Me.txt이메일.TabIndex = 11
        '
        'txt홈페이지
        '
        Me.txt홈페이지.Location = New System.Drawing.Point(78, 176)
        Me.txt홈페이지.Name = "txt홈페이지"
        Me.txt홈페이지.Size = New System.Drawing.Size(360, 21)
        Me.txt홈페이지.TabIndex = 10
        '
        'txt휴대폰
        '
        Me.txt휴대폰.Location = New System.Drawing.Point(78, 152)
        Me.txt휴대폰.Name = "txt휴대폰"
        Me.txt휴대폰.Size = New System.Drawing.Size(150, 21)
        Me.txt휴대폰.TabIndex = 8
        '
        'txt팩스
        '
        Me.txt팩스.Location = New System.Drawing.Point(316, 152)
        Me.txt팩스.Name = "txt팩스"
        Me.txt팩스.Size = New System.Drawing.Size(150, 21)
        Me.txt팩스.TabIndex = 9
        '
        'txt자택전화
        '
        Me.txt자택전화.Location = New System.Drawing.Point(316, 128)
        Me.txt자택전화.Name = "txt자택전화"
        Me.txt자택전화.Size = New System.Drawing.Size(150, 21)
        Me.txt자택전화.TabIndex = 7
        '
        'txt회사전화
        '
        Me.txt회사전화.Location = New System.Drawing.Point(78, 128)
        Me.txt회사전화.Name = "txt회사전화"
        Me.txt회사전화.Size = New System.Drawing.Size(150, 21)
        Me.txt회사전화.TabIndex = 6
        '
        'txt부서
        '
        Me.txt부서.Location = New System.Drawing.Point(78, 104)
        Me.txt부서.Name = "txt부서"
        Me.txt부서.Size = New System.Drawing.Size(234, 21)
        Me.txt부서.TabIndex = 5
        '
        'txt회사명
        '
        Me.txt회사명.Location = New System.Drawing.Point(78, 80)
        Me.txt회사명.Name = "txt회사명"
        Me.txt회사명.Size = New System.Drawing.Size(234, 21)
        Me.txt회사명.TabIndex = 4
        '
        'txt직책
        '
        Me.txt직책.Location = New System.Drawing.Point(78, 56)
        Me.txt직책.Name = "txt직책"
        Me.txt직책.Size = New System.Drawing.Size(234, 21)
        Me.txt직책.TabIndex = 3
        '
        'PBSajin
        '
        Me.PBSajin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PBSajin.Location = New System.Drawing.Point(357, 2)
        Me.PBSajin.Name = "PBSajin"
        Me.PBSajin.Size = New System.Drawing.Size(108, 124)
        Me.PBSajin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBSajin.TabIndex = 22
        Me.PBSajin.TabStop = False
        '
        'lbl사용자5
        '
        Me.lbl사용자5.AutoEllipsis = True
        Me.lbl사용자5.BackColor = System.Drawing.Color.Green
        Me.lbl사용자5.ForeColor = System.Drawing.Color.White
        Me.lbl사용자5.Location = New System.Drawing.Point(244, 392)
        Me.lbl사용자5.Name = "lbl사용자5"
        Me.lbl사용자5.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자5.TabIndex = 21
        Me.lbl사용자5.Text = "사용자정의"
        Me.lbl사용자5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl기념일
        '
        Me.Lbl기념일.AutoEllipsis = True
        Me.Lbl기념일.BackColor = System.Drawing.Color.Green
        Me.Lbl기념일.ForeColor = System.Drawing.Color.White
        Me.Lbl기념일.Location = New System.Drawing.Point(244, 224)
        Me.Lbl기념일.Name = "Lbl기념일"
        Me.Lbl기념일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl기념일.TabIndex = 20
        Me.Lbl기념일.Text = "결혼기념일"
        Me.Lbl기념일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl팩스
        '
        Me.Lbl팩스.AutoEllipsis = True
        Me.Lbl팩스.BackColor = System.Drawing.Color.Green
        Me.Lbl팩스.ForeColor = System.Drawing.Color.White
        Me.Lbl팩스.Location = New System.Drawing.Point(244, 152)
        Me.Lbl팩스.Name = "Lbl팩스"
        Me.Lbl팩스.Size = New System.Drawing.Size(68, 21)
        Me.Lbl팩스.TabIndex = 19
        Me.Lbl팩스.Text = "팩    스"
        Me.Lbl팩스.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl자택전화
        '
        Me.Lbl자택전화.AutoEllipsis = True
        Me.Lbl자택전화.BackColor = System.Drawing.Color.Green
        Me.Lbl자택전화.ForeColor = System.Drawing.Color.White
        Me.Lbl자택전화.Location = New System.Drawing.Point(244, 128)
        Me.Lbl자택전화.Name = "Lbl자택전화"
        Me.Lbl자택전화.Size = New System.Drawing.Size(68, 21)
        Me.Lbl자택전화.TabIndex = 18
        Me.Lbl자택전화.Text = "자택전화"
        Me.Lbl자택전화.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl성명
        '
        Me.Lbl성명.AutoEllipsis = True
        Me.Lbl성명.BackColor = System.Drawing.Color.Green
        Me.Lbl성명.ForeColor = System.Drawing.Color.White
        Me.Lbl성명.Location = New System.Drawing.Point(6, 32)
        Me.Lbl성명.Name = "Lbl성명"
        Me.Lbl성명.Size = New System.Drawing.Size(68, 21)
        Me.Lbl성명.TabIndex = 17
        Me.Lbl성명.Text = "성    명"
        Me.Lbl성명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl직책
        '
        Me.Lbl직책.AutoEllipsis = True
        Me.Lbl직책.BackColor = System.Drawing.Color.Green
        Me.Lbl직책.ForeColor = System.Drawing.Color.White
        Me.Lbl직책.Location = New System.Drawing.Point(6, 56)
        Me.Lbl직책.Name = "Lbl직책"
        Me.Lbl직책.Size = New System.Drawing.Size(68, 21)
        Me.Lbl직책.TabIndex = 16
        Me.Lbl직책.Text = "직    책"
        Me.Lbl직책.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사명
        '
        Me.Lbl회사명.AutoEllipsis = True
        Me.Lbl회사명.BackColor = System.Drawing.Color.Green
        Me.Lbl회사명.ForeColor = System.Drawing.Color.White
        Me.Lbl회사명.Location = New System.Drawing.Point(6, 80)
        Me.Lbl회사명.Name = "Lbl회사명"
        Me.Lbl회사명.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사명.TabIndex = 15
        Me.Lbl회사명.Text = "회 사 명"
        Me.Lbl회사명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl부서
        '
        Me.Lbl부서.AutoEllipsis = True
        Me.Lbl부서.BackColor = System.Drawing.Color.Green
        Me.Lbl부서.ForeColor = System.Drawing.Color.White
        Me.Lbl부서.Location = New System.Drawing.Point(6, 104)
        Me.Lbl부서.Name = "Lbl부서"
        Me.Lbl부서.Size = New System.Drawing.Size(68, 21)
        Me.Lbl부서.TabIndex = 14
        Me.Lbl부서.Text = "부    서"
        Me.Lbl부서.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사전화
        '
        Me.Lbl회사전화.AutoEllipsis = True
        Me.Lbl회사전화.BackColor = System.Drawing.Color.Green
        Me.Lbl회사전화.ForeColor = System.Drawing.Color.White
        Me.Lbl회사전화.Location = New System.Drawing.Point(6, 128)
        Me.Lbl회사전화.Name = "Lbl회사전화"
        Me.Lbl회사전화.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사전화.TabIndex = 13
        Me.Lbl회사전화.Text = "회사전화"
        Me.Lbl회사전화.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl휴대폰
        '
        Me.Lbl휴대폰.AutoEllipsis = True
        Me.Lbl휴대폰.BackColor = System.Drawing.Color.Green
        Me.Lbl휴대폰.ForeColor = System.Drawing.Color.White
        Me.Lbl휴대폰.Location = New System.Drawing.Point(6, 152)
        Me.Lbl휴대폰.Name = "Lbl휴대폰"
        Me.Lbl휴대폰.Size = New System.Drawing.Size(68, 21)
        Me.Lbl휴대폰.TabIndex = 12
        Me.Lbl휴대폰.Text = "휴 대 폰"
        Me.Lbl휴대폰.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl홈페이지
        '
        Me.Lbl홈페이지.AutoEllipsis = True
        Me.Lbl홈페이지.BackColor = System.Drawing.Color.Green
        Me.Lbl홈페이지.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl홈페이지.ForeColor = System.Drawing.Color.White
        Me.Lbl홈페이지.Location = New System.Drawing.Point(6, 176)
        Me.Lbl홈페이지.Name = "Lbl홈페이지"
        Me.Lbl홈페이지.Size = New System.Drawing.Size(68, 21)
        Me.Lbl홈페이지.TabIndex = 11
        Me.Lbl홈페이지.Text = "홈페이지"
        Me.Lbl홈페이지.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl이메일
        '
        Me.Lbl이메일.AutoEllipsis = True
        Me.Lbl이메일.BackColor = System.Drawing.Color.Green
        Me.Lbl이메일.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl이메일.ForeColor = System.Drawing.Color.White
        Me.Lbl이메일.Location = New System.Drawing.Point(6, 200)
        Me.Lbl이메일.Name = "Lbl이메일"
        Me.Lbl이메일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl이메일.TabIndex = 10
        Me.Lbl이메일.Text = "이 메 일"
        Me.Lbl이메일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl생일
        '
        Me.Lbl생일.AutoEllipsis = True
        Me.Lbl생일.BackColor = System.Drawing.Color.Green
        Me.Lbl생일.ForeColor = System.Drawing.Color.White
        Me.Lbl생일.Location = New System.Drawing.Point(6, 224)
        Me.Lbl생일.Name = "Lbl생일"
        Me.Lbl생일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl생일.TabIndex = 9
        Me.Lbl생일.Text = "생    일"
        Me.Lbl생일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자2
        '
        Me.lbl사용자2.AutoEllipsis = True
        Me.lbl사용자2.BackColor = System.Drawing.Color.Green
        Me.lbl사용자2.ForeColor = System.Drawing.Color.White
        Me.lbl사용자2.Location = New System.Drawing.Point(6, 368)
        Me.lbl사용자2.Name = "lbl사용자2"
        Me.lbl사용자2.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자2.TabIndex = 6
        Me.lbl사용자2.Text = "사용자정의"
        Me.lbl사용자2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl라벨인쇄
        '
        Me.lbl라벨인쇄.AutoEllipsis = True
        Me.lbl라벨인쇄.BackColor = System.Drawing.Color.Green
        Me.lbl라벨인쇄.ForeColor = System.Drawing.Color.White
        Me.lbl라벨인쇄.Location = New System.Drawing.Point(6, 320)
        Me.lbl라벨인쇄.Name = "lbl라벨인쇄"
        Me.lbl라벨인쇄.Size = New System.Drawing.Size(68, 21)
        Me.lbl라벨인쇄.TabIndex = 5
        Me.lbl라벨인쇄.Text = "라벨인쇄"
        Me.lbl라벨인쇄.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자1
        '
        Me.lbl사용자1.AutoEllipsis = True
        Me.lbl사용자1.BackColor = System.Drawing.Color.Green
        Me.lbl사용자1.ForeColor = System.Drawing.Color.White
        Me.lbl사용자1.Location = New System.Drawing.Point(6, 344)
        Me.lbl사용자1.Name = "lbl사용자1"
        Me.lbl사용자1.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자1.TabIndex = 4
        Me.lbl사용자1.Text = "사용자정의"
        Me.lbl사용자1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자3
        '
        Me.lbl사용자3.AutoEllipsis = True
        Me.lbl사용자3.BackColor = System.Drawing.Color.Green
        Me.lbl사용자3.ForeColor = System.Drawing.Color.White
        Me.lbl사용자3.Location = New System.Drawing.Point(244, 368)
        Me.lbl사용자3.Name = "lbl사용자3"
        Me.lbl사용자3.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자3.TabIndex = 3
        Me.lbl사용자3.Text = "사용자정의"
        Me.lbl사용자3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt성명
        '
        Me.txt성명.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt성명.Location = New System.Drawing.Point(78, 32)
        Me.txt성명.Name = "txt성명"
        Me.txt성명.Size = New System.Drawing.Size(234, 21)
        Me.txt성명.TabIndex = 2
        '
        'Lbl그룹
        '
        Me.Lbl그룹.AutoEllipsis = True
        Me.Lbl그룹.BackColor = System.Drawing.Color.Green
        Me.Lbl그룹.ForeColor = System.Drawing.Color.White
        Me.Lbl그룹.Location = New System.Drawing.Point(6, 8)
        Me.Lbl그룹.Name = "Lbl그룹"
        Me.Lbl그룹.Size = New System.Drawing.Size(68, 21)
        Me.Lbl그룹.TabIndex = 1
        Me.Lbl그룹.Text = "그    룹"
        Me.Lbl그룹.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb그룹
        '
        Me.cmb그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb그룹.FormattingEnabled = True
        Me.cmb그룹.Location = New System.Drawing.Point(78, 8)
        Me.cmb그룹.Name = "cmb그룹"
        Me.cmb그룹.Size = New System.Drawing.Size(200, 20)
        Me.cmb그룹.TabIndex = 1
        '
        'txt자택주소1
        '
        Me.txt자택주소1.Location = New System.Drawing.Point(78, 272)
        Me.txt자택주소1.Name = "txt자택주소1"
        Me.txt자택주소1.Size = New System.Drawing.Size(388, 21)
        Me.txt자택주소1.TabIndex = 15
        '
        'txt자택주소2
        '
        Me.txt자택주소2.Location = New System.Drawing.Point(78, 296)
        Me.txt자택주소2.Name = "txt자택주소2"
        Me.txt자택주소2.Size = New System.Drawing.Size(388, 21)
        Me.txt자택주소2.TabIndex = 16
        '
        'txt회사주소2
        '
        Me.txt회사주소2.Location = New System.Drawing.Point(78, 296)
        Me.txt회사주소2.Name = "txt회사주소2"
        Me.txt회사주소2.Size = New System.Drawing.Size(388, 21)
        Me.txt회사주소2.TabIndex = 19
        '
        'txt회사주소1
        '
        Me.txt회사주소1.Location = New System.Drawing.Point(78, 272)
        Me.txt회사주소1.Name = "txt회사주소1"
        Me.txt회사주소1.Size = New System.Drawing.Size(388, 21)
        Me.txt회사주소1.TabIndex = 18
        '
        'lbl자택주소
        '
        Me.lbl자택주소.AutoEllipsis = True
        Me.lbl자택주소.BackColor = System.Drawing.Color.Blue
        Me.lbl자택주소.ForeColor = System.Drawing.Color.White
        Me.lbl자택주소.Location = New System.Drawing.Point(6, 273)
        Me.lbl자택주소.Name = "lbl자택주소"
        Me.lbl자택주소.Size = New System.Drawing.Size(68, 21)
        Me.lbl자택주소.TabIndex = 59
        Me.lbl자택주소.Text = "자택주소"
        Me.lbl자택주소.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl자택우편
        '
        Me.lbl자택우편.AutoEllipsis = True
        Me.lbl자택우편.BackColor = System.Drawing.Color.Blue
        Me.lbl자택우편.ForeColor = System.Drawing.Color.White
        Me.lbl자택우편.Location = New System.Drawing.Point(6, 249)
        Me.lbl자택우편.Name = "lbl자택우편"
        Me.lbl자택우편.Size = New System.Drawing.Size(68, 21)
        Me.lbl자택우편.TabIndex = 60
        Me.lbl자택우편.Text = "자택우편"
        Me.lbl자택우편.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사주소
        '
        Me.Lbl회사주소.AutoEllipsis = True
        Me.Lbl회사주소.BackColor = System.Drawing.Color.Green
        Me.Lbl회사주소.ForeColor = System.Drawing.Color.White
        Me.Lbl회사주소.Location = New System.Drawing.Point(6, 272)
        Me.Lbl회사주소.Name = "Lbl회사주소"
        Me.Lbl회사주소.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사주소.TabIndex = 7
        Me.Lbl회사주소.Text = "회사주소"
        Me.Lbl회사주소.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사우편
        '
        Me.Lbl회사우편.AutoEllipsis = True
        Me.Lbl회사우편.BackColor = System.Drawing.Color.Green
        Me.Lbl회사우편.ForeColor = System.Drawing.Color.White
        Me.Lbl회사우편.Location = New System.Drawing.Point(6, 248)
        Me.Lbl회사우편.Name = "Lbl회사우편"
        Me.Lbl회사우편.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사우편.TabIndex = 8
        Me.Lbl회사우편.Text = "회사우편"
        Me.Lbl회사우편.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl메모2
        '
        Me.pnl메모2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl메모2.Controls.Add(Me.txt메모2)
        Me.pnl메모2.Location = New System.Drawing.Point(78, 416)
        Me.pnl메모2.Name = "pnl메모2"
        Me.pnl메모2.Size = New System.Drawing.Size(388, 21)
        Me.pnl메모2.TabIndex = 70
        '
        'txt메모2
        '
        Me.txt메모2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt메모2.ContextMenuStrip = Me.Cmu주소록메모2
        Me.txt메모2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt메모2.Location = New System.Drawing.Point(0, 0)
        Me.txt메모2.Name = "txt메모2"
        Me.txt메모2.Size = New System.Drawing.Size(386, 19)
        Me.txt메모2.TabIndex = 4
        Me.txt메모2.Text = ""
        '
        'Cmu주소록메모2
        '
        Me.Cmu주소록메모2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM잘라내기2, Me.TSM복사2, Me.TSM붙여넣기2})
        Me.Cmu주소록메모2.Name = "CMU일정"
        Me.Cmu주소록메모2.Size = New System.Drawing.Size(181, 70)
        '
        'TSM잘라내기2
        '
        Me.TSM잘라내기2.Name = "TSM잘라내기2"
        Me.TSM잘라내기2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.TSM잘라내기2.Size = New System.Drawing.Size(180, 22)
        Me.TSM잘라내기2.Text = "잘라내기(&X)"
        '
        'TSM복사2
        '
        Me.TSM복사2.Name = "TSM복사2"
        Me.TSM복사2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TSM복사2.Size = New System.Drawing.Size(180, 22)
        Me.TSM복사2.Text = "복사(&C)"
        '
        'TSM붙여넣기2
        '
        Me.TSM붙여넣기2.Name = "TSM붙여넣기2"
        Me.TSM붙여넣기2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.TSM붙여넣기2.Size = New System.Drawing.Size(180, 22)
        Me.TSM붙여넣기2.Text = "붙여넣기(&V)"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Pnl메모)
        Me.TabPage2.Controls.Add(Me.btn날짜)
        Me.TabPage2.Controls.Add(Me.Lbl메모이름)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(472, 446)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "메모"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Pnl메모
        '
        Me.Pnl메모.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl메모.Controls.Add(Me.txt메모)
        Me.Pnl메모.Location = New System.Drawing.Point(11, 33)
        Me.Pnl메모.Name = "Pnl메모"
        Me.Pnl메모.Size = New System.Drawing.Size(451, 407)
        Me.Pnl메모.TabIndex = 27
        '
        'txt메모
        '
        Me.txt메모.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt메모.ContextMenuStrip = Me.Cmu주소록메모1
        Me.txt메모.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt메모.Location = New System.Drawing.Point(0, 0)
        Me.txt메모.Name = "txt메모"
        Me.txt메모.Size = New System.Drawing.Size(449, 405)
        Me.txt메모.TabIndex = 4
        Me.txt메모.Text = ""
        '
        'Cmu주소록메모1
        '
        Me.Cmu주소록메모1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM잘라내기1, Me.TSM복사1, Me.TSM붙여넣기1})
        Me.Cmu주소록메모1.Name = "CMU일정"
        Me.Cmu주소록메모1.Size = New System.Drawing.Size(181, 70)
        '
        'TSM잘라내기1
        '
        Me.TSM잘라내기1.Name = "TSM잘라내기1"
        Me.TSM잘라내기1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.TSM잘라내기1.Size = New System.Drawing.Size(180, 22)
        Me.TSM잘라내기1.Text = "잘라내기(&X)"
        '
        'TSM복사1
        '
        Me.TSM복사1.Name = "TSM복사1"
        Me.TSM복사1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TSM복사1.Size = New System.Drawing.Size(180, 22)
        Me.TSM복사1.Text = "복사(&C)"
        '
        'TSM붙여넣기1
        '
        Me.TSM붙여넣기1.Name = "TSM붙여넣기1"
        Me.TSM붙여넣기1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.TSM붙여넣기1.Size = New System.Drawing.Size(180, 22)
        Me.TSM붙여넣기1.Text = "붙여넣기(&V)"
        '
        'btn날짜
        '
        Me.btn날짜.Location = New System.Drawing.Point(393, 5)
        Me.btn날짜.Name = "btn날짜"
        Me.btn날짜.Size = New System.Drawing.Size(69, 22)
        Me.btn날짜.TabIndex = 26
        Me.btn날짜.Text = "날짜(&D)"
        Me.ToolTip1.SetToolTip(Me.btn날짜, "날짜와 시간 넣기")
        Me.btn날짜.UseVisualStyleBackColor = True
        '
        'Lbl메모이름
        '
        Me.Lbl메모이름.AutoEllipsis = True
        Me.Lbl메모이름.Location = New System.Drawing.Point(9, 9)
        Me.Lbl메모이름.Name = "Lbl메모이름"
        Me.Lbl메모이름.Size = New System.Drawing.Size(375, 12)
        Me.Lbl메모이름.TabIndex = 25
        Me.Lbl메모이름.Text = "성명 : "
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Chk6Month)
        Me.TabPage3.Controls.Add(Me.PicFilter)
        Me.TabPage3.Controls.Add(Me.TxtFilter)
        Me.TabPage3.Controls.Add(Me.chk반복일정하나만)
        Me.TabPage3.Controls.Add(Me.chk일정내용한줄표시)
        Me.TabPage3.Controls.Add(Me.lbl일정이름)
        Me.TabPage3.Controls.Add(Me.grdiLjung)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(472, 446)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "관련일정"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Chk6Month
        '
        Me.Chk6Month.AutoSize = True
        Me.Chk6Month.Location = New System.Drawing.Point(219, 32)
        Me.Chk6Month.Name = "Chk6Month"
        Me.Chk6Month.Size = New System.Drawing.Size(202, 16)
        Me.Chk6Month.TabIndex = 32
        Me.Chk6Month.Text = "최근 6개월 이내 관련일정만 조회"
        Me.Chk6Month.UseVisualStyleBackColor = True
        '
        'PicFilter
        '
        Me.PicFilter.Image = My.Resources.Resources.find6
        Me.PicFilter.Location = New System.Drawing.Point(31, 28)
        Me.PicFilter.Name = "PicFilter"
        Me.PicFilter.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.PicFilter.Size = New System.Drawing.Size(20, 19)
        Me.PicFilter.TabIndex = 31
        Me.PicFilter.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicFilter, "검색어를 입력하면 해당검색어가 포함된 관련일정만 조회됩니다")
        '
        'TxtFilter
        '
        Me.TxtFilter.Location = New System.Drawing.Point(56, 26)
        Me.TxtFilter.Name = "TxtFilter"
        Me.TxtFilter.Size = New System.Drawing.Size(118, 21)
        Me.TxtFilter.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.TxtFilter, "검색어를 입력하면 해당검색어가 포함된 관련일정만 조회됩니다")
        '
        'chk반복일정하나만
        '
        Me.chk반복일정하나만.AutoSize = True
        Me.chk반복일정하나만.Location = New System.Drawing.Point(353, 9)
        Me.chk반복일정하나만.Name = "chk반복일정하나만"
        Me.chk반복일정하나만.Size = New System.Drawing.Size(112, 16)
        Me.chk반복일정하나만.TabIndex = 28
        Me.chk반복일정하나만.Text = "반복일정 하나만"
        Me.chk반복일정하나만.UseVisualStyleBackColor = True
        '
        'chk일정내용한줄표시
        '
        Me.chk일정내용한줄표시.AutoSize = True
        Me.chk일정내용한줄표시.Location = New System.Drawing.Point(218, 10)
        Me.chk일정내용한줄표시.Name = "chk일정내용한줄표시"
        Me.chk일정내용한줄표시.Size = New System.Drawing.Size(112, 16)
        Me.chk일정내용한줄표시.TabIndex = 27
        Me.chk일정내용한줄표시.Text = "일정내용 한줄로"
        Me.chk일정내용한줄표시.UseVisualStyleBackColor = True
        '
        'lbl일정이름
        '
        Me.lbl일정이름.AutoEllipsis = True
        Me.lbl일정이름.Location = New System.Drawing.Point(8, 10)
        Me.lbl일정이름.Name = "lbl일정이름"
        Me.lbl일정이름.Size = New System.Drawing.Size(240, 12)
        Me.lbl일정이름.TabIndex = 26
        Me.lbl일정이름.Text = "성명 : "
        '
        'grdiLjung
        '
        Me.grdiLjung.AllowUserToAddRows = False
        Me.grdiLjung.AllowUserToDeleteRows = False
        Me.grdiLjung.AllowUserToOrderColumns = True
        Me.grdiLjung.BackgroundColor = System.Drawing.Color.White
        Me.grdiLjung.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdiLjung.ColumnHeadersHeight = 29
        Me.grdiLjung.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdiLjung.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.grdiLjung.ContextMenuStrip = Me.CMU주소록일정
        Me.grdiLjung.Location = New System.Drawing.Point(3, 53)
        Me.grdiLjung.Name = "grdiLjung"
        Me.grdiLjung.ReadOnly = True
        Me.grdiLjung.RowHeadersWidth = 51
        Me.grdiLjung.RowTemplate.Height = 23
        Me.grdiLjung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdiLjung.ShowCellToolTips = False
        Me.grdiLjung.Size = New System.Drawing.Size(462, 372)
        Me.grdiLjung.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "일시"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "일정내용"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'CMU주소록일정
        '
        Me.CMU주소록일정.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMU주소록일정.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu선택일정수정, Me.ToolStripSeparator6, Me.Mnu선택일정삭제, Me.Mnu선택일정인쇄})
        Me.CMU주소록일정.Name = "CMU일정"
        Me.CMU주소록일정.Size = New System.Drawing.Size(151, 76)
        '
        'Mnu선택일정수정
        '
        Me.Mnu선택일정수정.Name = "Mnu선택일정수정"
        Me.Mnu선택일정수정.Size = New System.Drawing.Size(150, 22)
        Me.Mnu선택일정수정.Text = "선택일정 수정"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(147, 6)
        '
        'Mnu선택일정삭제
        '
        Me.Mnu선택일정삭제.Name = "Mnu선택일정삭제"
        Me.Mnu선택일정삭제.Size = New System.Drawing.Size(150, 22)
        Me.Mnu선택일정삭제.Text = "선택일정 삭제"
        '
        'Mnu선택일정인쇄
        '
        Me.Mnu선택일정인쇄.Name = "Mnu선택일정인쇄"
        Me.Mnu선택일정인쇄.Size = New System.Drawing.Size(150, 22)
        Me.Mnu선택일정인쇄.Text = "조회일정 인쇄"
        '
        'Cmb조회그룹
        '
        Me.Cmb조회그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb조회그룹.FormattingEnabled = True
        Me.Cmb조회그룹.Location = New System.Drawing.Point(8, 9)
        Me.Cmb조회그룹.Name = "Cmb조회그룹"
        Me.Cmb조회그룹.Size = New System.Drawing.Size(160, 20)
        Me.Cmb조회그룹.TabIndex = 3
        '
        'Lbl입력일
        '
        Me.Lbl입력일.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl입력일.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Lbl입력일.Location = New System.Drawing.Point(528, 11)
        Me.Lbl입력일.Name = "Lbl입력일"
        Me.Lbl입력일.Size = New System.Drawing.Size(256, 16)
        Me.Lbl입력일.TabIndex = 4
        Me.Lbl입력일.Text = "입력일/수정일 :  00.00.00 / 00.00.00"
        Me.Lbl입력일.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pnl탐색
        '
        Me.pnl탐색.Controls.Add(Me.Lbl건수)
        Me.pnl탐색.Controls.Add(Me.chk회사명탐색)
        Me.pnl탐색.Controls.Add(Me.btnA)
        Me.pnl탐색.Controls.Add(Me.btn카)
        Me.pnl탐색.Controls.Add(Me.btn차)
        Me.pnl탐색.Controls.Add(Me.btn파)
        Me.pnl탐색.Controls.Add(Me.btn하)
        Me.pnl탐색.Controls.Add(Me.btn타)
        Me.pnl탐색.Controls.Add(Me.btn바)
        Me.pnl탐색.Controls.Add(Me.btn사)
        Me.pnl탐색.Controls.Add(Me.btn아)
        Me.pnl탐색.Controls.Add(Me.btn자)
        Me.pnl탐색.Controls.Add(Me.btn나)
        Me.pnl탐색.Controls.Add(Me.btn다)
        Me.pnl탐색.Controls.Add(Me.btn라)
        Me.pnl탐색.Controls.Add(Me.btn마)
        Me.pnl탐색.Controls.Add(Me.btn가)
        Me.pnl탐색.Location = New System.Drawing.Point(8, 485)
        Me.pnl탐색.Name = "pnl탐색"
        Me.pnl탐색.Size = New System.Drawing.Size(617, 22)
        Me.pnl탐색.TabIndex = 7
        '
        'Lbl건수
        '
        Me.Lbl건수.AutoSize = True
        Me.Lbl건수.Location = New System.Drawing.Point(377, 3)
        Me.Lbl건수.Name = "Lbl건수"
        Me.Lbl건수.Size = New System.Drawing.Size(113, 12)
        Me.Lbl건수.TabIndex = 36
        Me.Lbl건수.Text = "현위치/총건수 : 0/0"
        '
        'chk회사명탐색
        '
        Me.chk회사명탐색.AutoSize = True
        Me.chk회사명탐색.Location = New System.Drawing.Point(288, 2)
        Me.chk회사명탐색.Name = "chk회사명탐색"
        Me.chk회사명탐색.Size = New System.Drawing.Size(84, 16)
        Me.chk회사명탐색.TabIndex = 26
        Me.chk회사명탐색.Text = "회사명탐색"
        Me.ToolTip1.SetToolTip(Me.chk회사명탐색, "선택시 회사명 탐색, 비선택시 성명으로 탐색")
        Me.chk회사명탐색.UseVisualStyleBackColor = True
        '
        'btnA
        '
        Me.btnA.Location = New System.Drawing.Point(266, -1)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(20, 20)
        Me.btnA.TabIndex = 21
        Me.btnA.Text = "A"
        Me.btnA.UseVisualStyleBackColor = True
        '
        'btn카
        '
        Me.btn카.Location = New System.Drawing.Point(190, -1)
        Me.btn카.Name = "btn카"
        Me.btn카.Size = New System.Drawing.Size(20, 20)
        Me.btn카.TabIndex = 20
        Me.btn카.Text = "ㅋ"
        Me.btn카.UseVisualStyleBackColor = True
        '
        'btn차
        '
        Me.btn차.Location = New System.Drawing.Point(171, -1)
        Me.btn차.Name = "btn차"
        Me.btn차.Size = New System.Drawing.Size(20, 20)
        Me.btn차.TabIndex = 19
        Me.btn차.Text = "ㅊ"
        Me.btn차.UseVisualStyleBackColor = True
        '
        'btn파
        '
        Me.btn파.Location = New System.Drawing.Point(228, -1)
        Me.btn파.Name = "btn파"
        Me.btn파.Size = New System.Drawing.Size(20, 20)
        Me.btn파.TabIndex = 18
        Me.btn파.Text = "ㅍ"
        Me.btn파.UseVisualStyleBackColor = True
        '
        'btn하
        '
        Me.btn하.Location = New System.Drawing.Point(247, -1)
        Me.btn하.Name = "btn하"
        Me.btn하.Size = New System.Drawing.Size(20, 20)
        Me.btn하.TabIndex = 17
        Me.btn하.Text = "ㅎ"
        Me.btn하.UseVisualStyleBackColor = True
        '
        'btn타
        '
        Me.btn타.Location = New System.Drawing.Point(209, -1)
        Me.btn타.Name = "btn타"
        Me.btn타.Size = New System.Drawing.Size(20, 20)
        Me.btn타.TabIndex = 16
        Me.btn타.Text = "ㅌ"
        Me.btn타.UseVisualStyleBackColor = True
        '
        'btn바
        '
        Me.btn바.Location = New System.Drawing.Point(95, -1)
        Me.btn바.Name = "btn바"
        Me.btn바.Size = New System.Drawing.Size(20, 20)
        Me.btn바.TabIndex = 15
        Me.btn바.Text = "ㅂ"
        Me.btn바.UseVisualStyleBackColor = True
        '
        'btn사
        '
        Me.btn사.Location = New System.Drawing.Point(114, -1)
        Me.btn사.Name = "btn사"
        Me.btn사.Size = New System.Drawing.Size(20, 20)
        Me.btn사.TabIndex = 14
        Me.btn사.Text = "ㅅ"
        Me.btn사.UseVisualStyleBackColor = True
        '
        'btn아
        '
        Me.btn아.Location = New System.Drawing.Point(133, -1)
        Me.btn아.Name = "btn아"
        Me.btn아.Size = New System.Drawing.Size(20, 20)
        Me.btn아.TabIndex = 13
        Me.btn아.Text = "ㅇ"
        Me.btn아.UseVisualStyleBackColor = True
        '
        'btn자
        '
        Me.btn자.Location = New System.Drawing.Point(152, -1)
        Me.btn자.Name = "btn자"
        Me.btn자.Size = New System.Drawing.Size(20, 20)
        Me.btn자.TabIndex = 12
        Me.btn자.Text = "ㅈ"
        Me.btn자.UseVisualStyleBackColor = True
        '
        'btn나
        '
        Me.btn나.Location = New System.Drawing.Point(19, -1)
        Me.btn나.Name = "btn나"
        Me.btn나.Size = New System.Drawing.Size(20, 20)
        Me.btn나.TabIndex = 11
        Me.btn나.Text = "ㄴ"
        Me.btn나.UseVisualStyleBackColor = True
        '
        'btn다
        '
        Me.btn다.Location = New System.Drawing.Point(38, -1)
        Me.btn다.Name = "btn다"
        Me.btn다.Size = New System.Drawing.Size(20, 20)
        Me.btn다.TabIndex = 10
        Me.btn다.Text = "ㄷ"
        Me.btn다.UseVisualStyleBackColor = True
        '
        'btn라
        '
        Me.btn라.Location = New System.Drawing.Point(57, -1)
        Me.btn라.Name = "btn라"
        Me.btn라.Size = New System.Drawing.Size(20, 20)
        Me.btn라.TabIndex = 9
        Me.btn라.Text = "ㄹ"
        Me.btn라.UseVisualStyleBackColor = True
        '
        'btn마
        '
        Me.btn마.Location = New System.Drawing.Point(76, -1)
        Me.btn마.Name = "btn마"
        Me.btn마.Size = New System.Drawing.Size(20, 20)
        Me.btn마.TabIndex = 8
        Me.btn마.Text = "ㅁ"
        Me.btn마.UseVisualStyleBackColor = True
        '
        'btn가
        '
        Me.btn가.Location = New System.Drawing.Point(0, -1)
        Me.btn가.Name = "btn가"
        Me.btn가.Size = New System.Drawing.Size(20, 20)
        Me.btn가.TabIndex = 7
        Me.btn가.Text = "ㄱ"
        Me.btn가.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Green
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMenu1})
        Me.ToolStrip1.Location = New System.Drawing.Point(175, 8)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(47, 25)
        Me.ToolStrip1.TabIndex = 35
        '
        'TSMenu1
        '
        Me.TSMenu1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMenu1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu상세검색, Me.Mnu엑셀출력, Me.Mnu라벨인쇄, Me.ToolStripSeparator1, Me.Mnu항목이름변경, Me.Mnu항목위치변경, Me.ToolStripSeparator3, Me.Mnu주소록명변경, Me.Mnu주소록옵션, Me.Mnu엑셀자료가져오기, Me.ToolStripSeparator5, Me.Mnu선택주소록2그룹변경})
        Me.TSMenu1.ForeColor = System.Drawing.Color.White
        Me.TSMenu1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMenu1.Name = "TSMenu1"
        Me.TSMenu1.Size = New System.Drawing.Size(44, 22)
        Me.TSMenu1.Text = "메뉴"
        '
        'Mnu상세검색
        '
        Me.Mnu상세검색.Name = "Mnu상세검색"
        Me.Mnu상세검색.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.Mnu상세검색.Size = New System.Drawing.Size(194, 22)
        Me.Mnu상세검색.Text = "상세검색"
        '
        'Mnu엑셀출력
        '
        Me.Mnu엑셀출력.Image = CType(resources.GetObject("Mnu엑셀출력.Image"), System.Drawing.Image)
        Me.Mnu엑셀출력.Name = "Mnu엑셀출력"
        Me.Mnu엑셀출력.Size = New System.Drawing.Size(194, 22)
        Me.Mnu엑셀출력.Text = "엑셀로 출력(내보내기)"
        '
        'Mnu라벨인쇄
        '
        Me.Mnu라벨인쇄.Image = CType(resources.GetObject("Mnu라벨인쇄.Image"), System.Drawing.Image)
        Me.Mnu라벨인쇄.Name = "Mnu라벨인쇄"
        Me.Mnu라벨인쇄.Size = New System.Drawing.Size(194, 22)
        Me.Mnu라벨인쇄.Text = "우편라벨 인쇄"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(191, 6)
        '
        'Mnu항목이름변경
        '
        Me.Mnu항목이름변경.Name = "Mnu항목이름변경"
        Me.Mnu항목이름변경.Size = New System.Drawing.Size(194, 22)
        Me.Mnu항목이름변경.Text = "항목의 이름 색깔 변경"
        '
        'Mnu항목위치변경
        '
        Me.Mnu항목위치변경.Name = "Mnu항목위치변경"
        Me.Mnu항목위치변경.Size = New System.Drawing.Size(194, 22)
        Me.Mnu항목위치변경.Text = "항목의 위치 및 숨기기"
        Me.Mnu항목위치변경.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(191, 6)
        '
        'Mnu주소록명변경
        '
        Me.Mnu주소록명변경.Name = "Mnu주소록명변경"
        Me.Mnu주소록명변경.Size = New System.Drawing.Size(194, 22)
        Me.Mnu주소록명변경.Text = "그룹명 관리"
        '
        'Mnu주소록옵션
        '
        Me.Mnu주소록옵션.Image = CType(resources.GetObject("Mnu주소록옵션.Image"), System.Drawing.Image)
        Me.Mnu주소록옵션.Name = "Mnu주소록옵션"
        Me.Mnu주소록옵션.Size = New System.Drawing.Size(194, 22)
        Me.Mnu주소록옵션.Text = "주소록 옵션"
        '
        'Mnu엑셀자료가져오기
        '
        Me.Mnu엑셀자료가져오기.Name = "Mnu엑셀자료가져오기"
        Me.Mnu엑셀자료가져오기.Size = New System.Drawing.Size(194, 22)
        Me.Mnu엑셀자료가져오기.Text = "엑셀자료 가져오기"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(191, 6)
        '
        'Mnu선택주소록2그룹변경
        '
        Me.Mnu선택주소록2그룹변경.Name = "Mnu선택주소록2그룹변경"
        Me.Mnu선택주소록2그룹변경.Size = New System.Drawing.Size(194, 22)
        Me.Mnu선택주소록2그룹변경.Text = "선택한 항목 그룹변경"
        '
        'pnl버튼
        '
        Me.pnl버튼.Controls.Add(Me.chk추가시화면지움)
        Me.pnl버튼.Controls.Add(Me.btnDelete)
        Me.pnl버튼.Controls.Add(Me.btnAdd)
        Me.pnl버튼.Controls.Add(Me.btnSave)
        Me.pnl버튼.Controls.Add(Me.btnClose)
        Me.pnl버튼.Location = New System.Drawing.Point(413, 485)
        Me.pnl버튼.Name = "pnl버튼"
        Me.pnl버튼.Size = New System.Drawing.Size(376, 54)
        Me.pnl버튼.TabIndex = 36
        '
        'chk추가시화면지움
        '
        Me.chk추가시화면지움.AutoSize = True
        Me.chk추가시화면지움.Location = New System.Drawing.Point(268, 2)
        Me.chk추가시화면지움.Name = "chk추가시화면지움"
        Me.chk추가시화면지움.Size = New System.Drawing.Size(108, 16)
        Me.chk추가시화면지움.TabIndex = 34
        Me.chk추가시화면지움.Text = "추가시화면지움"
        Me.ToolTip1.SetToolTip(Me.chk추가시화면지움, "추가버튼 클릭시 화면의 모든 내용을 지웁니다.")
        Me.chk추가시화면지움.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.delete
        Me.btnDelete.Location = New System.Drawing.Point(189, 24)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(87, 24)
        Me.btnDelete.TabIndex = 33
        Me.btnDelete.Text = "삭제(&D)"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnDelete, "현재 선택된 항목을 삭제합니다.")
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(97, 24)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(87, 24)
        Me.btnAdd.TabIndex = 32
        Me.btnAdd.Tag = "추가"
        Me.btnAdd.Text = "추가(&A)"
        Me.ToolTip1.SetToolTip(Me.btnAdd, "새로입력할때 클릭하세요.")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(5, 24)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 24)
        Me.btnSave.TabIndex = 27
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnSave, "현재 화면을 저장합니다.")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(281, 23)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 24)
        Me.btnClose.TabIndex = 30
        Me.btnClose.Text = "닫기"
        Me.ToolTip1.SetToolTip(Me.btnClose, "화면을 닫습니다.")
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'pnl새로고침
        '
        Me.pnl새로고침.Controls.Add(Me.txt검색2)
        Me.pnl새로고침.Controls.Add(Me.btnFind)
        Me.pnl새로고침.Controls.Add(Me.txt검색)
        Me.pnl새로고침.Controls.Add(Me.cmb검색)
        Me.pnl새로고침.Controls.Add(Me.btn새로고침)
        Me.pnl새로고침.Controls.Add(Me.chk전체선택)
        Me.pnl새로고침.Location = New System.Drawing.Point(6, 504)
        Me.pnl새로고침.Name = "pnl새로고침"
        Me.pnl새로고침.Size = New System.Drawing.Size(401, 32)
        Me.pnl새로고침.TabIndex = 37
        '
        'txt검색2
        '
        Me.txt검색2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt검색2.Location = New System.Drawing.Point(299, 6)
        Me.txt검색2.Name = "txt검색2"
        Me.txt검색2.Size = New System.Drawing.Size(74, 21)
        Me.txt검색2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txt검색2, "검색어2 : 검색할 문자을 입력후 엔터키를 누르세요.")
        '
        'btnFind
        '
        Me.btnFind.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnFind.Location = New System.Drawing.Point(375, 6)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(21, 21)
        Me.btnFind.TabIndex = 30
        Me.btnFind.Text = "F"
        Me.ToolTip1.SetToolTip(Me.btnFind, "검색을 시작합니다.")
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'txt검색
        '
        Me.txt검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt검색.Location = New System.Drawing.Point(208, 6)
        Me.txt검색.Name = "txt검색"
        Me.txt검색.Size = New System.Drawing.Size(90, 21)
        Me.txt검색.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt검색, "검색어1 : 검색할 문자을 입력후 엔터키를 누르세요.")
        '
        'cmb검색
        '
        Me.cmb검색.FormattingEnabled = True
        Me.cmb검색.Location = New System.Drawing.Point(128, 6)
        Me.cmb검색.Name = "cmb검색"
        Me.cmb검색.Size = New System.Drawing.Size(80, 20)
        Me.cmb검색.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.cmb검색, "검색할 대상 선택")
        '
        'btn새로고침
        '
        Me.btn새로고침.Location = New System.Drawing.Point(2, 4)
        Me.btn새로고침.Name = "btn새로고침"
        Me.btn새로고침.Size = New System.Drawing.Size(79, 24)
        Me.btn새로고침.TabIndex = 26
        Me.btn새로고침.Text = "새로고침(&R)"
        Me.ToolTip1.SetToolTip(Me.btn새로고침, "좌측 상단에 선택한 그룹으로 조회내용를 새로 고침니다. (F5)")
        Me.btn새로고침.UseVisualStyleBackColor = True
        '
        'chk전체선택
        '
        Me.chk전체선택.AutoSize = True
        Me.chk전체선택.Location = New System.Drawing.Point(84, 8)
        Me.chk전체선택.Name = "chk전체선택"
        Me.chk전체선택.Size = New System.Drawing.Size(38, 16)
        Me.chk전체선택.TabIndex = 29
        Me.chk전체선택.Text = "All"
        Me.ToolTip1.SetToolTip(Me.chk전체선택, "조회된 모든 항목을 선택합니다.")
        Me.chk전체선택.UseVisualStyleBackColor = True
        '
        'txtiMiD
        '
        Me.txtiMiD.Location = New System.Drawing.Point(795, 485)
        Me.txtiMiD.Name = "txtiMiD"
        Me.txtiMiD.Size = New System.Drawing.Size(45, 21)
        Me.txtiMiD.TabIndex = 38
        Me.txtiMiD.Text = "임시id"
        Me.txtiMiD.Visible = False
        '
        'chkRightExtend
        '
        Me.chkRightExtend.AutoSize = True
        Me.chkRightExtend.Location = New System.Drawing.Point(41, 13)
        Me.chkRightExtend.Name = "chkRightExtend"
        Me.chkRightExtend.Size = New System.Drawing.Size(15, 14)
        Me.chkRightExtend.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.chkRightExtend, "우측으로 확장")
        Me.chkRightExtend.UseVisualStyleBackColor = True
        '
        'chkLeftExtend
        '
        Me.chkLeftExtend.AutoSize = True
        Me.chkLeftExtend.Location = New System.Drawing.Point(4, 12)
        Me.chkLeftExtend.Name = "chkLeftExtend"
        Me.chkLeftExtend.Size = New System.Drawing.Size(15, 14)
        Me.chkLeftExtend.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.chkLeftExtend, "좌측으로 확장")
        Me.chkLeftExtend.UseVisualStyleBackColor = True
        '
        'picRightExtend
        '
        Me.picRightExtend.Image = My.Resources.Resources.triangleright16_1
        Me.picRightExtend.Location = New System.Drawing.Point(55, 11)
        Me.picRightExtend.Name = "picRightExtend"
        Me.picRightExtend.Size = New System.Drawing.Size(18, 16)
        Me.picRightExtend.TabIndex = 102
        Me.picRightExtend.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRightExtend, "우측으로 확장")
        '
        'picLeftExtend
        '
        Me.picLeftExtend.Image = My.Resources.Resources.triangleleft16_1
        Me.picLeftExtend.Location = New System.Drawing.Point(17, 11)
        Me.picLeftExtend.Name = "picLeftExtend"
        Me.picLeftExtend.Size = New System.Drawing.Size(18, 16)
        Me.picLeftExtend.TabIndex = 101
        Me.picLeftExtend.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picLeftExtend, "좌측으로 확장")
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'gbExtend
        '
        Me.gbExtend.Controls.Add(Me.picRightExtend)
        Me.gbExtend.Controls.Add(Me.picLeftExtend)
        Me.gbExtend.Controls.Add(Me.chkRightExtend)
        Me.gbExtend.Controls.Add(Me.chkLeftExtend)
        Me.gbExtend.Location = New System.Drawing.Point(226, 0)
        Me.gbExtend.Name = "gbExtend"
        Me.gbExtend.Size = New System.Drawing.Size(80, 33)
        Me.gbExtend.TabIndex = 40
        Me.gbExtend.TabStop = False
        '
        'ToolTipCell
        '
        Me.ToolTipCell.AutoPopDelay = 20000
        Me.ToolTipCell.InitialDelay = 500
        Me.ToolTipCell.ReshowDelay = 100
        '
        'pnlWeb
        '
        Me.pnlWeb.Controls.Add(Me.WebBrowserJusoAll)
        Me.pnlWeb.Controls.Add(Me.WebBrowserJusoOnce)
        Me.pnlWeb.Location = New System.Drawing.Point(790, 136)
        Me.pnlWeb.Name = "pnlWeb"
        Me.pnlWeb.Size = New System.Drawing.Size(142, 128)
        Me.pnlWeb.TabIndex = 41
        Me.pnlWeb.Visible = False
        '
        'WebBrowserJusoAll
        '
        Me.WebBrowserJusoAll.Location = New System.Drawing.Point(5, 61)
        Me.WebBrowserJusoAll.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserJusoAll.Name = "WebBrowserJusoAll"
        Me.WebBrowserJusoAll.Size = New System.Drawing.Size(116, 48)
        Me.WebBrowserJusoAll.TabIndex = 3
        '
        'WebBrowserJusoOnce
        '
        Me.WebBrowserJusoOnce.Location = New System.Drawing.Point(5, 7)
        Me.WebBrowserJusoOnce.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserJusoOnce.Name = "WebBrowserJusoOnce"
        Me.WebBrowserJusoOnce.Size = New System.Drawing.Size(116, 48)
        Me.WebBrowserJusoOnce.TabIndex = 2
        '
        'TmrTxtFilterChangeDelay
        '
        Me.TmrTxtFilterChangeDelay.Interval = 500
        Me.TmrTxtFilterChangeDelay.Tag = "검색어필터 실시간검색시 시간지연"
        '
        'frmJusoMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 546)
        Me.Controls.Add(Me.pnlWeb)
        Me.Controls.Add(Me.gbExtend)
        Me.Controls.Add(Me.pnl탐색)
        Me.Controls.Add(Me.txtiMiD)
        Me.Controls.Add(Me.GrdJuso)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.pnl버튼)
        Me.Controls.Add(Me.Lbl입력일)
        Me.Controls.Add(Me.Cmb조회그룹)
        Me.Controls.Add(Me.TCtrlJuso)
        Me.Controls.Add(Me.pnl새로고침)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 569)
        Me.Name = "frmJusoMain"
        Me.Text = "주소록"
        CType(Me.GrdJuso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMU주소록.ResumeLayout(False)
        Me.TCtrlJuso.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.pnl생일.ResumeLayout(False)
        Me.pnl생일.PerformLayout()
        Me.pnl기념일.ResumeLayout(False)
        Me.pnl기념일.PerformLayout()
        Me.pnl우편번호.ResumeLayout(False)
        Me.pnl우편번호.PerformLayout()
        Me.pnl라벨인쇄.ResumeLayout(False)
        Me.pnl라벨인쇄.PerformLayout()
        CType(Me.PBSajin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl메모2.ResumeLayout(False)
        Me.Cmu주소록메모2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Pnl메모.ResumeLayout(False)
        Me.Cmu주소록메모1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PicFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdiLjung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMU주소록일정.ResumeLayout(False)
        Me.pnl탐색.ResumeLayout(False)
        Me.pnl탐색.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnl버튼.ResumeLayout(False)
        Me.pnl버튼.PerformLayout()
        Me.pnl새로고침.ResumeLayout(False)
        Me.pnl새로고침.PerformLayout()
        CType(Me.picRightExtend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeftExtend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbExtend.ResumeLayout(False)
        Me.gbExtend.PerformLayout()
        Me.pnlWeb.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
