Partial Class frmOption
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        Me.btn적용 = New System.Windows.Forms.Button()
        Me.FBDial = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.rbtnHolidayUser = New System.Windows.Forms.RadioButton()
        Me.rbtnHolidayKorea = New System.Windows.Forms.RadioButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LstOption = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.cmb웹실행 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.txt일메모 = New System.Windows.Forms.TextBox()
        Me.txt월메모 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.rbtn프로그램실행안함 = New System.Windows.Forms.RadioButton()
        Me.rbtn프로그램실행 = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Chk메모비번 = New System.Windows.Forms.CheckBox()
        Me.Chk주소록비번 = New System.Windows.Forms.CheckBox()
        Me.chk트레이비번 = New System.Windows.Forms.CheckBox()
        Me.chk트레이종료 = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.lblPgmName = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPgmName = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rbtn월별시작 = New System.Windows.Forms.RadioButton()
        Me.rbtn주별시작 = New System.Windows.Forms.RadioButton()
        Me.rbtn일별시작 = New System.Windows.Forms.RadioButton()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.cmbTooltipPopDelay = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.btnPass = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtpass3 = New System.Windows.Forms.TextBox()
        Me.txtpass2 = New System.Windows.Forms.TextBox()
        Me.txtpass1 = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.chkFtp종료시자동전송 = New System.Windows.Forms.CheckBox()
        Me.chkFtp화면띄움 = New System.Windows.Forms.CheckBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.lblBasicBackup = New System.Windows.Forms.Label()
        Me.lbl백업폴더 = New System.Windows.Forms.Label()
        Me.txt자동백업폴더 = New System.Windows.Forms.TextBox()
        Me.cmd찾기 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Chk네트워크자료갱신 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lbl배경색홀수줄 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.BtnBasicFont = New System.Windows.Forms.Button()
        Me.LblFontStyle = New System.Windows.Forms.Label()
        Me.LblFontSize = New System.Windows.Forms.Label()
        Me.LblFontName = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.BtnFontChange = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Lbl특기글자색 = New System.Windows.Forms.Label()
        Me.lbl배경색다른달날짜 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.chk배경색홀수줄 = New System.Windows.Forms.CheckBox()
        Me.btn배경색초기화 = New System.Windows.Forms.Button()
        Me.lbl배경색주월오늘 = New System.Windows.Forms.Label()
        Me.lbl배경색마지막일정 = New System.Windows.Forms.Label()
        Me.lbl배경색일월메모 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbl배경색일일메모 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbl배경색일추진 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbl배경색일일정 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl배경색일특기 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl배경색주월평일 = New System.Windows.Forms.Label()
        Me.lbl배경색주월휴일 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Lbl특기기본파일 = New System.Windows.Forms.Label()
        Me.rbtn특기사용자파일 = New System.Windows.Forms.RadioButton()
        Me.rbtn특기기본파일 = New System.Windows.Forms.RadioButton()
        Me.btn특기Bell = New System.Windows.Forms.Button()
        Me.txt특기알람 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Lbl기본파일 = New System.Windows.Forms.Label()
        Me.rbtn사용자파일 = New System.Windows.Forms.RadioButton()
        Me.rbtn기본파일 = New System.Windows.Forms.RadioButton()
        Me.btnBell = New System.Windows.Forms.Button()
        Me.txtAlarm = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtnAlarm9 = New System.Windows.Forms.RadioButton()
        Me.rbtnAlarm1 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.chk글자에맞춤 = New System.Windows.Forms.CheckBox()
        Me.cmb경구변경주기 = New System.Windows.Forms.ComboBox()
        Me.chk경구배경색바뀜 = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Lbl경구글자색3 = New System.Windows.Forms.Label()
        Me.Lbl경구배경색3 = New System.Windows.Forms.Label()
        Me.Lbl경구글자색2 = New System.Windows.Forms.Label()
        Me.Lbl경구배경색2 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt경구높이 = New System.Windows.Forms.NumericUpDown()
        Me.Lbl경구글자색 = New System.Windows.Forms.Label()
        Me.Lbl경구배경색 = New System.Windows.Forms.Label()
        Me.Chk화면상단경구 = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Chk경구글자굵게 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Chk추진내용한줄 = New System.Windows.Forms.CheckBox()
        Me.Chk일정내용한줄 = New System.Windows.Forms.CheckBox()
        Me.chk일간주번호 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Gbox토일칸넓이 = New System.Windows.Forms.GroupBox()
        Me.Rbtn월별토일칸_동일 = New System.Windows.Forms.RadioButton()
        Me.Rbtn월별토일칸_숨김 = New System.Windows.Forms.RadioButton()
        Me.Rbtn월별토일칸1_3 = New System.Windows.Forms.RadioButton()
        Me.Rbtn월별토일칸1_2 = New System.Windows.Forms.RadioButton()
        Me.chk월간일정한줄 = New System.Windows.Forms.CheckBox()
        Me.chk월간시간표시 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Rbtn주별토일칸_동일 = New System.Windows.Forms.RadioButton()
        Me.Rbtn주별토일칸_숨김 = New System.Windows.Forms.RadioButton()
        Me.Rbtn주별토일칸1_3 = New System.Windows.Forms.RadioButton()
        Me.Rbtn주별토일칸1_2 = New System.Windows.Forms.RadioButton()
        Me.chk주간일정한줄 = New System.Windows.Forms.CheckBox()
        Me.chk주간주번호 = New System.Windows.Forms.CheckBox()
        Me.chk주간시간표시 = New System.Windows.Forms.CheckBox()
        Me.rbtn주간월일 = New System.Windows.Forms.RadioButton()
        Me.rbtn주간일토 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Txt추진기본내용 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Lbl추진글자색 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.txt완료일 = New System.Windows.Forms.TextBox()
        Me.rbtn숨기지않음 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rbtn숨김 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.rbtn추진정렬내용 = New System.Windows.Forms.RadioButton()
        Me.rbtn추진정렬예정일시 = New System.Windows.Forms.RadioButton()
        Me.rbtn추진정렬입력일시 = New System.Windows.Forms.RadioButton()
        Me.rbtn추진정렬시작일시 = New System.Windows.Forms.RadioButton()
        Me.rbtn추진정렬우선순위 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Rbtn일정정렬내용 = New System.Windows.Forms.RadioButton()
        Me.Rbtn일정정렬시간내용 = New System.Windows.Forms.RadioButton()
        Me.rbtn일정정렬우선순위 = New System.Windows.Forms.RadioButton()
        Me.rbtn일정정렬시간 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.chk일정초표시 = New System.Windows.Forms.CheckBox()
        Me.Txt일정기본내용 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.chk일정추가커서위치내용 = New System.Windows.Forms.CheckBox()
        Me.cmb카테고리 = New System.Windows.Forms.ComboBox()
        Me.Lbl글자색 = New System.Windows.Forms.Label()
        Me.lbl알람분 = New System.Windows.Forms.Label()
        Me.txt알람분 = New System.Windows.Forms.TextBox()
        Me.lbl알람시 = New System.Windows.Forms.Label()
        Me.txt알람시 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb알람 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Txt예고일2 = New System.Windows.Forms.NumericUpDown()
        Me.Txt예고일1 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk글자굵게 = New System.Windows.Forms.CheckBox()
        Me.chk하루종일 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lbl완료색 = New System.Windows.Forms.Label()
        Me.Rbtn완료색 = New System.Windows.Forms.RadioButton()
        Me.Rbtn완료줄 = New System.Windows.Forms.RadioButton()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.txt경구높이, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Gbox토일칸넓이.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.Txt예고일2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt예고일1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(542, 522)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 23)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Text = "닫기"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(428, 522)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(100, 23)
        Me.BtnOk.TabIndex = 8
        Me.BtnOk.Text = "확인(&O)"
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'btn적용
        '
        Me.btn적용.Location = New System.Drawing.Point(656, 521)
        Me.btn적용.Name = "btn적용"
        Me.btn적용.Size = New System.Drawing.Size(100, 23)
        Me.btn적용.TabIndex = 9
        Me.btn적용.Text = "적용(&A)"
        '
        'rbtnHolidayUser
        '
        Me.rbtnHolidayUser.AutoSize = True
        Me.rbtnHolidayUser.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtnHolidayUser.Location = New System.Drawing.Point(12, 46)
        Me.rbtnHolidayUser.Name = "rbtnHolidayUser"
        Me.rbtnHolidayUser.Size = New System.Drawing.Size(261, 16)
        Me.rbtnHolidayUser.TabIndex = 3
        Me.rbtnHolidayUser.TabStop = True
        Me.rbtnHolidayUser.Text = "사용자 지정 공휴일(특기사항관리에서 지정)"
        Me.ToolTip1.SetToolTip(Me.rbtnHolidayUser, "선택시 대한민국법정공휴일은 무시하고 사용자가 특기사항관리에서 지정한 공휴일을 표시합니다.")
        Me.rbtnHolidayUser.UseVisualStyleBackColor = True
        '
        'rbtnHolidayKorea
        '
        Me.rbtnHolidayKorea.AutoSize = True
        Me.rbtnHolidayKorea.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtnHolidayKorea.Location = New System.Drawing.Point(12, 21)
        Me.rbtnHolidayKorea.Name = "rbtnHolidayKorea"
        Me.rbtnHolidayKorea.Size = New System.Drawing.Size(111, 16)
        Me.rbtnHolidayKorea.TabIndex = 1
        Me.rbtnHolidayKorea.TabStop = True
        Me.rbtnHolidayKorea.Text = "대한민국 공휴일"
        Me.ToolTip1.SetToolTip(Me.rbtnHolidayKorea, "선택시 대한민국 법정공휴일을 표시합니다.")
        Me.rbtnHolidayKorea.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(1, 8)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.LstOption)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Size = New System.Drawing.Size(783, 490)
        Me.SplitContainer1.SplitterDistance = 197
        Me.SplitContainer1.SplitterWidth = 9
        Me.SplitContainer1.TabIndex = 11
        '
        'LstOption
        '
        Me.LstOption.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstOption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstOption.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.LstOption.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LstOption.FormattingEnabled = True
        Me.LstOption.ItemHeight = 35
        Me.LstOption.Location = New System.Drawing.Point(0, 0)
        Me.LstOption.Name = "LstOption"
        Me.LstOption.Size = New System.Drawing.Size(197, 490)
        Me.LstOption.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.Controls.Add(Me.GroupBox29)
        Me.Panel1.Controls.Add(Me.GroupBox15)
        Me.Panel1.Controls.Add(Me.GroupBox19)
        Me.Panel1.Controls.Add(Me.GroupBox14)
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel1.Controls.Add(Me.GroupBox12)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox25)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(577, 490)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.rbtnHolidayUser)
        Me.GroupBox29.Controls.Add(Me.rbtnHolidayKorea)
        Me.GroupBox29.Location = New System.Drawing.Point(29, 226)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(524, 74)
        Me.GroupBox29.TabIndex = 23
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "공휴일 선택"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.cmb웹실행)
        Me.GroupBox15.Controls.Add(Me.Label10)
        Me.GroupBox15.Location = New System.Drawing.Point(27, 318)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(212, 51)
        Me.GroupBox15.TabIndex = 22
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "업데이트 체크 및 알림 주기"
        '
        'cmb웹실행
        '
        Me.cmb웹실행.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb웹실행.FormattingEnabled = True
        Me.cmb웹실행.Location = New System.Drawing.Point(16, 21)
        Me.cmb웹실행.Name = "cmb웹실행"
        Me.cmb웹실행.Size = New System.Drawing.Size(130, 20)
        Me.cmb웹실행.TabIndex = 144
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(153, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "일마다"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.txt일메모)
        Me.GroupBox19.Controls.Add(Me.txt월메모)
        Me.GroupBox19.Controls.Add(Me.Label17)
        Me.GroupBox19.Controls.Add(Me.Label21)
        Me.GroupBox19.Location = New System.Drawing.Point(255, 116)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(299, 91)
        Me.GroupBox19.TabIndex = 21
        Me.GroupBox19.TabStop = False
        '
        'txt일메모
        '
        Me.txt일메모.Location = New System.Drawing.Point(117, 28)
        Me.txt일메모.Name = "txt일메모"
        Me.txt일메모.Size = New System.Drawing.Size(125, 21)
        Me.txt일메모.TabIndex = 3
        '
        'txt월메모
        '
        Me.txt월메모.Location = New System.Drawing.Point(117, 56)
        Me.txt월메모.Name = "txt월메모"
        Me.txt월메모.Size = New System.Drawing.Size(125, 21)
        Me.txt월메모.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 12)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "월메모 이름변경"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(9, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "일메모 이름변경"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.rbtn프로그램실행안함)
        Me.GroupBox14.Controls.Add(Me.rbtn프로그램실행)
        Me.GroupBox14.Location = New System.Drawing.Point(27, 25)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(211, 74)
        Me.GroupBox14.TabIndex = 20
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "시스템 시작시"
        '
        'rbtn프로그램실행안함
        '
        Me.rbtn프로그램실행안함.AutoSize = True
        Me.rbtn프로그램실행안함.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn프로그램실행안함.Location = New System.Drawing.Point(12, 46)
        Me.rbtn프로그램실행안함.Name = "rbtn프로그램실행안함"
        Me.rbtn프로그램실행안함.Size = New System.Drawing.Size(151, 16)
        Me.rbtn프로그램실행안함.TabIndex = 3
        Me.rbtn프로그램실행안함.TabStop = True
        Me.rbtn프로그램실행안함.Text = "프로그램 실행하지 않음"
        Me.rbtn프로그램실행안함.UseVisualStyleBackColor = True
        '
        'rbtn프로그램실행
        '
        Me.rbtn프로그램실행.AutoSize = True
        Me.rbtn프로그램실행.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn프로그램실행.Location = New System.Drawing.Point(12, 21)
        Me.rbtn프로그램실행.Name = "rbtn프로그램실행"
        Me.rbtn프로그램실행.Size = New System.Drawing.Size(123, 16)
        Me.rbtn프로그램실행.TabIndex = 1
        Me.rbtn프로그램실행.TabStop = True
        Me.rbtn프로그램실행.Text = "프리스케줄러 실행"
        Me.rbtn프로그램실행.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Chk메모비번)
        Me.GroupBox13.Controls.Add(Me.Chk주소록비번)
        Me.GroupBox13.Controls.Add(Me.chk트레이비번)
        Me.GroupBox13.Controls.Add(Me.chk트레이종료)
        Me.GroupBox13.Location = New System.Drawing.Point(255, 318)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(300, 128)
        Me.GroupBox13.TabIndex = 19
        Me.GroupBox13.TabStop = False
        '
        'Chk메모비번
        '
        Me.Chk메모비번.AutoSize = True
        Me.Chk메모비번.Location = New System.Drawing.Point(9, 97)
        Me.Chk메모비번.Name = "Chk메모비번"
        Me.Chk메모비번.Size = New System.Drawing.Size(262, 16)
        Me.Chk메모비번.TabIndex = 7
        Me.Chk메모비번.Text = "메모관리 실행시 비번확인(비번설정된 경우)"
        Me.Chk메모비번.UseVisualStyleBackColor = True
        '
        'Chk주소록비번
        '
        Me.Chk주소록비번.AutoSize = True
        Me.Chk주소록비번.Location = New System.Drawing.Point(9, 72)
        Me.Chk주소록비번.Name = "Chk주소록비번"
        Me.Chk주소록비번.Size = New System.Drawing.Size(250, 16)
        Me.Chk주소록비번.TabIndex = 6
        Me.Chk주소록비번.Text = "주소록 실행시 비번확인(비번설정된 경우)"
        Me.Chk주소록비번.UseVisualStyleBackColor = True
        '
        'chk트레이비번
        '
        Me.chk트레이비번.AutoSize = True
        Me.chk트레이비번.Location = New System.Drawing.Point(9, 47)
        Me.chk트레이비번.Name = "chk트레이비번"
        Me.chk트레이비번.Size = New System.Drawing.Size(274, 16)
        Me.chk트레이비번.TabIndex = 5
        Me.chk트레이비번.Text = "트레이에서 실행시 비번확인(비번설정된 경우)"
        Me.chk트레이비번.UseVisualStyleBackColor = True
        '
        'chk트레이종료
        '
        Me.chk트레이종료.AutoSize = True
        Me.chk트레이종료.Location = New System.Drawing.Point(9, 22)
        Me.chk트레이종료.Name = "chk트레이종료"
        Me.chk트레이종료.Size = New System.Drawing.Size(176, 16)
        Me.chk트레이종료.TabIndex = 4
        Me.chk트레이종료.Text = "트레이에서만 스케줄러 종료"
        Me.chk트레이종료.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.lblPgmName)
        Me.GroupBox12.Controls.Add(Me.Label8)
        Me.GroupBox12.Controls.Add(Me.txtPgmName)
        Me.GroupBox12.Location = New System.Drawing.Point(255, 25)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(299, 72)
        Me.GroupBox12.TabIndex = 18
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "스케줄러 이름 변경"
        '
        'lblPgmName
        '
        Me.lblPgmName.AutoSize = True
        Me.lblPgmName.Location = New System.Drawing.Point(12, 48)
        Me.lblPgmName.Name = "lblPgmName"
        Me.lblPgmName.Size = New System.Drawing.Size(77, 12)
        Me.lblPgmName.TabIndex = 2
        Me.lblPgmName.Text = "프리스케줄러"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(165, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "프리스케줄러"
        '
        'txtPgmName
        '
        Me.txtPgmName.Location = New System.Drawing.Point(12, 20)
        Me.txtPgmName.Name = "txtPgmName"
        Me.txtPgmName.Size = New System.Drawing.Size(146, 21)
        Me.txtPgmName.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbtn월별시작)
        Me.GroupBox6.Controls.Add(Me.rbtn주별시작)
        Me.GroupBox6.Controls.Add(Me.rbtn일별시작)
        Me.GroupBox6.Location = New System.Drawing.Point(27, 116)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(211, 94)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "프로그램 시작화면"
        '
        'rbtn월별시작
        '
        Me.rbtn월별시작.AutoSize = True
        Me.rbtn월별시작.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn월별시작.Location = New System.Drawing.Point(12, 69)
        Me.rbtn월별시작.Name = "rbtn월별시작"
        Me.rbtn월별시작.Size = New System.Drawing.Size(99, 16)
        Me.rbtn월별시작.TabIndex = 3
        Me.rbtn월별시작.TabStop = True
        Me.rbtn월별시작.Text = "월별보기 화면"
        Me.rbtn월별시작.UseVisualStyleBackColor = True
        '
        'rbtn주별시작
        '
        Me.rbtn주별시작.AutoSize = True
        Me.rbtn주별시작.Location = New System.Drawing.Point(12, 44)
        Me.rbtn주별시작.Name = "rbtn주별시작"
        Me.rbtn주별시작.Size = New System.Drawing.Size(99, 16)
        Me.rbtn주별시작.TabIndex = 2
        Me.rbtn주별시작.TabStop = True
        Me.rbtn주별시작.Text = "주별보기 화면"
        Me.rbtn주별시작.UseVisualStyleBackColor = True
        '
        'rbtn일별시작
        '
        Me.rbtn일별시작.AutoSize = True
        Me.rbtn일별시작.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn일별시작.Location = New System.Drawing.Point(12, 19)
        Me.rbtn일별시작.Name = "rbtn일별시작"
        Me.rbtn일별시작.Size = New System.Drawing.Size(99, 16)
        Me.rbtn일별시작.TabIndex = 1
        Me.rbtn일별시작.TabStop = True
        Me.rbtn일별시작.Text = "일별보기 화면"
        Me.rbtn일별시작.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.cmbTooltipPopDelay)
        Me.GroupBox25.Controls.Add(Me.Label30)
        Me.GroupBox25.Location = New System.Drawing.Point(27, 392)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(212, 54)
        Me.GroupBox25.TabIndex = 16
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "풍선도움말 유지시간"
        '
        'cmbTooltipPopDelay
        '
        Me.cmbTooltipPopDelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTooltipPopDelay.FormattingEnabled = True
        Me.cmbTooltipPopDelay.Location = New System.Drawing.Point(15, 22)
        Me.cmbTooltipPopDelay.Name = "cmbTooltipPopDelay"
        Me.cmbTooltipPopDelay.Size = New System.Drawing.Size(131, 20)
        Me.cmbTooltipPopDelay.TabIndex = 144
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(153, 27)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 146
        Me.Label30.Text = "초"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.Window
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Controls.Add(Me.GroupBox11)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(577, 490)
        Me.Panel10.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(465, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "프로그램 실행시 비밀번호를 사용하지 않을 경우 새 비밀번호를 공백으로 저장하세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "초기 비밀번호는" &
    " 공백입니다."
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.btnPass)
        Me.GroupBox11.Controls.Add(Me.Label7)
        Me.GroupBox11.Controls.Add(Me.Label6)
        Me.GroupBox11.Controls.Add(Me.Label5)
        Me.GroupBox11.Controls.Add(Me.txtpass3)
        Me.GroupBox11.Controls.Add(Me.txtpass2)
        Me.GroupBox11.Controls.Add(Me.txtpass1)
        Me.GroupBox11.Location = New System.Drawing.Point(27, 166)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(511, 185)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "비밀번호 변경"
        '
        'btnPass
        '
        Me.btnPass.Location = New System.Drawing.Point(331, 144)
        Me.btnPass.Name = "btnPass"
        Me.btnPass.Size = New System.Drawing.Size(156, 23)
        Me.btnPass.TabIndex = 9
        Me.btnPass.Text = "비밀번호 저장(&S)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "새비밀번호확인(&R)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "새   비밀번호(&N)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "현재 비밀번호(&P)"
        '
        'txtpass3
        '
        Me.txtpass3.Location = New System.Drawing.Point(144, 105)
        Me.txtpass3.Name = "txtpass3"
        Me.txtpass3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass3.Size = New System.Drawing.Size(343, 21)
        Me.txtpass3.TabIndex = 5
        '
        'txtpass2
        '
        Me.txtpass2.Location = New System.Drawing.Point(144, 70)
        Me.txtpass2.Name = "txtpass2"
        Me.txtpass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass2.Size = New System.Drawing.Size(343, 21)
        Me.txtpass2.TabIndex = 3
        '
        'txtpass1
        '
        Me.txtpass1.Location = New System.Drawing.Point(144, 34)
        Me.txtpass1.Name = "txtpass1"
        Me.txtpass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass1.Size = New System.Drawing.Size(343, 21)
        Me.txtpass1.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Window
        Me.Panel9.Controls.Add(Me.GroupBox27)
        Me.Panel9.Controls.Add(Me.GroupBox22)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(577, 490)
        Me.Panel9.TabIndex = 20
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.chkFtp종료시자동전송)
        Me.GroupBox27.Controls.Add(Me.chkFtp화면띄움)
        Me.GroupBox27.Location = New System.Drawing.Point(27, 228)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(530, 94)
        Me.GroupBox27.TabIndex = 13
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "FTP 관련 옵션"
        '
        'chkFtp종료시자동전송
        '
        Me.chkFtp종료시자동전송.AutoSize = True
        Me.chkFtp종료시자동전송.Location = New System.Drawing.Point(10, 51)
        Me.chkFtp종료시자동전송.Name = "chkFtp종료시자동전송"
        Me.chkFtp종료시자동전송.Size = New System.Drawing.Size(378, 28)
        Me.chkFtp종료시자동전송.TabIndex = 12
        Me.chkFtp종료시자동전송.Text = "프리스케줄러 종료시 자동으로 FTP계정에 자료파일 전송함" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(이경우도 종료시 Shift 버튼을 누르고" &
    " 있으면 자동 전송하지 않음)"
        Me.chkFtp종료시자동전송.UseVisualStyleBackColor = True
        '
        'chkFtp화면띄움
        '
        Me.chkFtp화면띄움.AutoSize = True
        Me.chkFtp화면띄움.Location = New System.Drawing.Point(10, 27)
        Me.chkFtp화면띄움.Name = "chkFtp화면띄움"
        Me.chkFtp화면띄움.Size = New System.Drawing.Size(271, 16)
        Me.chkFtp화면띄움.TabIndex = 11
        Me.chkFtp화면띄움.Text = "프리스케줄러 시작시 FTP 다운로드 화면 띄움"
        Me.chkFtp화면띄움.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.lblBasicBackup)
        Me.GroupBox22.Controls.Add(Me.lbl백업폴더)
        Me.GroupBox22.Controls.Add(Me.txt자동백업폴더)
        Me.GroupBox22.Controls.Add(Me.cmd찾기)
        Me.GroupBox22.Location = New System.Drawing.Point(27, 37)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(530, 135)
        Me.GroupBox22.TabIndex = 11
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "자동백업 폴더 위치"
        '
        'lblBasicBackup
        '
        Me.lblBasicBackup.AutoSize = True
        Me.lblBasicBackup.Location = New System.Drawing.Point(11, 112)
        Me.lblBasicBackup.Name = "lblBasicBackup"
        Me.lblBasicBackup.Size = New System.Drawing.Size(478, 12)
        Me.lblBasicBackup.TabIndex = 3
        Me.lblBasicBackup.Text = "자동백업 폴더 위치에 문제가 있으면 프리스케줄러 설치폴더 아래 backup폴더에 저장됨"
        '
        'lbl백업폴더
        '
        Me.lbl백업폴더.AutoSize = True
        Me.lbl백업폴더.BackColor = System.Drawing.Color.Yellow
        Me.lbl백업폴더.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl백업폴더.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl백업폴더.Location = New System.Drawing.Point(9, 90)
        Me.lbl백업폴더.Name = "lbl백업폴더"
        Me.lbl백업폴더.Size = New System.Drawing.Size(40, 13)
        Me.lbl백업폴더.TabIndex = 2
        Me.lbl백업폴더.Text = "상태:"
        '
        'txt자동백업폴더
        '
        Me.txt자동백업폴더.Location = New System.Drawing.Point(8, 20)
        Me.txt자동백업폴더.Multiline = True
        Me.txt자동백업폴더.Name = "txt자동백업폴더"
        Me.txt자동백업폴더.ReadOnly = True
        Me.txt자동백업폴더.Size = New System.Drawing.Size(457, 60)
        Me.txt자동백업폴더.TabIndex = 1
        '
        'cmd찾기
        '
        Me.cmd찾기.Location = New System.Drawing.Point(473, 19)
        Me.cmd찾기.Name = "cmd찾기"
        Me.cmd찾기.Size = New System.Drawing.Size(40, 70)
        Me.cmd찾기.TabIndex = 0
        Me.cmd찾기.Text = "찾기"
        Me.cmd찾기.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.Window
        Me.Panel8.Controls.Add(Me.GroupBox23)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(577, 490)
        Me.Panel8.TabIndex = 19
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Chk네트워크자료갱신)
        Me.GroupBox23.Controls.Add(Me.Label13)
        Me.GroupBox23.Location = New System.Drawing.Point(27, 188)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(524, 90)
        Me.GroupBox23.TabIndex = 10
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "네트워크로 자료파일 공유시 화면갱신 여부"
        '
        'Chk네트워크자료갱신
        '
        Me.Chk네트워크자료갱신.AutoSize = True
        Me.Chk네트워크자료갱신.Location = New System.Drawing.Point(13, 32)
        Me.Chk네트워크자료갱신.Name = "Chk네트워크자료갱신"
        Me.Chk네트워크자료갱신.Size = New System.Drawing.Size(196, 16)
        Me.Chk네트워크자료갱신.TabIndex = 148
        Me.Chk네트워크자료갱신.Text = "자료파일 수정 시 즉시 화면갱신"
        Me.Chk네트워크자료갱신.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(401, 12)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "※ 네트워크로 연결해 여러명이 자료파일을 공유하여 사용할 때 체크할 것"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Window
        Me.Panel7.Controls.Add(Me.lbl배경색홀수줄)
        Me.Panel7.Controls.Add(Me.GroupBox28)
        Me.Panel7.Controls.Add(Me.GroupBox17)
        Me.Panel7.Controls.Add(Me.lbl배경색다른달날짜)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.chk배경색홀수줄)
        Me.Panel7.Controls.Add(Me.btn배경색초기화)
        Me.Panel7.Controls.Add(Me.lbl배경색주월오늘)
        Me.Panel7.Controls.Add(Me.lbl배경색마지막일정)
        Me.Panel7.Controls.Add(Me.lbl배경색일월메모)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.lbl배경색일일메모)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.lbl배경색일추진)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.lbl배경색일일정)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.lbl배경색일특기)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.lbl배경색주월평일)
        Me.Panel7.Controls.Add(Me.lbl배경색주월휴일)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(577, 490)
        Me.Panel7.TabIndex = 18
        '
        'lbl배경색홀수줄
        '
        Me.lbl배경색홀수줄.BackColor = System.Drawing.Color.Black
        Me.lbl배경색홀수줄.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색홀수줄.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색홀수줄.Location = New System.Drawing.Point(228, 362)
        Me.lbl배경색홀수줄.Name = "lbl배경색홀수줄"
        Me.lbl배경색홀수줄.Size = New System.Drawing.Size(56, 21)
        Me.lbl배경색홀수줄.TabIndex = 195
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.BtnBasicFont)
        Me.GroupBox28.Controls.Add(Me.LblFontStyle)
        Me.GroupBox28.Controls.Add(Me.LblFontSize)
        Me.GroupBox28.Controls.Add(Me.LblFontName)
        Me.GroupBox28.Controls.Add(Me.Label45)
        Me.GroupBox28.Controls.Add(Me.Label44)
        Me.GroupBox28.Controls.Add(Me.BtnFontChange)
        Me.GroupBox28.Controls.Add(Me.Label43)
        Me.GroupBox28.Location = New System.Drawing.Point(319, 287)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(234, 136)
        Me.GroupBox28.TabIndex = 200
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "일,주,월별 화면 글꼴"
        '
        'BtnBasicFont
        '
        Me.BtnBasicFont.Location = New System.Drawing.Point(16, 101)
        Me.BtnBasicFont.Name = "BtnBasicFont"
        Me.BtnBasicFont.Size = New System.Drawing.Size(72, 23)
        Me.BtnBasicFont.TabIndex = 200
        Me.BtnBasicFont.Text = "기본글꼴"
        '
        'LblFontStyle
        '
        Me.LblFontStyle.AutoSize = True
        Me.LblFontStyle.Location = New System.Drawing.Point(70, 49)
        Me.LblFontStyle.Name = "LblFontStyle"
        Me.LblFontStyle.Size = New System.Drawing.Size(65, 12)
        Me.LblFontStyle.TabIndex = 199
        Me.LblFontStyle.Text = "적용스타일"
        '
        'LblFontSize
        '
        Me.LblFontSize.AutoSize = True
        Me.LblFontSize.Location = New System.Drawing.Point(70, 72)
        Me.LblFontSize.Name = "LblFontSize"
        Me.LblFontSize.Size = New System.Drawing.Size(53, 12)
        Me.LblFontSize.TabIndex = 198
        Me.LblFontSize.Text = "적용크기"
        '
        'LblFontName
        '
        Me.LblFontName.AutoSize = True
        Me.LblFontName.Location = New System.Drawing.Point(70, 26)
        Me.LblFontName.Name = "LblFontName"
        Me.LblFontName.Size = New System.Drawing.Size(53, 12)
        Me.LblFontName.TabIndex = 197
        Me.LblFontName.Text = "적용글꼴"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(15, 72)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(49, 12)
        Me.Label45.TabIndex = 196
        Me.Label45.Text = "크   기 :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(15, 49)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(49, 12)
        Me.Label44.TabIndex = 195
        Me.Label44.Text = "스타일 :"
        '
        'BtnFontChange
        '
        Me.BtnFontChange.Location = New System.Drawing.Point(94, 101)
        Me.BtnFontChange.Name = "BtnFontChange"
        Me.BtnFontChange.Size = New System.Drawing.Size(128, 23)
        Me.BtnFontChange.TabIndex = 194
        Me.BtnFontChange.Text = "글꼴 변경"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(15, 26)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(49, 12)
        Me.Label43.TabIndex = 149
        Me.Label43.Text = "글   꼴 :"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label12)
        Me.GroupBox17.Controls.Add(Me.Lbl특기글자색)
        Me.GroupBox17.Location = New System.Drawing.Point(488, 203)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(132, 63)
        Me.GroupBox17.TabIndex = 199
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "특기사항 추가화면     기본 글자색"
        Me.GroupBox17.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "글자색"
        '
        'Lbl특기글자색
        '
        Me.Lbl특기글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl특기글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl특기글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl특기글자색.Location = New System.Drawing.Point(64, 36)
        Me.Lbl특기글자색.Name = "Lbl특기글자색"
        Me.Lbl특기글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl특기글자색.TabIndex = 148
        '
        'lbl배경색다른달날짜
        '
        Me.lbl배경색다른달날짜.BackColor = System.Drawing.Color.Black
        Me.lbl배경색다른달날짜.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색다른달날짜.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색다른달날짜.Location = New System.Drawing.Point(228, 275)
        Me.lbl배경색다른달날짜.Name = "lbl배경색다른달날짜"
        Me.lbl배경색다른달날짜.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색다른달날짜.TabIndex = 197
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(40, 278)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(173, 12)
        Me.Label32.TabIndex = 198
        Me.Label32.Text = "월별보기 다른달 날짜칸 배경색"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk배경색홀수줄
        '
        Me.chk배경색홀수줄.AutoSize = True
        Me.chk배경색홀수줄.Location = New System.Drawing.Point(25, 366)
        Me.chk배경색홀수줄.Name = "chk배경색홀수줄"
        Me.chk배경색홀수줄.Size = New System.Drawing.Size(188, 16)
        Me.chk배경색홀수줄.TabIndex = 196
        Me.chk배경색홀수줄.Text = "일별, 주별 화면 홀수줄 배경색"
        Me.chk배경색홀수줄.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk배경색홀수줄.UseVisualStyleBackColor = True
        '
        'btn배경색초기화
        '
        Me.btn배경색초기화.Location = New System.Drawing.Point(103, 403)
        Me.btn배경색초기화.Name = "btn배경색초기화"
        Me.btn배경색초기화.Size = New System.Drawing.Size(177, 23)
        Me.btn배경색초기화.TabIndex = 193
        Me.btn배경색초기화.Text = "모든 색상 초기화"
        '
        'lbl배경색주월오늘
        '
        Me.lbl배경색주월오늘.BackColor = System.Drawing.Color.Black
        Me.lbl배경색주월오늘.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색주월오늘.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색주월오늘.Location = New System.Drawing.Point(228, 248)
        Me.lbl배경색주월오늘.Name = "lbl배경색주월오늘"
        Me.lbl배경색주월오늘.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색주월오늘.TabIndex = 191
        '
        'lbl배경색마지막일정
        '
        Me.lbl배경색마지막일정.BackColor = System.Drawing.Color.Black
        Me.lbl배경색마지막일정.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색마지막일정.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색마지막일정.Location = New System.Drawing.Point(228, 333)
        Me.lbl배경색마지막일정.Name = "lbl배경색마지막일정"
        Me.lbl배경색마지막일정.Size = New System.Drawing.Size(56, 21)
        Me.lbl배경색마지막일정.TabIndex = 189
        '
        'lbl배경색일월메모
        '
        Me.lbl배경색일월메모.BackColor = System.Drawing.Color.Black
        Me.lbl배경색일월메모.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일월메모.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일월메모.Location = New System.Drawing.Point(228, 154)
        Me.lbl배경색일월메모.Name = "lbl배경색일월메모"
        Me.lbl배경색일월메모.Size = New System.Drawing.Size(56, 20)
        Me.lbl배경색일월메모.TabIndex = 187
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(68, 158)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(145, 12)
        Me.Label27.TabIndex = 188
        Me.Label27.Text = "일별보기 월   메모 배경색"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl배경색일일메모
        '
        Me.lbl배경색일일메모.BackColor = System.Drawing.Color.Black
        Me.lbl배경색일일메모.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일일메모.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일일메모.Location = New System.Drawing.Point(228, 128)
        Me.lbl배경색일일메모.Name = "lbl배경색일일메모"
        Me.lbl배경색일일메모.Size = New System.Drawing.Size(56, 20)
        Me.lbl배경색일일메모.TabIndex = 185
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(68, 133)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 12)
        Me.Label24.TabIndex = 186
        Me.Label24.Text = "일별보기 일   메모 배경색"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl배경색일추진
        '
        Me.lbl배경색일추진.BackColor = System.Drawing.Color.Black
        Me.lbl배경색일추진.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일추진.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일추진.Location = New System.Drawing.Point(228, 84)
        Me.lbl배경색일추진.Name = "lbl배경색일추진"
        Me.lbl배경색일추진.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색일추진.TabIndex = 183
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(68, 87)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(145, 12)
        Me.Label22.TabIndex = 184
        Me.Label22.Text = "일별보기 추진사항 배경색"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl배경색일일정
        '
        Me.lbl배경색일일정.BackColor = System.Drawing.Color.Black
        Me.lbl배경색일일정.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일일정.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일일정.Location = New System.Drawing.Point(228, 60)
        Me.lbl배경색일일정.Name = "lbl배경색일일정"
        Me.lbl배경색일일정.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색일일정.TabIndex = 181
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(68, 63)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(145, 12)
        Me.Label19.TabIndex = 182
        Me.Label19.Text = "일별보기 일      정 배경색"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl배경색일특기
        '
        Me.lbl배경색일특기.BackColor = System.Drawing.Color.White
        Me.lbl배경색일특기.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일특기.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일특기.Location = New System.Drawing.Point(228, 34)
        Me.lbl배경색일특기.Name = "lbl배경색일특기"
        Me.lbl배경색일특기.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색일특기.TabIndex = 179
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(68, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(145, 12)
        Me.Label16.TabIndex = 180
        Me.Label16.Text = "일별보기 특기사항 배경색"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl배경색주월평일
        '
        Me.lbl배경색주월평일.BackColor = System.Drawing.Color.Black
        Me.lbl배경색주월평일.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색주월평일.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색주월평일.Location = New System.Drawing.Point(228, 220)
        Me.lbl배경색주월평일.Name = "lbl배경색주월평일"
        Me.lbl배경색주월평일.Size = New System.Drawing.Size(56, 20)
        Me.lbl배경색주월평일.TabIndex = 177
        '
        'lbl배경색주월휴일
        '
        Me.lbl배경색주월휴일.BackColor = System.Drawing.Color.Black
        Me.lbl배경색주월휴일.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색주월휴일.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색주월휴일.Location = New System.Drawing.Point(228, 195)
        Me.lbl배경색주월휴일.Name = "lbl배경색주월휴일"
        Me.lbl배경색주월휴일.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색주월휴일.TabIndex = 175
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(66, 251)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(148, 12)
        Me.Label31.TabIndex = 192
        Me.Label31.Text = "주별·월별보기 오늘 배경색"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(37, 340)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(177, 12)
        Me.Label29.TabIndex = 190
        Me.Label29.Text = "반복일정 중 마지막 일정 배경색"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(66, 225)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 12)
        Me.Label14.TabIndex = 178
        Me.Label14.Text = "주별·월별보기 평일 배경색"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(66, 199)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 12)
        Me.Label9.TabIndex = 176
        Me.Label9.Text = "주별·월별보기 휴일 배경색"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Window
        Me.Panel6.Controls.Add(Me.GroupBox24)
        Me.Panel6.Controls.Add(Me.GroupBox7)
        Me.Panel6.Controls.Add(Me.GroupBox2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(577, 490)
        Me.Panel6.TabIndex = 17
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Lbl특기기본파일)
        Me.GroupBox24.Controls.Add(Me.rbtn특기사용자파일)
        Me.GroupBox24.Controls.Add(Me.rbtn특기기본파일)
        Me.GroupBox24.Controls.Add(Me.btn특기Bell)
        Me.GroupBox24.Controls.Add(Me.txt특기알람)
        Me.GroupBox24.Location = New System.Drawing.Point(27, 314)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(523, 154)
        Me.GroupBox24.TabIndex = 9
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "특기사항 알람 기본 소리"
        '
        'Lbl특기기본파일
        '
        Me.Lbl특기기본파일.Location = New System.Drawing.Point(108, 21)
        Me.Lbl특기기본파일.Name = "Lbl특기기본파일"
        Me.Lbl특기기본파일.Size = New System.Drawing.Size(409, 54)
        Me.Lbl특기기본파일.TabIndex = 41
        Me.Lbl특기기본파일.Text = "Label1"
        '
        'rbtn특기사용자파일
        '
        Me.rbtn특기사용자파일.AutoSize = True
        Me.rbtn특기사용자파일.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn특기사용자파일.Location = New System.Drawing.Point(9, 86)
        Me.rbtn특기사용자파일.Name = "rbtn특기사용자파일"
        Me.rbtn특기사용자파일.Size = New System.Drawing.Size(83, 16)
        Me.rbtn특기사용자파일.TabIndex = 40
        Me.rbtn특기사용자파일.TabStop = True
        Me.rbtn특기사용자파일.Text = "사용자지정"
        Me.rbtn특기사용자파일.UseVisualStyleBackColor = True
        '
        'rbtn특기기본파일
        '
        Me.rbtn특기기본파일.AutoSize = True
        Me.rbtn특기기본파일.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn특기기본파일.Location = New System.Drawing.Point(9, 21)
        Me.rbtn특기기본파일.Name = "rbtn특기기본파일"
        Me.rbtn특기기본파일.Size = New System.Drawing.Size(79, 16)
        Me.rbtn특기기본파일.TabIndex = 39
        Me.rbtn특기기본파일.TabStop = True
        Me.rbtn특기기본파일.Text = "기본  파일"
        Me.rbtn특기기본파일.UseVisualStyleBackColor = True
        '
        'btn특기Bell
        '
        Me.btn특기Bell.Location = New System.Drawing.Point(446, 81)
        Me.btn특기Bell.Name = "btn특기Bell"
        Me.btn특기Bell.Size = New System.Drawing.Size(63, 53)
        Me.btn특기Bell.TabIndex = 38
        Me.btn특기Bell.Text = "찾기..."
        Me.btn특기Bell.UseVisualStyleBackColor = True
        '
        'txt특기알람
        '
        Me.txt특기알람.BackColor = System.Drawing.SystemColors.Window
        Me.txt특기알람.Location = New System.Drawing.Point(108, 83)
        Me.txt특기알람.Multiline = True
        Me.txt특기알람.Name = "txt특기알람"
        Me.txt특기알람.ReadOnly = True
        Me.txt특기알람.Size = New System.Drawing.Size(330, 51)
        Me.txt특기알람.TabIndex = 37
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Lbl기본파일)
        Me.GroupBox7.Controls.Add(Me.rbtn사용자파일)
        Me.GroupBox7.Controls.Add(Me.rbtn기본파일)
        Me.GroupBox7.Controls.Add(Me.btnBell)
        Me.GroupBox7.Controls.Add(Me.txtAlarm)
        Me.GroupBox7.Location = New System.Drawing.Point(27, 132)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(525, 153)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "일정 알람 기본 소리"
        '
        'Lbl기본파일
        '
        Me.Lbl기본파일.Location = New System.Drawing.Point(108, 21)
        Me.Lbl기본파일.Name = "Lbl기본파일"
        Me.Lbl기본파일.Size = New System.Drawing.Size(411, 48)
        Me.Lbl기본파일.TabIndex = 41
        Me.Lbl기본파일.Text = "Label1"
        '
        'rbtn사용자파일
        '
        Me.rbtn사용자파일.AutoSize = True
        Me.rbtn사용자파일.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn사용자파일.Location = New System.Drawing.Point(9, 81)
        Me.rbtn사용자파일.Name = "rbtn사용자파일"
        Me.rbtn사용자파일.Size = New System.Drawing.Size(83, 16)
        Me.rbtn사용자파일.TabIndex = 40
        Me.rbtn사용자파일.TabStop = True
        Me.rbtn사용자파일.Text = "사용자지정"
        Me.rbtn사용자파일.UseVisualStyleBackColor = True
        '
        'rbtn기본파일
        '
        Me.rbtn기본파일.AutoSize = True
        Me.rbtn기본파일.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn기본파일.Location = New System.Drawing.Point(9, 21)
        Me.rbtn기본파일.Name = "rbtn기본파일"
        Me.rbtn기본파일.Size = New System.Drawing.Size(79, 16)
        Me.rbtn기본파일.TabIndex = 39
        Me.rbtn기본파일.TabStop = True
        Me.rbtn기본파일.Text = "기본  파일"
        Me.rbtn기본파일.UseVisualStyleBackColor = True
        '
        'btnBell
        '
        Me.btnBell.Location = New System.Drawing.Point(445, 75)
        Me.btnBell.Name = "btnBell"
        Me.btnBell.Size = New System.Drawing.Size(63, 59)
        Me.btnBell.TabIndex = 38
        Me.btnBell.Text = "찾기..."
        Me.btnBell.UseVisualStyleBackColor = True
        '
        'txtAlarm
        '
        Me.txtAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarm.Location = New System.Drawing.Point(108, 78)
        Me.txtAlarm.Multiline = True
        Me.txtAlarm.Name = "txtAlarm"
        Me.txtAlarm.ReadOnly = True
        Me.txtAlarm.Size = New System.Drawing.Size(331, 57)
        Me.txtAlarm.TabIndex = 37
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtnAlarm9)
        Me.GroupBox2.Controls.Add(Me.rbtnAlarm1)
        Me.GroupBox2.Location = New System.Drawing.Point(27, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(522, 76)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "알람 울림 모드"
        '
        'rbtnAlarm9
        '
        Me.rbtnAlarm9.AutoSize = True
        Me.rbtnAlarm9.Location = New System.Drawing.Point(12, 46)
        Me.rbtnAlarm9.Name = "rbtnAlarm9"
        Me.rbtnAlarm9.Size = New System.Drawing.Size(79, 16)
        Me.rbtnAlarm9.TabIndex = 2
        Me.rbtnAlarm9.TabStop = True
        Me.rbtnAlarm9.Text = "반복  울림"
        Me.rbtnAlarm9.UseVisualStyleBackColor = True
        '
        'rbtnAlarm1
        '
        Me.rbtnAlarm1.AutoSize = True
        Me.rbtnAlarm1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtnAlarm1.Location = New System.Drawing.Point(12, 22)
        Me.rbtnAlarm1.Name = "rbtnAlarm1"
        Me.rbtnAlarm1.Size = New System.Drawing.Size(81, 16)
        Me.rbtnAlarm1.TabIndex = 1
        Me.rbtnAlarm1.TabStop = True
        Me.rbtnAlarm1.Text = "1회만 울림"
        Me.rbtnAlarm1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Window
        Me.Panel5.Controls.Add(Me.GroupBox20)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(577, 490)
        Me.Panel5.TabIndex = 16
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.chk글자에맞춤)
        Me.GroupBox20.Controls.Add(Me.cmb경구변경주기)
        Me.GroupBox20.Controls.Add(Me.chk경구배경색바뀜)
        Me.GroupBox20.Controls.Add(Me.Label41)
        Me.GroupBox20.Controls.Add(Me.Label40)
        Me.GroupBox20.Controls.Add(Me.Label36)
        Me.GroupBox20.Controls.Add(Me.Lbl경구글자색3)
        Me.GroupBox20.Controls.Add(Me.Lbl경구배경색3)
        Me.GroupBox20.Controls.Add(Me.Lbl경구글자색2)
        Me.GroupBox20.Controls.Add(Me.Lbl경구배경색2)
        Me.GroupBox20.Controls.Add(Me.Label33)
        Me.GroupBox20.Controls.Add(Me.txt경구높이)
        Me.GroupBox20.Controls.Add(Me.Lbl경구글자색)
        Me.GroupBox20.Controls.Add(Me.Lbl경구배경색)
        Me.GroupBox20.Controls.Add(Me.Chk화면상단경구)
        Me.GroupBox20.Controls.Add(Me.Label42)
        Me.GroupBox20.Controls.Add(Me.Label28)
        Me.GroupBox20.Controls.Add(Me.Label25)
        Me.GroupBox20.Controls.Add(Me.Label23)
        Me.GroupBox20.Controls.Add(Me.Chk경구글자굵게)
        Me.GroupBox20.Location = New System.Drawing.Point(27, 119)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(518, 246)
        Me.GroupBox20.TabIndex = 16
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "화면상단 경구표출"
        '
        'chk글자에맞춤
        '
        Me.chk글자에맞춤.AutoSize = True
        Me.chk글자에맞춤.Location = New System.Drawing.Point(169, 171)
        Me.chk글자에맞춤.Name = "chk글자에맞춤"
        Me.chk글자에맞춤.Size = New System.Drawing.Size(84, 16)
        Me.chk글자에맞춤.TabIndex = 161
        Me.chk글자에맞춤.Text = "내용에맞춤"
        Me.chk글자에맞춤.UseVisualStyleBackColor = True
        '
        'cmb경구변경주기
        '
        Me.cmb경구변경주기.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb경구변경주기.FormattingEnabled = True
        Me.cmb경구변경주기.Location = New System.Drawing.Point(109, 199)
        Me.cmb경구변경주기.Name = "cmb경구변경주기"
        Me.cmb경구변경주기.Size = New System.Drawing.Size(136, 20)
        Me.cmb경구변경주기.TabIndex = 160
        '
        'chk경구배경색바뀜
        '
        Me.chk경구배경색바뀜.AutoSize = True
        Me.chk경구배경색바뀜.Location = New System.Drawing.Point(20, 143)
        Me.chk경구배경색바뀜.Name = "chk경구배경색바뀜"
        Me.chk경구배경색바뀜.Size = New System.Drawing.Size(176, 16)
        Me.chk경구배경색바뀜.TabIndex = 158
        Me.chk경구배경색바뀜.Text = "경구바뀔때 배경색 함께바뀜"
        Me.chk경구배경색바뀜.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(176, 73)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 12)
        Me.Label41.TabIndex = 157
        Me.Label41.Text = "3"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(144, 73)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(11, 12)
        Me.Label40.TabIndex = 156
        Me.Label40.Text = "2"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(116, 73)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(11, 12)
        Me.Label36.TabIndex = 155
        Me.Label36.Text = "1"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl경구글자색3
        '
        Me.Lbl경구글자색3.BackColor = System.Drawing.Color.Black
        Me.Lbl경구글자색3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구글자색3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구글자색3.Location = New System.Drawing.Point(168, 116)
        Me.Lbl경구글자색3.Name = "Lbl경구글자색3"
        Me.Lbl경구글자색3.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구글자색3.TabIndex = 154
        '
        'Lbl경구배경색3
        '
        Me.Lbl경구배경색3.BackColor = System.Drawing.Color.Black
        Me.Lbl경구배경색3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구배경색3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구배경색3.Location = New System.Drawing.Point(168, 88)
        Me.Lbl경구배경색3.Name = "Lbl경구배경색3"
        Me.Lbl경구배경색3.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구배경색3.TabIndex = 153
        '
        'Lbl경구글자색2
        '
        Me.Lbl경구글자색2.BackColor = System.Drawing.Color.Black
        Me.Lbl경구글자색2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구글자색2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구글자색2.Location = New System.Drawing.Point(138, 116)
        Me.Lbl경구글자색2.Name = "Lbl경구글자색2"
        Me.Lbl경구글자색2.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구글자색2.TabIndex = 152
        '
        'Lbl경구배경색2
        '
        Me.Lbl경구배경색2.BackColor = System.Drawing.Color.Black
        Me.Lbl경구배경색2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구배경색2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구배경색2.Location = New System.Drawing.Point(138, 88)
        Me.Lbl경구배경색2.Name = "Lbl경구배경색2"
        Me.Lbl경구배경색2.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구배경색2.TabIndex = 151
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(145, 172)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 150
        Me.Label33.Text = "단"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt경구높이
        '
        Me.txt경구높이.Location = New System.Drawing.Point(109, 168)
        Me.txt경구높이.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txt경구높이.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt경구높이.Name = "txt경구높이"
        Me.txt경구높이.Size = New System.Drawing.Size(36, 21)
        Me.txt경구높이.TabIndex = 149
        Me.txt경구높이.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt경구높이.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl경구글자색
        '
        Me.Lbl경구글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl경구글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구글자색.Location = New System.Drawing.Point(108, 116)
        Me.Lbl경구글자색.Name = "Lbl경구글자색"
        Me.Lbl경구글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구글자색.TabIndex = 148
        '
        'Lbl경구배경색
        '
        Me.Lbl경구배경색.BackColor = System.Drawing.Color.Black
        Me.Lbl경구배경색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구배경색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구배경색.Location = New System.Drawing.Point(108, 88)
        Me.Lbl경구배경색.Name = "Lbl경구배경색"
        Me.Lbl경구배경색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구배경색.TabIndex = 147
        '
        'Chk화면상단경구
        '
        Me.Chk화면상단경구.AutoSize = True
        Me.Chk화면상단경구.Location = New System.Drawing.Point(17, 34)
        Me.Chk화면상단경구.Name = "Chk화면상단경구"
        Me.Chk화면상단경구.Size = New System.Drawing.Size(168, 16)
        Me.Chk화면상단경구.TabIndex = 6
        Me.Chk화면상단경구.Text = "화면 상단 경구내용 보여줌"
        Me.Chk화면상단경구.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(17, 203)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 12)
        Me.Label42.TabIndex = 159
        Me.Label42.Text = "경구변경주기"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(17, 172)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 12)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "경구박스높이"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 117)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 12)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "경구글자색"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "경구배경색"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Chk경구글자굵게
        '
        Me.Chk경구글자굵게.AutoSize = True
        Me.Chk경구글자굵게.Location = New System.Drawing.Point(17, 63)
        Me.Chk경구글자굵게.Name = "Chk경구글자굵게"
        Me.Chk경구글자굵게.Size = New System.Drawing.Size(72, 16)
        Me.Chk경구글자굵게.TabIndex = 10
        Me.Chk경구글자굵게.Text = "글자굵게"
        Me.Chk경구글자굵게.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Window
        Me.Panel4.Controls.Add(Me.GroupBox5)
        Me.Panel4.Controls.Add(Me.GroupBox4)
        Me.Panel4.Controls.Add(Me.GroupBox3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(577, 490)
        Me.Panel4.TabIndex = 15
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Chk추진내용한줄)
        Me.GroupBox5.Controls.Add(Me.Chk일정내용한줄)
        Me.GroupBox5.Controls.Add(Me.chk일간주번호)
        Me.GroupBox5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(27, 25)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(506, 88)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "일별보기 화면"
        '
        'Chk추진내용한줄
        '
        Me.Chk추진내용한줄.AutoSize = True
        Me.Chk추진내용한줄.Location = New System.Drawing.Point(177, 24)
        Me.Chk추진내용한줄.Name = "Chk추진내용한줄"
        Me.Chk추진내용한줄.Size = New System.Drawing.Size(140, 16)
        Me.Chk추진내용한줄.TabIndex = 4
        Me.Chk추진내용한줄.Text = "추진사항 내용 한줄로"
        Me.Chk추진내용한줄.UseVisualStyleBackColor = True
        '
        'Chk일정내용한줄
        '
        Me.Chk일정내용한줄.AutoSize = True
        Me.Chk일정내용한줄.Location = New System.Drawing.Point(13, 24)
        Me.Chk일정내용한줄.Name = "Chk일정내용한줄"
        Me.Chk일정내용한줄.Size = New System.Drawing.Size(116, 16)
        Me.Chk일정내용한줄.TabIndex = 3
        Me.Chk일정내용한줄.Text = "일정 내용 한줄로"
        Me.Chk일정내용한줄.UseVisualStyleBackColor = True
        '
        'chk일간주번호
        '
        Me.chk일간주번호.AutoSize = True
        Me.chk일간주번호.Location = New System.Drawing.Point(13, 54)
        Me.chk일간주번호.Name = "chk일간주번호"
        Me.chk일간주번호.Size = New System.Drawing.Size(92, 16)
        Me.chk일간주번호.TabIndex = 5
        Me.chk일간주번호.Text = "주 번호 표시"
        Me.chk일간주번호.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Gbox토일칸넓이)
        Me.GroupBox4.Controls.Add(Me.chk월간일정한줄)
        Me.GroupBox4.Controls.Add(Me.chk월간시간표시)
        Me.GroupBox4.Location = New System.Drawing.Point(27, 322)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(504, 114)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "월별보기 화면"
        '
        'Gbox토일칸넓이
        '
        Me.Gbox토일칸넓이.Controls.Add(Me.Rbtn월별토일칸_동일)
        Me.Gbox토일칸넓이.Controls.Add(Me.Rbtn월별토일칸_숨김)
        Me.Gbox토일칸넓이.Controls.Add(Me.Rbtn월별토일칸1_3)
        Me.Gbox토일칸넓이.Controls.Add(Me.Rbtn월별토일칸1_2)
        Me.Gbox토일칸넓이.Location = New System.Drawing.Point(16, 49)
        Me.Gbox토일칸넓이.Name = "Gbox토일칸넓이"
        Me.Gbox토일칸넓이.Size = New System.Drawing.Size(482, 51)
        Me.Gbox토일칸넓이.TabIndex = 6
        Me.Gbox토일칸넓이.TabStop = False
        Me.Gbox토일칸넓이.Text = "토,일 칸넓이"
        '
        'Rbtn월별토일칸_동일
        '
        Me.Rbtn월별토일칸_동일.AutoSize = True
        Me.Rbtn월별토일칸_동일.Location = New System.Drawing.Point(12, 24)
        Me.Rbtn월별토일칸_동일.Name = "Rbtn월별토일칸_동일"
        Me.Rbtn월별토일칸_동일.Size = New System.Drawing.Size(99, 16)
        Me.Rbtn월별토일칸_동일.TabIndex = 7
        Me.Rbtn월별토일칸_동일.TabStop = True
        Me.Rbtn월별토일칸_동일.Text = "다른칸과 동일"
        Me.Rbtn월별토일칸_동일.UseVisualStyleBackColor = True
        '
        'Rbtn월별토일칸_숨김
        '
        Me.Rbtn월별토일칸_숨김.AutoSize = True
        Me.Rbtn월별토일칸_숨김.Location = New System.Drawing.Point(374, 24)
        Me.Rbtn월별토일칸_숨김.Name = "Rbtn월별토일칸_숨김"
        Me.Rbtn월별토일칸_숨김.Size = New System.Drawing.Size(79, 16)
        Me.Rbtn월별토일칸_숨김.TabIndex = 6
        Me.Rbtn월별토일칸_숨김.TabStop = True
        Me.Rbtn월별토일칸_숨김.Text = "토,일 숨김"
        Me.Rbtn월별토일칸_숨김.UseVisualStyleBackColor = True
        '
        'Rbtn월별토일칸1_3
        '
        Me.Rbtn월별토일칸1_3.AutoSize = True
        Me.Rbtn월별토일칸1_3.Location = New System.Drawing.Point(255, 24)
        Me.Rbtn월별토일칸1_3.Name = "Rbtn월별토일칸1_3"
        Me.Rbtn월별토일칸1_3.Size = New System.Drawing.Size(93, 16)
        Me.Rbtn월별토일칸1_3.TabIndex = 5
        Me.Rbtn월별토일칸1_3.TabStop = True
        Me.Rbtn월별토일칸1_3.Text = "다른칸의 1/3"
        Me.Rbtn월별토일칸1_3.UseVisualStyleBackColor = True
        '
        'Rbtn월별토일칸1_2
        '
        Me.Rbtn월별토일칸1_2.AutoSize = True
        Me.Rbtn월별토일칸1_2.Location = New System.Drawing.Point(135, 24)
        Me.Rbtn월별토일칸1_2.Name = "Rbtn월별토일칸1_2"
        Me.Rbtn월별토일칸1_2.Size = New System.Drawing.Size(93, 16)
        Me.Rbtn월별토일칸1_2.TabIndex = 4
        Me.Rbtn월별토일칸1_2.TabStop = True
        Me.Rbtn월별토일칸1_2.Text = "다른칸의 1/2"
        Me.Rbtn월별토일칸1_2.UseVisualStyleBackColor = True
        '
        'chk월간일정한줄
        '
        Me.chk월간일정한줄.AutoSize = True
        Me.chk월간일정한줄.Location = New System.Drawing.Point(14, 21)
        Me.chk월간일정한줄.Name = "chk월간일정한줄"
        Me.chk월간일정한줄.Size = New System.Drawing.Size(112, 16)
        Me.chk월간일정한줄.TabIndex = 5
        Me.chk월간일정한줄.Text = "일정내용 한줄로"
        Me.chk월간일정한줄.UseVisualStyleBackColor = True
        '
        'chk월간시간표시
        '
        Me.chk월간시간표시.AutoSize = True
        Me.chk월간시간표시.Location = New System.Drawing.Point(178, 21)
        Me.chk월간시간표시.Name = "chk월간시간표시"
        Me.chk월간시간표시.Size = New System.Drawing.Size(76, 16)
        Me.chk월간시간표시.TabIndex = 4
        Me.chk월간시간표시.Text = "시간 표시"
        Me.chk월간시간표시.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox26)
        Me.GroupBox3.Controls.Add(Me.chk주간일정한줄)
        Me.GroupBox3.Controls.Add(Me.chk주간주번호)
        Me.GroupBox3.Controls.Add(Me.chk주간시간표시)
        Me.GroupBox3.Controls.Add(Me.rbtn주간월일)
        Me.GroupBox3.Controls.Add(Me.rbtn주간일토)
        Me.GroupBox3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(27, 145)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(504, 142)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "주별보기 화면"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Rbtn주별토일칸_동일)
        Me.GroupBox26.Controls.Add(Me.Rbtn주별토일칸_숨김)
        Me.GroupBox26.Controls.Add(Me.Rbtn주별토일칸1_3)
        Me.GroupBox26.Controls.Add(Me.Rbtn주별토일칸1_2)
        Me.GroupBox26.Location = New System.Drawing.Point(13, 76)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(469, 48)
        Me.GroupBox26.TabIndex = 7
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "토,일 칸넓이"
        '
        'Rbtn주별토일칸_동일
        '
        Me.Rbtn주별토일칸_동일.AutoSize = True
        Me.Rbtn주별토일칸_동일.Location = New System.Drawing.Point(11, 22)
        Me.Rbtn주별토일칸_동일.Name = "Rbtn주별토일칸_동일"
        Me.Rbtn주별토일칸_동일.Size = New System.Drawing.Size(99, 16)
        Me.Rbtn주별토일칸_동일.TabIndex = 8
        Me.Rbtn주별토일칸_동일.TabStop = True
        Me.Rbtn주별토일칸_동일.Text = "다른칸과 동일"
        Me.Rbtn주별토일칸_동일.UseVisualStyleBackColor = True
        '
        'Rbtn주별토일칸_숨김
        '
        Me.Rbtn주별토일칸_숨김.AutoSize = True
        Me.Rbtn주별토일칸_숨김.Location = New System.Drawing.Point(377, 22)
        Me.Rbtn주별토일칸_숨김.Name = "Rbtn주별토일칸_숨김"
        Me.Rbtn주별토일칸_숨김.Size = New System.Drawing.Size(79, 16)
        Me.Rbtn주별토일칸_숨김.TabIndex = 6
        Me.Rbtn주별토일칸_숨김.TabStop = True
        Me.Rbtn주별토일칸_숨김.Text = "토,일 숨김"
        Me.Rbtn주별토일칸_숨김.UseVisualStyleBackColor = True
        '
        'Rbtn주별토일칸1_3
        '
        Me.Rbtn주별토일칸1_3.AutoSize = True
        Me.Rbtn주별토일칸1_3.Location = New System.Drawing.Point(258, 22)
        Me.Rbtn주별토일칸1_3.Name = "Rbtn주별토일칸1_3"
        Me.Rbtn주별토일칸1_3.Size = New System.Drawing.Size(93, 16)
        Me.Rbtn주별토일칸1_3.TabIndex = 5
        Me.Rbtn주별토일칸1_3.TabStop = True
        Me.Rbtn주별토일칸1_3.Text = "다른칸의 1/3"
        Me.Rbtn주별토일칸1_3.UseVisualStyleBackColor = True
        '
        'Rbtn주별토일칸1_2
        '
        Me.Rbtn주별토일칸1_2.AutoSize = True
        Me.Rbtn주별토일칸1_2.Location = New System.Drawing.Point(138, 22)
        Me.Rbtn주별토일칸1_2.Name = "Rbtn주별토일칸1_2"
        Me.Rbtn주별토일칸1_2.Size = New System.Drawing.Size(93, 16)
        Me.Rbtn주별토일칸1_2.TabIndex = 4
        Me.Rbtn주별토일칸1_2.TabStop = True
        Me.Rbtn주별토일칸1_2.Text = "다른칸의 1/2"
        Me.Rbtn주별토일칸1_2.UseVisualStyleBackColor = True
        '
        'chk주간일정한줄
        '
        Me.chk주간일정한줄.AutoSize = True
        Me.chk주간일정한줄.Location = New System.Drawing.Point(343, 48)
        Me.chk주간일정한줄.Name = "chk주간일정한줄"
        Me.chk주간일정한줄.Size = New System.Drawing.Size(112, 16)
        Me.chk주간일정한줄.TabIndex = 6
        Me.chk주간일정한줄.Text = "일정내용 한줄로"
        Me.chk주간일정한줄.UseVisualStyleBackColor = True
        '
        'chk주간주번호
        '
        Me.chk주간주번호.AutoSize = True
        Me.chk주간주번호.Location = New System.Drawing.Point(175, 48)
        Me.chk주간주번호.Name = "chk주간주번호"
        Me.chk주간주번호.Size = New System.Drawing.Size(92, 16)
        Me.chk주간주번호.TabIndex = 5
        Me.chk주간주번호.Text = "주 번호 표시"
        Me.chk주간주번호.UseVisualStyleBackColor = True
        '
        'chk주간시간표시
        '
        Me.chk주간시간표시.AutoSize = True
        Me.chk주간시간표시.Location = New System.Drawing.Point(14, 48)
        Me.chk주간시간표시.Name = "chk주간시간표시"
        Me.chk주간시간표시.Size = New System.Drawing.Size(76, 16)
        Me.chk주간시간표시.TabIndex = 4
        Me.chk주간시간표시.Text = "시간 표시"
        Me.chk주간시간표시.UseVisualStyleBackColor = True
        '
        'rbtn주간월일
        '
        Me.rbtn주간월일.AutoSize = True
        Me.rbtn주간월일.Location = New System.Drawing.Point(13, 20)
        Me.rbtn주간월일.Name = "rbtn주간월일"
        Me.rbtn주간월일.Size = New System.Drawing.Size(97, 16)
        Me.rbtn주간월일.TabIndex = 3
        Me.rbtn주간월일.TabStop = True
        Me.rbtn주간월일.Text = "월 -> 일 순서"
        Me.rbtn주간월일.UseVisualStyleBackColor = True
        '
        'rbtn주간일토
        '
        Me.rbtn주간일토.AutoSize = True
        Me.rbtn주간일토.Location = New System.Drawing.Point(175, 20)
        Me.rbtn주간일토.Name = "rbtn주간일토"
        Me.rbtn주간일토.Size = New System.Drawing.Size(97, 16)
        Me.rbtn주간일토.TabIndex = 2
        Me.rbtn주간일토.TabStop = True
        Me.rbtn주간일토.Text = "일 -> 토 순서"
        Me.rbtn주간일토.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Window
        Me.Panel3.Controls.Add(Me.GroupBox18)
        Me.Panel3.Controls.Add(Me.GroupBox16)
        Me.Panel3.Controls.Add(Me.GroupBox10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(577, 490)
        Me.Panel3.TabIndex = 14
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Txt추진기본내용)
        Me.GroupBox18.Controls.Add(Me.Label34)
        Me.GroupBox18.Controls.Add(Me.Lbl추진글자색)
        Me.GroupBox18.Controls.Add(Me.Label15)
        Me.GroupBox18.Location = New System.Drawing.Point(27, 235)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(515, 198)
        Me.GroupBox18.TabIndex = 17
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "추진사항 추가화면 기본설정"
        '
        'Txt추진기본내용
        '
        Me.Txt추진기본내용.Location = New System.Drawing.Point(14, 82)
        Me.Txt추진기본내용.Multiline = True
        Me.Txt추진기본내용.Name = "Txt추진기본내용"
        Me.Txt추진기본내용.Size = New System.Drawing.Size(484, 102)
        Me.Txt추진기본내용.TabIndex = 151
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(15, 66)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(105, 12)
        Me.Label34.TabIndex = 150
        Me.Label34.Text = "추진사항 기본내용"
        '
        'Lbl추진글자색
        '
        Me.Lbl추진글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl추진글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl추진글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl추진글자색.Location = New System.Drawing.Point(64, 33)
        Me.Lbl추진글자색.Name = "Lbl추진글자색"
        Me.Lbl추진글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl추진글자색.TabIndex = 148
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 149
        Me.Label15.Text = "글자색"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.txt완료일)
        Me.GroupBox16.Controls.Add(Me.rbtn숨기지않음)
        Me.GroupBox16.Controls.Add(Me.Label11)
        Me.GroupBox16.Controls.Add(Me.rbtn숨김)
        Me.GroupBox16.Location = New System.Drawing.Point(27, 131)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(515, 75)
        Me.GroupBox16.TabIndex = 16
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "추진사항 완료시 숨김여부"
        '
        'txt완료일
        '
        Me.txt완료일.Location = New System.Drawing.Point(103, 17)
        Me.txt완료일.Name = "txt완료일"
        Me.txt완료일.Size = New System.Drawing.Size(24, 21)
        Me.txt완료일.TabIndex = 149
        Me.txt완료일.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbtn숨기지않음
        '
        Me.rbtn숨기지않음.AutoSize = True
        Me.rbtn숨기지않음.Location = New System.Drawing.Point(12, 45)
        Me.rbtn숨기지않음.Name = "rbtn숨기지않음"
        Me.rbtn숨기지않음.Size = New System.Drawing.Size(87, 16)
        Me.rbtn숨기지않음.TabIndex = 2
        Me.rbtn숨기지않음.TabStop = True
        Me.rbtn숨기지않음.Text = "숨기지 않음"
        Me.rbtn숨기지않음.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(129, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 12)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "일 후부터)"
        '
        'rbtn숨김
        '
        Me.rbtn숨김.AutoSize = True
        Me.rbtn숨김.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn숨김.Location = New System.Drawing.Point(12, 20)
        Me.rbtn숨김.Name = "rbtn숨김"
        Me.rbtn숨김.Size = New System.Drawing.Size(80, 16)
        Me.rbtn숨김.TabIndex = 1
        Me.rbtn숨김.TabStop = True
        Me.rbtn숨김.Text = "숨김 (완료"
        Me.rbtn숨김.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬내용)
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬예정일시)
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬입력일시)
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬시작일시)
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬우선순위)
        Me.GroupBox10.Location = New System.Drawing.Point(27, 25)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(516, 83)
        Me.GroupBox10.TabIndex = 15
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "추진사항란 정렬순서"
        '
        'rbtn추진정렬내용
        '
        Me.rbtn추진정렬내용.AutoSize = True
        Me.rbtn추진정렬내용.Location = New System.Drawing.Point(118, 51)
        Me.rbtn추진정렬내용.Name = "rbtn추진정렬내용"
        Me.rbtn추진정렬내용.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬내용.TabIndex = 5
        Me.rbtn추진정렬내용.TabStop = True
        Me.rbtn추진정렬내용.Text = "추진내용"
        Me.rbtn추진정렬내용.UseVisualStyleBackColor = True
        '
        'rbtn추진정렬예정일시
        '
        Me.rbtn추진정렬예정일시.AutoSize = True
        Me.rbtn추진정렬예정일시.Location = New System.Drawing.Point(14, 51)
        Me.rbtn추진정렬예정일시.Name = "rbtn추진정렬예정일시"
        Me.rbtn추진정렬예정일시.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬예정일시.TabIndex = 4
        Me.rbtn추진정렬예정일시.TabStop = True
        Me.rbtn추진정렬예정일시.Text = "예정일시"
        Me.rbtn추진정렬예정일시.UseVisualStyleBackColor = True
        '
        'rbtn추진정렬입력일시
        '
        Me.rbtn추진정렬입력일시.AutoSize = True
        Me.rbtn추진정렬입력일시.Location = New System.Drawing.Point(118, 25)
        Me.rbtn추진정렬입력일시.Name = "rbtn추진정렬입력일시"
        Me.rbtn추진정렬입력일시.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬입력일시.TabIndex = 3
        Me.rbtn추진정렬입력일시.TabStop = True
        Me.rbtn추진정렬입력일시.Text = "입력일시"
        Me.rbtn추진정렬입력일시.UseVisualStyleBackColor = True
        '
        'rbtn추진정렬시작일시
        '
        Me.rbtn추진정렬시작일시.AutoSize = True
        Me.rbtn추진정렬시작일시.Location = New System.Drawing.Point(220, 25)
        Me.rbtn추진정렬시작일시.Name = "rbtn추진정렬시작일시"
        Me.rbtn추진정렬시작일시.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬시작일시.TabIndex = 2
        Me.rbtn추진정렬시작일시.TabStop = True
        Me.rbtn추진정렬시작일시.Text = "시작일시"
        Me.rbtn추진정렬시작일시.UseVisualStyleBackColor = True
        '
        'rbtn추진정렬우선순위
        '
        Me.rbtn추진정렬우선순위.AutoSize = True
        Me.rbtn추진정렬우선순위.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn추진정렬우선순위.Location = New System.Drawing.Point(14, 25)
        Me.rbtn추진정렬우선순위.Name = "rbtn추진정렬우선순위"
        Me.rbtn추진정렬우선순위.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬우선순위.TabIndex = 1
        Me.rbtn추진정렬우선순위.TabStop = True
        Me.rbtn추진정렬우선순위.Text = "우선순위"
        Me.rbtn추진정렬우선순위.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(577, 490)
        Me.Panel2.TabIndex = 13
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Rbtn일정정렬내용)
        Me.GroupBox9.Controls.Add(Me.Rbtn일정정렬시간내용)
        Me.GroupBox9.Controls.Add(Me.rbtn일정정렬우선순위)
        Me.GroupBox9.Controls.Add(Me.rbtn일정정렬시간)
        Me.GroupBox9.Location = New System.Drawing.Point(27, 25)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(521, 72)
        Me.GroupBox9.TabIndex = 12
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "일정란 정렬"
        '
        'Rbtn일정정렬내용
        '
        Me.Rbtn일정정렬내용.AutoSize = True
        Me.Rbtn일정정렬내용.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Rbtn일정정렬내용.Location = New System.Drawing.Point(148, 44)
        Me.Rbtn일정정렬내용.Name = "Rbtn일정정렬내용"
        Me.Rbtn일정정렬내용.Size = New System.Drawing.Size(71, 16)
        Me.Rbtn일정정렬내용.TabIndex = 4
        Me.Rbtn일정정렬내용.TabStop = True
        Me.Rbtn일정정렬내용.Text = "일정내용"
        Me.Rbtn일정정렬내용.UseVisualStyleBackColor = True
        '
        'Rbtn일정정렬시간내용
        '
        Me.Rbtn일정정렬시간내용.AutoSize = True
        Me.Rbtn일정정렬시간내용.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Rbtn일정정렬시간내용.Location = New System.Drawing.Point(12, 44)
        Me.Rbtn일정정렬시간내용.Name = "Rbtn일정정렬시간내용"
        Me.Rbtn일정정렬시간내용.Size = New System.Drawing.Size(101, 16)
        Me.Rbtn일정정렬시간내용.TabIndex = 3
        Me.Rbtn일정정렬시간내용.TabStop = True
        Me.Rbtn일정정렬시간내용.Text = "시간-일정내용"
        Me.Rbtn일정정렬시간내용.UseVisualStyleBackColor = True
        '
        'rbtn일정정렬우선순위
        '
        Me.rbtn일정정렬우선순위.AutoSize = True
        Me.rbtn일정정렬우선순위.Location = New System.Drawing.Point(148, 19)
        Me.rbtn일정정렬우선순위.Name = "rbtn일정정렬우선순위"
        Me.rbtn일정정렬우선순위.Size = New System.Drawing.Size(101, 16)
        Me.rbtn일정정렬우선순위.TabIndex = 2
        Me.rbtn일정정렬우선순위.TabStop = True
        Me.rbtn일정정렬우선순위.Text = "우선순위-시간"
        Me.rbtn일정정렬우선순위.UseVisualStyleBackColor = True
        '
        'rbtn일정정렬시간
        '
        Me.rbtn일정정렬시간.AutoSize = True
        Me.rbtn일정정렬시간.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn일정정렬시간.Location = New System.Drawing.Point(12, 19)
        Me.rbtn일정정렬시간.Name = "rbtn일정정렬시간"
        Me.rbtn일정정렬시간.Size = New System.Drawing.Size(101, 16)
        Me.rbtn일정정렬시간.TabIndex = 1
        Me.rbtn일정정렬시간.TabStop = True
        Me.rbtn일정정렬시간.Text = "시간-우선순위"
        Me.rbtn일정정렬시간.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chk일정초표시)
        Me.GroupBox8.Controls.Add(Me.Txt일정기본내용)
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Controls.Add(Me.chk일정추가커서위치내용)
        Me.GroupBox8.Controls.Add(Me.cmb카테고리)
        Me.GroupBox8.Controls.Add(Me.Lbl글자색)
        Me.GroupBox8.Controls.Add(Me.lbl알람분)
        Me.GroupBox8.Controls.Add(Me.txt알람분)
        Me.GroupBox8.Controls.Add(Me.lbl알람시)
        Me.GroupBox8.Controls.Add(Me.txt알람시)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.cmb알람)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.Txt예고일2)
        Me.GroupBox8.Controls.Add(Me.Txt예고일1)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.chk글자굵게)
        Me.GroupBox8.Controls.Add(Me.chk하루종일)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Location = New System.Drawing.Point(27, 223)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(519, 246)
        Me.GroupBox8.TabIndex = 11
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "일정추가화면 기본설정"
        '
        'chk일정초표시
        '
        Me.chk일정초표시.AutoSize = True
        Me.chk일정초표시.Location = New System.Drawing.Point(293, 22)
        Me.chk일정초표시.Name = "chk일정초표시"
        Me.chk일정초표시.Size = New System.Drawing.Size(148, 16)
        Me.chk일정초표시.TabIndex = 152
        Me.chk일정초표시.Text = "시작시간의 초단위표시"
        Me.chk일정초표시.UseVisualStyleBackColor = True
        '
        'Txt일정기본내용
        '
        Me.Txt일정기본내용.Location = New System.Drawing.Point(14, 134)
        Me.Txt일정기본내용.Multiline = True
        Me.Txt일정기본내용.Name = "Txt일정기본내용"
        Me.Txt일정기본내용.Size = New System.Drawing.Size(492, 96)
        Me.Txt일정기본내용.TabIndex = 155
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Label35.Location = New System.Drawing.Point(12, 119)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(81, 12)
        Me.Label35.TabIndex = 154
        Me.Label35.Text = "일정 기본내용"
        '
        'chk일정추가커서위치내용
        '
        Me.chk일정추가커서위치내용.AutoSize = True
        Me.chk일정추가커서위치내용.Location = New System.Drawing.Point(181, 22)
        Me.chk일정추가커서위치내용.Name = "chk일정추가커서위치내용"
        Me.chk일정추가커서위치내용.Size = New System.Drawing.Size(100, 16)
        Me.chk일정추가커서위치내용.TabIndex = 153
        Me.chk일정추가커서위치내용.Text = "커서위치 내용"
        Me.chk일정추가커서위치내용.UseVisualStyleBackColor = True
        '
        'cmb카테고리
        '
        Me.cmb카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb카테고리.FormattingEnabled = True
        Me.cmb카테고리.Location = New System.Drawing.Point(74, 74)
        Me.cmb카테고리.Name = "cmb카테고리"
        Me.cmb카테고리.Size = New System.Drawing.Size(115, 20)
        Me.cmb카테고리.TabIndex = 143
        '
        'Lbl글자색
        '
        Me.Lbl글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl글자색.Location = New System.Drawing.Point(399, 46)
        Me.Lbl글자색.Name = "Lbl글자색"
        Me.Lbl글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl글자색.TabIndex = 146
        Me.Lbl글자색.Visible = False
        '
        'lbl알람분
        '
        Me.lbl알람분.AutoSize = True
        Me.lbl알람분.Location = New System.Drawing.Point(374, 102)
        Me.lbl알람분.Name = "lbl알람분"
        Me.lbl알람분.Size = New System.Drawing.Size(53, 12)
        Me.lbl알람분.TabIndex = 151
        Me.lbl알람분.Text = "분전알람"
        Me.lbl알람분.Visible = False
        '
        'txt알람분
        '
        Me.txt알람분.Location = New System.Drawing.Point(343, 98)
        Me.txt알람분.Name = "txt알람분"
        Me.txt알람분.Size = New System.Drawing.Size(28, 21)
        Me.txt알람분.TabIndex = 150
        Me.txt알람분.Visible = False
        '
        'lbl알람시
        '
        Me.lbl알람시.AutoSize = True
        Me.lbl알람시.Location = New System.Drawing.Point(308, 102)
        Me.lbl알람시.Name = "lbl알람시"
        Me.lbl알람시.Size = New System.Drawing.Size(29, 12)
        Me.lbl알람시.TabIndex = 149
        Me.lbl알람시.Text = "시간"
        Me.lbl알람시.Visible = False
        '
        'txt알람시
        '
        Me.txt알람시.Location = New System.Drawing.Point(278, 98)
        Me.txt알람시.Name = "txt알람시"
        Me.txt알람시.Size = New System.Drawing.Size(28, 21)
        Me.txt알람시.TabIndex = 148
        Me.txt알람시.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Label18.Location = New System.Drawing.Point(11, 78)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 144
        Me.Label18.Text = "카테고리"
        '
        'cmb알람
        '
        Me.cmb알람.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb알람.FormattingEnabled = True
        Me.cmb알람.Location = New System.Drawing.Point(285, 75)
        Me.cmb알람.Name = "cmb알람"
        Me.cmb알람.Size = New System.Drawing.Size(115, 20)
        Me.cmb알람.TabIndex = 142
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(235, 79)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 12)
        Me.Label20.TabIndex = 141
        Me.Label20.Text = "알  람"
        '
        'Txt예고일2
        '
        Me.Txt예고일2.Location = New System.Drawing.Point(188, 45)
        Me.Txt예고일2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Txt예고일2.Name = "Txt예고일2"
        Me.Txt예고일2.Size = New System.Drawing.Size(45, 21)
        Me.Txt예고일2.TabIndex = 138
        Me.Txt예고일2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt예고일1
        '
        Me.Txt예고일1.Location = New System.Drawing.Point(75, 45)
        Me.Txt예고일1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Txt예고일1.Name = "Txt예고일1"
        Me.Txt예고일1.Size = New System.Drawing.Size(45, 21)
        Me.Txt예고일1.TabIndex = 137
        Me.Txt예고일1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(232, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 140
        Me.Label3.Text = "일후까지"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(119, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "일전부터"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 12)
        Me.Label1.TabIndex = 136
        Me.Label1.Text = "예 고 일"
        '
        'chk글자굵게
        '
        Me.chk글자굵게.AutoSize = True
        Me.chk글자굵게.Location = New System.Drawing.Point(97, 22)
        Me.chk글자굵게.Name = "chk글자굵게"
        Me.chk글자굵게.Size = New System.Drawing.Size(72, 16)
        Me.chk글자굵게.TabIndex = 4
        Me.chk글자굵게.Text = "글자굵게"
        Me.chk글자굵게.UseVisualStyleBackColor = True
        '
        'chk하루종일
        '
        Me.chk하루종일.AutoSize = True
        Me.chk하루종일.Location = New System.Drawing.Point(14, 22)
        Me.chk하루종일.Name = "chk하루종일"
        Me.chk하루종일.Size = New System.Drawing.Size(72, 16)
        Me.chk하루종일.TabIndex = 3
        Me.chk하루종일.Text = "하루종일"
        Me.chk하루종일.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(373, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 12)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "글자색"
        Me.Label26.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl완료색)
        Me.GroupBox1.Controls.Add(Me.Rbtn완료색)
        Me.GroupBox1.Controls.Add(Me.Rbtn완료줄)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 123)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(519, 76)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "일정(추진) 완료시 처리"
        '
        'Lbl완료색
        '
        Me.Lbl완료색.BackColor = System.Drawing.Color.Black
        Me.Lbl완료색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl완료색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl완료색.Location = New System.Drawing.Point(150, 46)
        Me.Lbl완료색.Name = "Lbl완료색"
        Me.Lbl완료색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl완료색.TabIndex = 63
        '
        'Rbtn완료색
        '
        Me.Rbtn완료색.AutoSize = True
        Me.Rbtn완료색.Location = New System.Drawing.Point(14, 46)
        Me.Rbtn완료색.Name = "Rbtn완료색"
        Me.Rbtn완료색.Size = New System.Drawing.Size(123, 16)
        Me.Rbtn완료색.TabIndex = 2
        Me.Rbtn완료색.TabStop = True
        Me.Rbtn완료색.Text = "완료시 색으로처리"
        Me.Rbtn완료색.UseVisualStyleBackColor = True
        '
        'Rbtn완료줄
        '
        Me.Rbtn완료줄.AutoSize = True
        Me.Rbtn완료줄.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Rbtn완료줄.Location = New System.Drawing.Point(14, 21)
        Me.Rbtn완료줄.Name = "Rbtn완료줄"
        Me.Rbtn완료줄.Size = New System.Drawing.Size(127, 16)
        Me.Rbtn완료줄.TabIndex = 1
        Me.Rbtn완료줄.TabStop = True
        Me.Rbtn완료줄.Text = "완료시 가로줄 긋기"
        Me.Rbtn완료줄.UseVisualStyleBackColor = True
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.btn적용)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnCancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "옵션"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.txt경구높이, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Gbox토일칸넓이.ResumeLayout(False)
        Me.Gbox토일칸넓이.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.Txt예고일2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt예고일1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
