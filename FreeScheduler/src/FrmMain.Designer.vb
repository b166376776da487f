<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu자료파일선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu자료파일1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu자료파일2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu자료파일3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MMnu자료파일변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MMnu자료백업 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu자료복구 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu자료파일압축 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu자료정리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu이전데이타 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MMnu인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu화면인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu트레이 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu특기관리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu일정추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu추진추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MMnu일메모 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMnu월메모 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu주소록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu메모관리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu휴지통 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu휴지통비우기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MMnu매일의알람 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일정카테고리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu특기카테고리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu경구편집 = New System.Windows.Forms.ToolStripMenuItem()
        Me.경구내용처음부터시작ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu메인경구변경정지 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu다음경구 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu이전경구 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu새로고침 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일간보기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu주간보기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu월간보기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.통합검색ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuD오늘이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuD이전달이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuD다음달이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuD이전해이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuD다음해이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu빠른날짜이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu툴바숨기기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuToolbariConView = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPhraseView = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu가로방향 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnu선택보기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnu특기사항만 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnu일정만 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tMnu추진사항만 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.tMnu화면복귀 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일별넓이초기화 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeporate1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FTP자료업로드ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FTP자료다운로드ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.tMnuTimerAlarm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu352에서360업그레이드임시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu도움말 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnuabout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSplash = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu후원안내 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TbtnDaily = New System.Windows.Forms.ToolStripButton()
        Me.TbtnWeekly = New System.Windows.Forms.ToolStripButton()
        Me.TbtnMonthly = New System.Windows.Forms.ToolStripButton()
        Me.TbtnFind = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TbtnBackup = New System.Windows.Forms.ToolStripButton()
        Me.Tbtn인쇄 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TbtnHoliday = New System.Windows.Forms.ToolStripButton()
        Me.TbtnAlarm = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbtn주소록 = New System.Windows.Forms.ToolStripButton()
        Me.tbtn메모관리 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tbtn휴지통 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu선택보기 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Mnu특기사항만 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정만 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진사항만 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu화면복귀 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbtn트레이 = New System.Windows.Forms.ToolStripButton()
        Me.TSlblLink = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TslabelFilter = New System.Windows.Forms.ToolStripLabel()
        Me.TsTxtFilter = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblLink2 = New System.Windows.Forms.LinkLabel()
        Me.Dtp알람계산용 = New System.Windows.Forms.DateTimePicker()
        Me.Tmr알람 = New System.Windows.Forms.Timer(Me.components)
        Me.Grd오늘알람 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtpMainDate = New System.Windows.Forms.DateTimePicker()
        Me.imgL1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CtMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctMnuTimerAlarm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctMnu메모관리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctMnu주소록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctmnu보이기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctmnu숨기기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctmnu종료 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Nficon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.Lbl경구 = New System.Windows.Forms.Label()
        Me.CMU경구 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu경구내용편집 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu경구내용처음부터 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu경구내용변경정지 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMnu다음경구로 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmnu이전경구로 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Tmr화면인쇄 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl업데이트중 = New System.Windows.Forms.Label()
        Me.pnlWeb = New System.Windows.Forms.Panel()
        Me.WebBrowserMainOnce20201120 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserMainOnce20200201 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserMainOnce20200101 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserDayAll = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserDayOnce = New System.Windows.Forms.WebBrowser()
        Me.tmrClick = New System.Windows.Forms.Timer(Me.components)
        Me.TmrTxtFilterChangeDelay = New System.Windows.Forms.Timer(Me.components)
        Me.TmrDataLookup = New System.Windows.Forms.Timer(Me.components)
        Me.TmrWinFocus = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        CType(Me.Grd오늘알람, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CtMenu.SuspendLayout()
        Me.CMU경구.SuspendLayout()
        Me.pnlWeb.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.ToolsMenu, Me.FilterMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(943, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MMnu자료파일선택, Me.ToolStripSeparator4, Me.MMnu자료백업, Me.MMnu자료복구, Me.ToolStripSeparator5, Me.Mnu자료파일압축, Me.Mnu자료정리, Me.Mnu이전데이타, Me.ToolStripSeparator26, Me.MMnu인쇄, Me.MMnu화면인쇄, Me.ToolStripSeparator14, Me.Mnu트레이, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(57, 20)
        Me.FileMenu.Text = "파일(&F)"
        '
        'MMnu자료파일선택
        '
        Me.MMnu자료파일선택.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MMnu자료파일1, Me.MMnu자료파일2, Me.MMnu자료파일3, Me.ToolStripSeparator27, Me.MMnu자료파일변경})
        Me.MMnu자료파일선택.Name = "MMnu자료파일선택"
        Me.MMnu자료파일선택.Size = New System.Drawing.Size(254, 22)
        Me.MMnu자료파일선택.Text = "자료파일 선택"
        '
        'MMnu자료파일1
        '
        Me.MMnu자료파일1.Name = "MMnu자료파일1"
        Me.MMnu자료파일1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.MMnu자료파일1.Size = New System.Drawing.Size(248, 22)
        Me.MMnu자료파일1.Text = "자료파일1(실행폴더 내)"
        '
        'MMnu자료파일2
        '
        Me.MMnu자료파일2.Name = "MMnu자료파일2"
        Me.MMnu자료파일2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.MMnu자료파일2.Size = New System.Drawing.Size(248, 22)
        Me.MMnu자료파일2.Text = "자료파일2"
        '
        'MMnu자료파일3
        '
        Me.MMnu자료파일3.Name = "MMnu자료파일3"
        Me.MMnu자료파일3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.MMnu자료파일3.Size = New System.Drawing.Size(248, 22)
        Me.MMnu자료파일3.Text = "자료파일3"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(245, 6)
        '
        'MMnu자료파일변경
        '
        Me.MMnu자료파일변경.Name = "MMnu자료파일변경"
        Me.MMnu자료파일변경.Size = New System.Drawing.Size(248, 22)
        Me.MMnu자료파일변경.Text = "자료파일 설정"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(251, 6)
        '
        'MMnu자료백업
        '
        Me.MMnu자료백업.Name = "MMnu자료백업"
        Me.MMnu자료백업.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.MMnu자료백업.Size = New System.Drawing.Size(254, 22)
        Me.MMnu자료백업.Text = "자료파일 백업(&B)"
        '
        'MMnu자료복구
        '
        Me.MMnu자료복구.Name = "MMnu자료복구"
        Me.MMnu자료복구.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.MMnu자료복구.Size = New System.Drawing.Size(254, 22)
        Me.MMnu자료복구.Text = "백업한 자료파일 복구(&R)"
        Me.MMnu자료복구.ToolTipText = "백업한 자료를 복구합니다."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(251, 6)
        '
        'Mnu자료파일압축
        '
        Me.Mnu자료파일압축.Name = "Mnu자료파일압축"
        Me.Mnu자료파일압축.Size = New System.Drawing.Size(254, 22)
        Me.Mnu자료파일압축.Text = "자료파일 압축(&C)"
        '
        'Mnu자료정리
        '
        Me.Mnu자료정리.Name = "Mnu자료정리"
        Me.Mnu자료정리.Size = New System.Drawing.Size(254, 22)
        Me.Mnu자료정리.Text = "자료삭제"
        Me.Mnu자료정리.Visible = False
        '
        'Mnu이전데이타
        '
        Me.Mnu이전데이타.Name = "Mnu이전데이타"
        Me.Mnu이전데이타.Size = New System.Drawing.Size(254, 22)
        Me.Mnu이전데이타.Text = "(제거)v2.7 or v2.82파일 가져오기"
        Me.Mnu이전데이타.ToolTipText = "이전버전인 v2.7 이나 v2.82 의 자료를 가져옵니다."
        Me.Mnu이전데이타.Visible = False
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(251, 6)
        '
        'MMnu인쇄
        '
        Me.MMnu인쇄.Image = CType(resources.GetObject("MMnu인쇄.Image"), System.Drawing.Image)
        Me.MMnu인쇄.ImageTransparentColor = System.Drawing.Color.Black
        Me.MMnu인쇄.Name = "MMnu인쇄"
        Me.MMnu인쇄.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.MMnu인쇄.Size = New System.Drawing.Size(254, 22)
        Me.MMnu인쇄.Text = "인쇄(&P)"
        '
        'MMnu화면인쇄
        '
        Me.MMnu화면인쇄.Name = "MMnu화면인쇄"
        Me.MMnu화면인쇄.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.MMnu화면인쇄.Size = New System.Drawing.Size(254, 22)
        Me.MMnu화면인쇄.Text = "현재화면인쇄"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(251, 6)
        '
        'Mnu트레이
        '
        Me.Mnu트레이.Name = "Mnu트레이"
        Me.Mnu트레이.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Mnu트레이.Size = New System.Drawing.Size(254, 22)
        Me.Mnu트레이.Text = "트레이로 숨김(&H)"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.ExitToolStripMenuItem.Text = "끝내기(&X)"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MMnu특기관리, Me.MMnu일정추가, Me.MMnu추진추가, Me.ToolStripSeparator6, Me.MMnu일메모, Me.MMnu월메모, Me.ToolStripSeparator7, Me.Mnu주소록, Me.Mnu메모관리, Me.Menu휴지통, Me.Menu휴지통비우기, Me.ToolStripSeparator12, Me.MMnu매일의알람, Me.ToolStripSeparator20, Me.Mnu일정카테고리, Me.Mnu특기카테고리, Me.ToolStripSeparator31, Me.Mnu경구편집, Me.경구내용처음부터시작ToolStripMenuItem, Me.Mnu메인경구변경정지, Me.Mnu다음경구, Me.Mnu이전경구})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(57, 20)
        Me.EditMenu.Text = "편집(&E)"
        '
        'MMnu특기관리
        '
        Me.MMnu특기관리.Name = "MMnu특기관리"
        Me.MMnu특기관리.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.MMnu특기관리.Size = New System.Drawing.Size(226, 22)
        Me.MMnu특기관리.Text = "특기사항 관리(&T)"
        '
        'MMnu일정추가
        '
        Me.MMnu일정추가.ImageTransparentColor = System.Drawing.Color.Black
        Me.MMnu일정추가.Name = "MMnu일정추가"
        Me.MMnu일정추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.MMnu일정추가.Size = New System.Drawing.Size(226, 22)
        Me.MMnu일정추가.Text = "일정추가(&A)"
        '
        'MMnu추진추가
        '
        Me.MMnu추진추가.ImageTransparentColor = System.Drawing.Color.Black
        Me.MMnu추진추가.Name = "MMnu추진추가"
        Me.MMnu추진추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.MMnu추진추가.Size = New System.Drawing.Size(226, 22)
        Me.MMnu추진추가.Text = "추진사항추가(&B)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(223, 6)
        '
        'MMnu일메모
        '
        Me.MMnu일메모.Name = "MMnu일메모"
        Me.MMnu일메모.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.MMnu일메모.Size = New System.Drawing.Size(226, 22)
        Me.MMnu일메모.Text = "일별메모(&D)"
        '
        'MMnu월메모
        '
        Me.MMnu월메모.Name = "MMnu월메모"
        Me.MMnu월메모.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MMnu월메모.Size = New System.Drawing.Size(226, 22)
        Me.MMnu월메모.Text = "월별메모(&M)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu주소록
        '
        Me.Mnu주소록.Name = "Mnu주소록"
        Me.Mnu주소록.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.Mnu주소록.Size = New System.Drawing.Size(226, 22)
        Me.Mnu주소록.Text = "명함관리/주소록"
        '
        'Mnu메모관리
        '
        Me.Mnu메모관리.Name = "Mnu메모관리"
        Me.Mnu메모관리.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.Mnu메모관리.Size = New System.Drawing.Size(226, 22)
        Me.Mnu메모관리.Text = "메모관리"
        '
        'Menu휴지통
        '
        Me.Menu휴지통.Name = "Menu휴지통"
        Me.Menu휴지통.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.Menu휴지통.Size = New System.Drawing.Size(226, 22)
        Me.Menu휴지통.Text = "휴지통"
        '
        'Menu휴지통비우기
        '
        Me.Menu휴지통비우기.Name = "Menu휴지통비우기"
        Me.Menu휴지통비우기.Size = New System.Drawing.Size(226, 22)
        Me.Menu휴지통비우기.Text = "휴지통 비우기"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(223, 6)
        '
        'MMnu매일의알람
        '
        Me.MMnu매일의알람.Name = "MMnu매일의알람"
        Me.MMnu매일의알람.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.MMnu매일의알람.Size = New System.Drawing.Size(226, 22)
        Me.MMnu매일의알람.Text = "매일의 알람"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu일정카테고리
        '
        Me.Mnu일정카테고리.Name = "Mnu일정카테고리"
        Me.Mnu일정카테고리.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정카테고리.Text = "일정추진 카테고리 편집"
        '
        'Mnu특기카테고리
        '
        Me.Mnu특기카테고리.Name = "Mnu특기카테고리"
        Me.Mnu특기카테고리.Size = New System.Drawing.Size(226, 22)
        Me.Mnu특기카테고리.Text = "특기사항 카테고리 편집"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu경구편집
        '
        Me.Mnu경구편집.Name = "Mnu경구편집"
        Me.Mnu경구편집.Size = New System.Drawing.Size(226, 22)
        Me.Mnu경구편집.Text = "경구내용 편집"
        Me.Mnu경구편집.ToolTipText = "메모장을 열어 경구내용을 편집합니다.(파일위치 프리스케줄러 설치폴더)"
        '
        '경구내용처음부터시작ToolStripMenuItem
        '
        Me.경구내용처음부터시작ToolStripMenuItem.Name = "경구내용처음부터시작ToolStripMenuItem"
        Me.경구내용처음부터시작ToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.경구내용처음부터시작ToolStripMenuItem.Text = "경구내용 시작위치 처음으로"
        '
        'Mnu메인경구변경정지
        '
        Me.Mnu메인경구변경정지.Name = "Mnu메인경구변경정지"
        Me.Mnu메인경구변경정지.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Mnu메인경구변경정지.Size = New System.Drawing.Size(226, 22)
        Me.Mnu메인경구변경정지.Text = "경구변경 일시정지"
        '
        'Mnu다음경구
        '
        Me.Mnu다음경구.Name = "Mnu다음경구"
        Me.Mnu다음경구.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.Mnu다음경구.Size = New System.Drawing.Size(226, 22)
        Me.Mnu다음경구.Text = "다음경구로 이동"
        '
        'Mnu이전경구
        '
        Me.Mnu이전경구.Name = "Mnu이전경구"
        Me.Mnu이전경구.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.Mnu이전경구.Size = New System.Drawing.Size(226, 22)
        Me.Mnu이전경구.Text = "이전경구로 이동"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu새로고침, Me.ToolStripSeparator28, Me.Mnu일간보기, Me.Mnu주간보기, Me.Mnu월간보기, Me.통합검색ToolStripMenuItem, Me.ToolStripSeparator9, Me.MnuD오늘이동, Me.ToolStripSeparator13, Me.MnuD이전달이동, Me.MnuD다음달이동, Me.ToolStripSeparator15, Me.MnuD이전해이동, Me.MnuD다음해이동, Me.ToolStripSeparator22, Me.Mnu빠른날짜이동})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(62, 20)
        Me.ViewMenu.Text = "이동(&M)"
        '
        'Mnu새로고침
        '
        Me.Mnu새로고침.Image = CType(resources.GetObject("Mnu새로고침.Image"), System.Drawing.Image)
        Me.Mnu새로고침.Name = "Mnu새로고침"
        Me.Mnu새로고침.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.Mnu새로고침.Size = New System.Drawing.Size(195, 22)
        Me.Mnu새로고침.Text = "새로고침"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(192, 6)
        '
        'Mnu일간보기
        '
        Me.Mnu일간보기.Name = "Mnu일간보기"
        Me.Mnu일간보기.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.Mnu일간보기.Size = New System.Drawing.Size(195, 22)
        Me.Mnu일간보기.Text = "일별 보기"
        '
        'Mnu주간보기
        '
        Me.Mnu주간보기.Name = "Mnu주간보기"
        Me.Mnu주간보기.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.Mnu주간보기.Size = New System.Drawing.Size(195, 22)
        Me.Mnu주간보기.Text = "주별 보기"
        '
        'Mnu월간보기
        '
        Me.Mnu월간보기.Name = "Mnu월간보기"
        Me.Mnu월간보기.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.Mnu월간보기.Size = New System.Drawing.Size(195, 22)
        Me.Mnu월간보기.Text = "월별 보기"
        '
        '통합검색ToolStripMenuItem
        '
        Me.통합검색ToolStripMenuItem.Name = "통합검색ToolStripMenuItem"
        Me.통합검색ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.통합검색ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.통합검색ToolStripMenuItem.Text = "통합 검색"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(192, 6)
        '
        'MnuD오늘이동
        '
        Me.MnuD오늘이동.Name = "MnuD오늘이동"
        Me.MnuD오늘이동.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.MnuD오늘이동.Size = New System.Drawing.Size(195, 22)
        Me.MnuD오늘이동.Text = "오늘로 이동"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(192, 6)
        '
        'MnuD이전달이동
        '
        Me.MnuD이전달이동.Name = "MnuD이전달이동"
        Me.MnuD이전달이동.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.MnuD이전달이동.Size = New System.Drawing.Size(195, 22)
        Me.MnuD이전달이동.Text = "이전달로 이동"
        '
        'MnuD다음달이동
        '
        Me.MnuD다음달이동.Name = "MnuD다음달이동"
        Me.MnuD다음달이동.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.MnuD다음달이동.Size = New System.Drawing.Size(195, 22)
        Me.MnuD다음달이동.Text = "다음달로 이동"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(192, 6)
        '
        'MnuD이전해이동
        '
        Me.MnuD이전해이동.Name = "MnuD이전해이동"
        Me.MnuD이전해이동.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.MnuD이전해이동.Size = New System.Drawing.Size(195, 22)
        Me.MnuD이전해이동.Text = "이전해로 이동"
        '
        'MnuD다음해이동
        '
        Me.MnuD다음해이동.Name = "MnuD다음해이동"
        Me.MnuD다음해이동.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.MnuD다음해이동.Size = New System.Drawing.Size(195, 22)
        Me.MnuD다음해이동.Text = "다음해로 이동"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(192, 6)
        '
        'Mnu빠른날짜이동
        '
        Me.Mnu빠른날짜이동.Name = "Mnu빠른날짜이동"
        Me.Mnu빠른날짜이동.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.Mnu빠른날짜이동.Size = New System.Drawing.Size(195, 22)
        Me.Mnu빠른날짜이동.Text = "빠른 날짜 이동"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu툴바숨기기, Me.MnuToolbariConView, Me.MnuPhraseView, Me.ToolStripSeparator18, Me.Mnu가로방향, Me.tMnu선택보기, Me.Mnu일별넓이초기화, Me.MnuSeporate1, Me.FTP자료업로드ToolStripMenuItem, Me.FTP자료다운로드ToolStripMenuItem, Me.ToolStripSeparator29, Me.tMnuTimerAlarm, Me.ToolStripSeparator17, Me.OptionsToolStripMenuItem, Me.ToolStripSeparator32, Me.Mnu352에서360업그레이드임시})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(57, 20)
        Me.ToolsMenu.Text = "도구(&T)"
        '
        'Mnu툴바숨기기
        '
        Me.Mnu툴바숨기기.CheckOnClick = True
        Me.Mnu툴바숨기기.Name = "Mnu툴바숨기기"
        Me.Mnu툴바숨기기.Size = New System.Drawing.Size(367, 22)
        Me.Mnu툴바숨기기.Text = "툴바 숨기기"
        '
        'MnuToolbariConView
        '
        Me.MnuToolbariConView.CheckOnClick = True
        Me.MnuToolbariConView.Name = "MnuToolbariConView"
        Me.MnuToolbariConView.Size = New System.Drawing.Size(367, 22)
        Me.MnuToolbariConView.Text = "툴바 아이콘만 보기"
        '
        'MnuPhraseView
        '
        Me.MnuPhraseView.CheckOnClick = True
        Me.MnuPhraseView.Name = "MnuPhraseView"
        Me.MnuPhraseView.Size = New System.Drawing.Size(367, 22)
        Me.MnuPhraseView.Text = "경구화면 보이기"
        Me.MnuPhraseView.ToolTipText = "상단 경구화면 보이기"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(364, 6)
        '
        'Mnu가로방향
        '
        Me.Mnu가로방향.CheckOnClick = True
        Me.Mnu가로방향.Name = "Mnu가로방향"
        Me.Mnu가로방향.Size = New System.Drawing.Size(367, 22)
        Me.Mnu가로방향.Text = "특기,일정,추진 가로배치"
        '
        'tMnu선택보기
        '
        Me.tMnu선택보기.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tMnu특기사항만, Me.tMnu일정만, Me.tMnu추진사항만, Me.ToolStripSeparator19, Me.tMnu화면복귀})
        Me.tMnu선택보기.Name = "tMnu선택보기"
        Me.tMnu선택보기.Size = New System.Drawing.Size(367, 22)
        Me.tMnu선택보기.Text = "특기,일정,추진 선택보기"
        '
        'tMnu특기사항만
        '
        Me.tMnu특기사항만.Name = "tMnu특기사항만"
        Me.tMnu특기사항만.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.tMnu특기사항만.Size = New System.Drawing.Size(199, 22)
        Me.tMnu특기사항만.Text = "특기사항만 보기"
        '
        'tMnu일정만
        '
        Me.tMnu일정만.Name = "tMnu일정만"
        Me.tMnu일정만.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.tMnu일정만.Size = New System.Drawing.Size(199, 22)
        Me.tMnu일정만.Text = "일정만 보기"
        '
        'tMnu추진사항만
        '
        Me.tMnu추진사항만.Name = "tMnu추진사항만"
        Me.tMnu추진사항만.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.tMnu추진사항만.Size = New System.Drawing.Size(199, 22)
        Me.tMnu추진사항만.Text = "추진사항만 보기"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(196, 6)
        '
        'tMnu화면복귀
        '
        Me.tMnu화면복귀.Name = "tMnu화면복귀"
        Me.tMnu화면복귀.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.tMnu화면복귀.Size = New System.Drawing.Size(199, 22)
        Me.tMnu화면복귀.Text = "화면 복귀"
        '
        'Mnu일별넓이초기화
        '
        Me.Mnu일별넓이초기화.Name = "Mnu일별넓이초기화"
        Me.Mnu일별넓이초기화.Size = New System.Drawing.Size(367, 22)
        Me.Mnu일별넓이초기화.Text = "특기,일정,추진 넓이초기화"
        '
        'MnuSeporate1
        '
        Me.MnuSeporate1.Name = "MnuSeporate1"
        Me.MnuSeporate1.Size = New System.Drawing.Size(364, 6)
        '
        'FTP자료업로드ToolStripMenuItem
        '
        Me.FTP자료업로드ToolStripMenuItem.Name = "FTP자료업로드ToolStripMenuItem"
        Me.FTP자료업로드ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.FTP자료업로드ToolStripMenuItem.Size = New System.Drawing.Size(367, 22)
        Me.FTP자료업로드ToolStripMenuItem.Text = "FTP 자료업로드"
        '
        'FTP자료다운로드ToolStripMenuItem
        '
        Me.FTP자료다운로드ToolStripMenuItem.Name = "FTP자료다운로드ToolStripMenuItem"
        Me.FTP자료다운로드ToolStripMenuItem.Size = New System.Drawing.Size(367, 22)
        Me.FTP자료다운로드ToolStripMenuItem.Text = "FTP 자료다운로드"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(364, 6)
        '
        'tMnuTimerAlarm
        '
        Me.tMnuTimerAlarm.Name = "tMnuTimerAlarm"
        Me.tMnuTimerAlarm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tMnuTimerAlarm.Size = New System.Drawing.Size(367, 22)
        Me.tMnuTimerAlarm.Text = "FS 타이머 알람"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(364, 6)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(367, 22)
        Me.OptionsToolStripMenuItem.Text = "옵션(&O)"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(364, 6)
        Me.ToolStripSeparator32.Visible = False
        '
        'Mnu352에서360업그레이드임시
        '
        Me.Mnu352에서360업그레이드임시.Name = "Mnu352에서360업그레이드임시"
        Me.Mnu352에서360업그레이드임시.Size = New System.Drawing.Size(367, 22)
        Me.Mnu352에서360업그레이드임시.Text = "3.52버전에서 3.6 이상업그레이드 후 데이터 이상 복구"
        Me.Mnu352에서360업그레이드임시.Visible = False
        '
        'FilterMenu
        '
        Me.FilterMenu.BackColor = System.Drawing.SystemColors.Control
        Me.FilterMenu.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.FilterMenu.Name = "FilterMenu"
        Me.FilterMenu.Size = New System.Drawing.Size(60, 20)
        Me.FilterMenu.Text = "필터(&C)"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu도움말, Me.Mnuabout, Me.MnuSplash, Me.ToolStripSeparator21, Me.MnuUpdate, Me.Mnu후원안내})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(71, 20)
        Me.HelpMenu.Text = "도움말(&A)"
        '
        'Mnu도움말
        '
        Me.Mnu도움말.ImageTransparentColor = System.Drawing.Color.Black
        Me.Mnu도움말.Name = "Mnu도움말"
        Me.Mnu도움말.Size = New System.Drawing.Size(226, 22)
        Me.Mnu도움말.Text = "프리스케줄러 도움말"
        '
        'Mnuabout
        '
        Me.Mnuabout.Name = "Mnuabout"
        Me.Mnuabout.Size = New System.Drawing.Size(226, 22)
        Me.Mnuabout.Text = "프리스케줄러 정보(&A)"
        '
        'MnuSplash
        '
        Me.MnuSplash.Name = "MnuSplash"
        Me.MnuSplash.Size = New System.Drawing.Size(226, 22)
        Me.MnuSplash.Text = "초기화면 보기(&V)"
        Me.MnuSplash.Visible = False
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(223, 6)
        '
        'MnuUpdate
        '
        Me.MnuUpdate.Name = "MnuUpdate"
        Me.MnuUpdate.Size = New System.Drawing.Size(226, 22)
        Me.MnuUpdate.Text = "프리스케줄러 업데이트 확인"
        '
        'Mnu후원안내
        '
        Me.Mnu후원안내.Name = "Mnu후원안내"
        Me.Mnu후원안내.Size = New System.Drawing.Size(226, 22)
        Me.Mnu후원안내.Text = "프리스케줄러 후원"
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TbtnDaily, Me.TbtnWeekly, Me.TbtnMonthly, Me.TbtnFind, Me.ToolStripSeparator1, Me.TbtnBackup, Me.Tbtn인쇄, Me.ToolStripSeparator2, Me.TbtnHoliday, Me.TbtnAlarm, Me.ToolStripSeparator10, Me.tbtn주소록, Me.tbtn메모관리, Me.ToolStripSeparator11, Me.Tbtn휴지통, Me.ToolStripSeparator30, Me.Mnu선택보기, Me.tbtn트레이, Me.TSlblLink, Me.ToolStripSeparator8, Me.TslabelFilter, Me.TsTxtFilter})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(943, 39)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TbtnDaily
        '
        Me.TbtnDaily.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtnDaily.Image = CType(resources.GetObject("TbtnDaily.Image"), System.Drawing.Image)
        Me.TbtnDaily.ImageTransparentColor = System.Drawing.Color.Black
        Me.TbtnDaily.Name = "TbtnDaily"
        Me.TbtnDaily.Size = New System.Drawing.Size(36, 36)
        Me.TbtnDaily.Text = "일별보기"
        Me.TbtnDaily.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TbtnDaily.ToolTipText = "일별보기 (F2)"
        '
        'TbtnWeekly
        '
        Me.TbtnWeekly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtnWeekly.Image = CType(resources.GetObject("TbtnWeekly.Image"), System.Drawing.Image)
        Me.TbtnWeekly.ImageTransparentColor = System.Drawing.Color.Black
        Me.TbtnWeekly.Name = "TbtnWeekly"
        Me.TbtnWeekly.Size = New System.Drawing.Size(36, 36)
        Me.TbtnWeekly.Text = "주별보기"
        Me.TbtnWeekly.ToolTipText = "주별보기 (F3)"
        '
        'TbtnMonthly
        '
        Me.TbtnMonthly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtnMonthly.Image = CType(resources.GetObject("TbtnMonthly.Image"), System.Drawing.Image)
        Me.TbtnMonthly.ImageTransparentColor = System.Drawing.Color.Black
        Me.TbtnMonthly.Name = "TbtnMonthly"
        Me.TbtnMonthly.Size = New System.Drawing.Size(36, 36)
        Me.TbtnMonthly.Text = "월별보기"
        Me.TbtnMonthly.ToolTipText = "월별보기 (F4)"
        '
        'TbtnFind
        '
        Me.TbtnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtnFind.Image = CType(resources.GetObject("TbtnFind.Image"), System.Drawing.Image)
        Me.TbtnFind.ImageTransparentColor = System.Drawing.Color.Black
        Me.TbtnFind.Name = "TbtnFind"
        Me.TbtnFind.Size = New System.Drawing.Size(36, 36)
        Me.TbtnFind.Text = "검색"
        Me.TbtnFind.ToolTipText = "통합검색 (Ctrl + F)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'TbtnBackup
        '
        Me.TbtnBackup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtnBackup.Image = CType(resources.GetObject("TbtnBackup.Image"), System.Drawing.Image)
        Me.TbtnBackup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtnBackup.Name = "TbtnBackup"
        Me.TbtnBackup.Size = New System.Drawing.Size(36, 36)
        Me.TbtnBackup.Text = "백업"
        Me.TbtnBackup.ToolTipText = "자료 백업( Ctrl + B)"
        '
        'Tbtn인쇄
        '
        Me.Tbtn인쇄.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tbtn인쇄.Image = CType(resources.GetObject("Tbtn인쇄.Image"), System.Drawing.Image)
        Me.Tbtn인쇄.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tbtn인쇄.Name = "Tbtn인쇄"
        Me.Tbtn인쇄.Size = New System.Drawing.Size(36, 36)
        Me.Tbtn인쇄.Text = "인쇄"
        Me.Tbtn인쇄.ToolTipText = "인쇄(Ctrl + P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'TbtnHoliday
        '
        Me.TbtnHoliday.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtnHoliday.Image = CType(resources.GetObject("TbtnHoliday.Image"), System.Drawing.Image)
        Me.TbtnHoliday.ImageTransparentColor = System.Drawing.Color.Black
        Me.TbtnHoliday.Name = "TbtnHoliday"
        Me.TbtnHoliday.Size = New System.Drawing.Size(36, 36)
        Me.TbtnHoliday.Text = "특기사항"
        Me.TbtnHoliday.ToolTipText = "기념일 등 특기사항 관리"
        '
        'TbtnAlarm
        '
        Me.TbtnAlarm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtnAlarm.Image = CType(resources.GetObject("TbtnAlarm.Image"), System.Drawing.Image)
        Me.TbtnAlarm.ImageTransparentColor = System.Drawing.Color.Black
        Me.TbtnAlarm.Name = "TbtnAlarm"
        Me.TbtnAlarm.Size = New System.Drawing.Size(36, 36)
        Me.TbtnAlarm.Text = "매일알람"
        Me.TbtnAlarm.ToolTipText = "매일의 알람(Ctrl + A)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 39)
        '
        'tbtn주소록
        '
        Me.tbtn주소록.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtn주소록.Image = CType(resources.GetObject("tbtn주소록.Image"), System.Drawing.Image)
        Me.tbtn주소록.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtn주소록.Name = "tbtn주소록"
        Me.tbtn주소록.Size = New System.Drawing.Size(36, 36)
        Me.tbtn주소록.Text = "주소록"
        '
        'tbtn메모관리
        '
        Me.tbtn메모관리.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtn메모관리.Image = CType(resources.GetObject("tbtn메모관리.Image"), System.Drawing.Image)
        Me.tbtn메모관리.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtn메모관리.Name = "tbtn메모관리"
        Me.tbtn메모관리.Size = New System.Drawing.Size(36, 36)
        Me.tbtn메모관리.Text = "메모관리"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 39)
        '
        'Tbtn휴지통
        '
        Me.Tbtn휴지통.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tbtn휴지통.Image = CType(resources.GetObject("Tbtn휴지통.Image"), System.Drawing.Image)
        Me.Tbtn휴지통.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tbtn휴지통.Name = "Tbtn휴지통"
        Me.Tbtn휴지통.Size = New System.Drawing.Size(36, 36)
        Me.Tbtn휴지통.Text = "휴지통"
        Me.Tbtn휴지통.ToolTipText = "휴지통 보기(F9)"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 39)
        '
        'Mnu선택보기
        '
        Me.Mnu선택보기.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Mnu선택보기.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu특기사항만, Me.Mnu일정만, Me.Mnu추진사항만, Me.ToolStripSeparator16, Me.Mnu화면복귀})
        Me.Mnu선택보기.Image = Global.FreeScheduler.My.Resources.Resources.chk4
        Me.Mnu선택보기.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu선택보기.Name = "Mnu선택보기"
        Me.Mnu선택보기.Size = New System.Drawing.Size(45, 36)
        Me.Mnu선택보기.Text = "선택보기"
        Me.Mnu선택보기.ToolTipText = "특기,일정,추진사항 중 선택해 하나만 보기"
        '
        'Mnu특기사항만
        '
        Me.Mnu특기사항만.Name = "Mnu특기사항만"
        Me.Mnu특기사항만.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.Mnu특기사항만.Size = New System.Drawing.Size(199, 22)
        Me.Mnu특기사항만.Text = "특기사항만 보기"
        '
        'Mnu일정만
        '
        Me.Mnu일정만.Name = "Mnu일정만"
        Me.Mnu일정만.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.Mnu일정만.Size = New System.Drawing.Size(199, 22)
        Me.Mnu일정만.Text = "일정만 보기"
        '
        'Mnu추진사항만
        '
        Me.Mnu추진사항만.Name = "Mnu추진사항만"
        Me.Mnu추진사항만.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.Mnu추진사항만.Size = New System.Drawing.Size(199, 22)
        Me.Mnu추진사항만.Text = "추진사항만 보기"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(196, 6)
        '
        'Mnu화면복귀
        '
        Me.Mnu화면복귀.Name = "Mnu화면복귀"
        Me.Mnu화면복귀.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.Mnu화면복귀.Size = New System.Drawing.Size(199, 22)
        Me.Mnu화면복귀.Text = "화면 복귀"
        '
        'tbtn트레이
        '
        Me.tbtn트레이.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtn트레이.Image = CType(resources.GetObject("tbtn트레이.Image"), System.Drawing.Image)
        Me.tbtn트레이.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtn트레이.Name = "tbtn트레이"
        Me.tbtn트레이.Size = New System.Drawing.Size(36, 36)
        Me.tbtn트레이.Text = "트레이로"
        Me.tbtn트레이.ToolTipText = "트레이로 숨김"
        '
        'TSlblLink
        '
        Me.TSlblLink.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSlblLink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSlblLink.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TSlblLink.IsLink = True
        Me.TSlblLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.TSlblLink.LinkColor = System.Drawing.Color.Navy
        Me.TSlblLink.Name = "TSlblLink"
        Me.TSlblLink.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.TSlblLink.Size = New System.Drawing.Size(130, 36)
        Me.TSlblLink.Text = "www.scheduler-home.example"
        Me.TSlblLink.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.TSlblLink.ToolTipText = "제작자 홈페이지"
        Me.TSlblLink.VisitedLinkColor = System.Drawing.Color.Black
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 39)
        '
        'TslabelFilter
        '
        Me.TslabelFilter.Image = Global.FreeScheduler.My.Resources.Resources.find6
        Me.TslabelFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TslabelFilter.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TslabelFilter.Name = "TslabelFilter"
        Me.TslabelFilter.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.TslabelFilter.Size = New System.Drawing.Size(31, 36)
        Me.TslabelFilter.ToolTipText = "검색어를 입력하면 해당검색어가 포함된 일정 추진사항 특기사항만 조회됩니다"
        Me.TslabelFilter.Visible = False
        '
        'TsTxtFilter
        '
        Me.TsTxtFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TsTxtFilter.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.TsTxtFilter.Margin = New System.Windows.Forms.Padding(5, 0, 1, 0)
        Me.TsTxtFilter.Name = "TsTxtFilter"
        Me.TsTxtFilter.Size = New System.Drawing.Size(100, 39)
        Me.TsTxtFilter.ToolTipText = "검색어를 입력하면 해당검색어가 포함된 일정 추진사항 특기사항만 조회됩니다"
        Me.TsTxtFilter.Visible = False
        '
        'ToolTip
        '
        Me.ToolTip.AutomaticDelay = 1000
        Me.ToolTip.AutoPopDelay = 10000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 200
        '
        'lblLink2
        '
        Me.lblLink2.AutoSize = True
        Me.lblLink2.BackColor = System.Drawing.SystemColors.Control
        Me.lblLink2.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblLink2.Location = New System.Drawing.Point(764, 3)
        Me.lblLink2.Name = "lblLink2"
        Me.lblLink2.Size = New System.Drawing.Size(115, 12)
        Me.lblLink2.TabIndex = 18
        Me.lblLink2.TabStop = True
        Me.lblLink2.Text = "www.scheduler-home.example"
        Me.ToolTip.SetToolTip(Me.lblLink2, "제작자 홈페이지")
        Me.lblLink2.Visible = False
        '
        'Dtp알람계산용
        '
        Me.Dtp알람계산용.Location = New System.Drawing.Point(3, 201)
        Me.Dtp알람계산용.Name = "Dtp알람계산용"
        Me.Dtp알람계산용.Size = New System.Drawing.Size(159, 21)
        Me.Dtp알람계산용.TabIndex = 9
        Me.Dtp알람계산용.Visible = False
        '
        'Tmr알람
        '
        Me.Tmr알람.Enabled = True
        Me.Tmr알람.Interval = 50
        '
        'Grd오늘알람
        '
        Me.Grd오늘알람.AllowUserToAddRows = False
        Me.Grd오늘알람.AllowUserToDeleteRows = False
        Me.Grd오늘알람.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grd오늘알람.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grd오늘알람.ColumnHeadersHeight = 29
        Me.Grd오늘알람.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grd오늘알람.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grd오늘알람.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grd오늘알람.Location = New System.Drawing.Point(3, 228)
        Me.Grd오늘알람.Name = "Grd오늘알람"
        Me.Grd오늘알람.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grd오늘알람.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Grd오늘알람.RowHeadersWidth = 51
        Me.Grd오늘알람.RowTemplate.Height = 23
        Me.Grd오늘알람.Size = New System.Drawing.Size(464, 138)
        Me.Grd오늘알람.TabIndex = 12
        Me.Grd오늘알람.Visible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 125
        '
        'dtpMainDate
        '
        Me.dtpMainDate.Location = New System.Drawing.Point(3, 174)
        Me.dtpMainDate.Name = "dtpMainDate"
        Me.dtpMainDate.Size = New System.Drawing.Size(159, 21)
        Me.dtpMainDate.TabIndex = 16
        Me.dtpMainDate.Tag = "프로그램내에서 모든 날짜는 이것을 기준으로 할것"
        Me.dtpMainDate.Visible = False
        '
        'imgL1
        '
        Me.imgL1.ImageStream = CType(resources.GetObject("imgL1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgL1.TransparentColor = System.Drawing.Color.Transparent
        Me.imgL1.Images.SetKeyName(0, "일간2.ico")
        Me.imgL1.Images.SetKeyName(1, "주간2.ico")
        Me.imgL1.Images.SetKeyName(2, "월간2.ico")
        Me.imgL1.Images.SetKeyName(3, "al1.ico")
        Me.imgL1.Images.SetKeyName(4, "delete.ico")
        '
        'CtMenu
        '
        Me.CtMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CtMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctMnuTimerAlarm, Me.ctMnu메모관리, Me.ctMnu주소록, Me.ToolStripSeparator25, Me.Ctmnu보이기, Me.Ctmnu숨기기, Me.ToolStripSeparator3, Me.Ctmnu종료})
        Me.CtMenu.Name = "CtMenu"
        Me.CtMenu.Size = New System.Drawing.Size(191, 172)
        '
        'ctMnuTimerAlarm
        '
        Me.ctMnuTimerAlarm.Name = "ctMnuTimerAlarm"
        Me.ctMnuTimerAlarm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ctMnuTimerAlarm.Size = New System.Drawing.Size(190, 26)
        Me.ctMnuTimerAlarm.Text = "타이머 알람"
        '
        'ctMnu메모관리
        '
        Me.ctMnu메모관리.Image = CType(resources.GetObject("ctMnu메모관리.Image"), System.Drawing.Image)
        Me.ctMnu메모관리.Name = "ctMnu메모관리"
        Me.ctMnu메모관리.Size = New System.Drawing.Size(190, 26)
        Me.ctMnu메모관리.Text = "메모관리"
        '
        'ctMnu주소록
        '
        Me.ctMnu주소록.Name = "ctMnu주소록"
        Me.ctMnu주소록.Size = New System.Drawing.Size(190, 26)
        Me.ctMnu주소록.Text = "명함관리/주소록"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(187, 6)
        '
        'Ctmnu보이기
        '
        Me.Ctmnu보이기.Name = "Ctmnu보이기"
        Me.Ctmnu보이기.Size = New System.Drawing.Size(190, 26)
        Me.Ctmnu보이기.Text = "프리스케줄러 보기"
        '
        'Ctmnu숨기기
        '
        Me.Ctmnu숨기기.Name = "Ctmnu숨기기"
        Me.Ctmnu숨기기.Size = New System.Drawing.Size(190, 26)
        Me.Ctmnu숨기기.Text = "프리스케줄러 숨기기"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(187, 6)
        '
        'Ctmnu종료
        '
        Me.Ctmnu종료.Name = "Ctmnu종료"
        Me.Ctmnu종료.Size = New System.Drawing.Size(190, 26)
        Me.Ctmnu종료.Text = "프리스케줄러 종료"
        '
        'Nficon
        '
        Me.Nficon.ContextMenuStrip = Me.CtMenu
        Me.Nficon.Text = "프리스케줄러"
        Me.Nficon.Visible = True
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "arrowdwon1.ico")
        Me.imgList.Images.SetKeyName(1, "arrowup1.ico")
        Me.imgList.Images.SetKeyName(2, "arrowdwon4.ico")
        Me.imgList.Images.SetKeyName(3, "arrowup4.ico")
        '
        'Lbl경구
        '
        Me.Lbl경구.ContextMenuStrip = Me.CMU경구
        Me.Lbl경구.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lbl경구.Font = New System.Drawing.Font("굴림", 9.5!)
        Me.Lbl경구.Location = New System.Drawing.Point(0, 63)
        Me.Lbl경구.Name = "Lbl경구"
        Me.Lbl경구.Size = New System.Drawing.Size(943, 28)
        Me.Lbl경구.TabIndex = 22
        Me.Lbl경구.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMU경구
        '
        Me.CMU경구.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMU경구.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu경구내용편집, Me.Mnu경구내용처음부터, Me.Mnu경구내용변경정지, Me.CMnu다음경구로, Me.Cmnu이전경구로})
        Me.CMU경구.Name = "CMU일정"
        Me.CMU경구.Size = New System.Drawing.Size(227, 114)
        '
        'Mnu경구내용편집
        '
        Me.Mnu경구내용편집.Name = "Mnu경구내용편집"
        Me.Mnu경구내용편집.Size = New System.Drawing.Size(226, 22)
        Me.Mnu경구내용편집.Text = "경구내용 편집"
        '
        'Mnu경구내용처음부터
        '
        Me.Mnu경구내용처음부터.Name = "Mnu경구내용처음부터"
        Me.Mnu경구내용처음부터.Size = New System.Drawing.Size(226, 22)
        Me.Mnu경구내용처음부터.Text = "경구내용 시작위치 처음으로"
        '
        'Mnu경구내용변경정지
        '
        Me.Mnu경구내용변경정지.Name = "Mnu경구내용변경정지"
        Me.Mnu경구내용변경정지.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Mnu경구내용변경정지.Size = New System.Drawing.Size(226, 22)
        Me.Mnu경구내용변경정지.Text = "경구변경 일시정지"
        '
        'CMnu다음경구로
        '
        Me.CMnu다음경구로.Name = "CMnu다음경구로"
        Me.CMnu다음경구로.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.CMnu다음경구로.Size = New System.Drawing.Size(226, 22)
        Me.CMnu다음경구로.Text = "다음경구로 이동"
        '
        'Cmnu이전경구로
        '
        Me.Cmnu이전경구로.Name = "Cmnu이전경구로"
        Me.Cmnu이전경구로.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.Cmnu이전경구로.Size = New System.Drawing.Size(226, 22)
        Me.Cmnu이전경구로.Text = "이전경구로 이동"
        '
        'Tmr화면인쇄
        '
        Me.Tmr화면인쇄.Interval = 1000
        '
        'lbl업데이트중
        '
        Me.lbl업데이트중.BackColor = System.Drawing.Color.Navy
        Me.lbl업데이트중.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl업데이트중.ForeColor = System.Drawing.Color.Yellow
        Me.lbl업데이트중.Location = New System.Drawing.Point(10, 105)
        Me.lbl업데이트중.Name = "lbl업데이트중"
        Me.lbl업데이트중.Size = New System.Drawing.Size(590, 66)
        Me.lbl업데이트중.TabIndex = 24
        Me.lbl업데이트중.Text = "자료파일 업데이트 중입니다. 잠시만 기다려주세요...."
        Me.lbl업데이트중.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl업데이트중.Visible = False
        '
        'pnlWeb
        '
        Me.pnlWeb.Controls.Add(Me.WebBrowserMainOnce20201120)
        Me.pnlWeb.Controls.Add(Me.WebBrowserMainOnce20200201)
        Me.pnlWeb.Controls.Add(Me.WebBrowserMainOnce20200101)
        Me.pnlWeb.Controls.Add(Me.WebBrowserDayAll)
        Me.pnlWeb.Controls.Add(Me.WebBrowserDayOnce)
        Me.pnlWeb.Location = New System.Drawing.Point(785, 94)
        Me.pnlWeb.Name = "pnlWeb"
        Me.pnlWeb.Size = New System.Drawing.Size(142, 310)
        Me.pnlWeb.TabIndex = 31
        Me.pnlWeb.Visible = False
        '
        'WebBrowserMainOnce20201120
        '
        Me.WebBrowserMainOnce20201120.Location = New System.Drawing.Point(16, 230)
        Me.WebBrowserMainOnce20201120.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserMainOnce20201120.Name = "WebBrowserMainOnce20201120"
        Me.WebBrowserMainOnce20201120.Size = New System.Drawing.Size(116, 48)
        Me.WebBrowserMainOnce20201120.TabIndex = 4
        '
        'WebBrowserMainOnce20200201
        '
        Me.WebBrowserMainOnce20200201.Location = New System.Drawing.Point(16, 176)
        Me.WebBrowserMainOnce20200201.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserMainOnce20200201.Name = "WebBrowserMainOnce20200201"
        Me.WebBrowserMainOnce20200201.Size = New System.Drawing.Size(116, 48)
        Me.WebBrowserMainOnce20200201.TabIndex = 3
        '
        'WebBrowserMainOnce20200101
        '
        Me.WebBrowserMainOnce20200101.Location = New System.Drawing.Point(16, 122)
        Me.WebBrowserMainOnce20200101.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserMainOnce20200101.Name = "WebBrowserMainOnce20200101"
        Me.WebBrowserMainOnce20200101.Size = New System.Drawing.Size(116, 48)
        Me.WebBrowserMainOnce20200101.TabIndex = 2
        '
        'WebBrowserDayAll
        '
        Me.WebBrowserDayAll.Location = New System.Drawing.Point(16, 65)
        Me.WebBrowserDayAll.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserDayAll.Name = "WebBrowserDayAll"
        Me.WebBrowserDayAll.Size = New System.Drawing.Size(116, 51)
        Me.WebBrowserDayAll.TabIndex = 1
        '
        'WebBrowserDayOnce
        '
        Me.WebBrowserDayOnce.Location = New System.Drawing.Point(16, 11)
        Me.WebBrowserDayOnce.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserDayOnce.Name = "WebBrowserDayOnce"
        Me.WebBrowserDayOnce.Size = New System.Drawing.Size(116, 48)
        Me.WebBrowserDayOnce.TabIndex = 0
        '
        'TmrTxtFilterChangeDelay
        '
        Me.TmrTxtFilterChangeDelay.Interval = 500
        Me.TmrTxtFilterChangeDelay.Tag = "검색어필터 실시간검색시 시간지연"
        '
        'TmrDataLookup
        '
        Me.TmrDataLookup.Enabled = True
        Me.TmrDataLookup.Interval = 1000
        Me.TmrDataLookup.Tag = "네트워크로 공유시 갱신여부확인"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(943, 475)
        Me.Controls.Add(Me.pnlWeb)
        Me.Controls.Add(Me.lbl업데이트중)
        Me.Controls.Add(Me.Lbl경구)
        Me.Controls.Add(Me.dtpMainDate)
        Me.Controls.Add(Me.Grd오늘알람)
        Me.Controls.Add(Me.lblLink2)
        Me.Controls.Add(Me.Dtp알람계산용)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "프리스케줄러"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.Grd오늘알람, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CtMenu.ResumeLayout(False)
        Me.CMU경구.ResumeLayout(False)
        Me.pnlWeb.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
