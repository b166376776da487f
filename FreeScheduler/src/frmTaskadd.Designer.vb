<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskadd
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
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb카테고리 = New System.Windows.Forms.ComboBox()
        Me.btn카테고리변경 = New System.Windows.Forms.Button()
        Me.Chk글자색 = New System.Windows.Forms.CheckBox()
        Me.Lbl글자색 = New System.Windows.Forms.Label()
        Me.chk글자굵게 = New System.Windows.Forms.CheckBox()
        Me.btn기호 = New System.Windows.Forms.Button()
        Me.btn시간 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Pnl일정내용 = New System.Windows.Forms.Panel()
        Me.txt일정내용 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dtp일자 = New System.Windows.Forms.DateTimePicker()
        Me.chk하루종일 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Dtp시작시간 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Dtp종료시간 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb우선순위 = New System.Windows.Forms.ComboBox()
        Me.chk완료 = New System.Windows.Forms.CheckBox()
        Me.Dtp완료일 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chk이전예고 = New System.Windows.Forms.CheckBox()
        Me.num이전예고 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chk이후예고 = New System.Windows.Forms.CheckBox()
        Me.num이후예고 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmb반복 = New System.Windows.Forms.ComboBox()
        Me.num반복간격 = New System.Windows.Forms.NumericUpDown()
        Me.lbl반복단위 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Dtp반복종료 = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chk알람 = New System.Windows.Forms.CheckBox()
        Me.num알람분 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btn알람소리 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt링크1 = New System.Windows.Forms.TextBox()
        Me.btn파일찾기 = New System.Windows.Forms.Button()
        Me.btn파일링크 = New System.Windows.Forms.Button()
        Me.btn메모장 = New System.Windows.Forms.Button()
        Me.btnLinkOpen = New System.Windows.Forms.Button()
        Me.lbl링크1 = New System.Windows.Forms.Label()
        Me.lbl링크2 = New System.Windows.Forms.Label()
        Me.lbl링크3 = New System.Windows.Forms.Label()
        Me.lbl링크4 = New System.Windows.Forms.Label()
        Me.lbl링크5 = New System.Windows.Forms.Label()
        Me.lbl입력일시 = New System.Windows.Forms.Label()
        Me.btn저장 = New System.Windows.Forms.Button()
        Me.btn삭제 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.tt1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        Me.Pnl일정내용.SuspendLayout()
        CType(Me.num이전예고, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num이후예고, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num반복간격, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num알람분, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "카테고리(&C)"
        '
        'cmb카테고리
        '
        Me.cmb카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb카테고리.FormattingEnabled = True
        Me.cmb카테고리.Location = New System.Drawing.Point(92, 12)
        Me.cmb카테고리.Name = "cmb카테고리"
        Me.cmb카테고리.Size = New System.Drawing.Size(241, 20)
        Me.cmb카테고리.TabIndex = 1
        '
        'btn카테고리변경
        '
        Me.btn카테고리변경.Location = New System.Drawing.Point(336, 12)
        Me.btn카테고리변경.Name = "btn카테고리변경"
        Me.btn카테고리변경.Size = New System.Drawing.Size(28, 20)
        Me.btn카테고리변경.TabIndex = 2
        Me.btn카테고리변경.Text = "..."
        Me.tt1.SetToolTip(Me.btn카테고리변경, "카테고리를 관리합니다.")
        Me.btn카테고리변경.UseVisualStyleBackColor = True
        '
        'Chk글자색
        '
        Me.Chk글자색.AutoSize = True
        Me.Chk글자색.Location = New System.Drawing.Point(421, 15)
        Me.Chk글자색.Name = "Chk글자색"
        Me.Chk글자색.Size = New System.Drawing.Size(60, 16)
        Me.Chk글자색.TabIndex = 3
        Me.Chk글자색.Text = "글자색"
        Me.tt1.SetToolTip(Me.Chk글자색, "개별 글자색 지정시 체크할 것")
        Me.Chk글자색.UseVisualStyleBackColor = True
        '
        'Lbl글자색
        '
        Me.Lbl글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl글자색.Location = New System.Drawing.Point(484, 15)
        Me.Lbl글자색.Name = "Lbl글자색"
        Me.Lbl글자색.Size = New System.Drawing.Size(30, 16)
        Me.Lbl글자색.TabIndex = 4
        '
        'chk글자굵게
        '
        Me.chk글자굵게.AutoSize = True
        Me.chk글자굵게.Location = New System.Drawing.Point(534, 15)
        Me.chk글자굵게.Name = "chk글자굵게"
        Me.chk글자굵게.Size = New System.Drawing.Size(90, 16)
        Me.chk글자굵게.TabIndex = 5
        Me.chk글자굵게.Text = "글자굵게(&B)"
        Me.tt1.SetToolTip(Me.chk글자굵게, "글자 굵게처리(Alt + B)")
        Me.chk글자굵게.UseVisualStyleBackColor = True
        '
        'btn기호
        '
        Me.btn기호.Location = New System.Drawing.Point(641, 11)
        Me.btn기호.Name = "btn기호"
        Me.btn기호.Size = New System.Drawing.Size(25, 22)
        Me.btn기호.TabIndex = 6
        Me.btn기호.Text = "&G"
        Me.tt1.SetToolTip(Me.btn기호, "특수문자를 불러옵니다.(Alt + G)")
        Me.btn기호.UseVisualStyleBackColor = True
        '
        'btn시간
        '
        Me.btn시간.Location = New System.Drawing.Point(673, 11)
        Me.btn시간.Name = "btn시간"
        Me.btn시간.Size = New System.Drawing.Size(24, 22)
        Me.btn시간.TabIndex = 7
        Me.btn시간.Text = "&T"
        Me.tt1.SetToolTip(Me.btn시간, "날짜와 시간을 넣습니다.(Alt + T)")
        Me.btn시간.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "내      용(&I)"
        Me.tt1.SetToolTip(Me.Label19, "단축키 Alt + I ")
        '
        'Pnl일정내용
        '
        Me.Pnl일정내용.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl일정내용.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl일정내용.Controls.Add(Me.txt일정내용)
        Me.Pnl일정내용.Location = New System.Drawing.Point(92, 42)
        Me.Pnl일정내용.Name = "Pnl일정내용"
        Me.Pnl일정내용.Size = New System.Drawing.Size(605, 90)
        Me.Pnl일정내용.TabIndex = 9
        '
        'txt일정내용
        '
        Me.txt일정내용.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt일정내용.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt일정내용.Location = New System.Drawing.Point(0, 0)
        Me.txt일정내용.Name = "txt일정내용"
        Me.txt일정내용.Size = New System.Drawing.Size(603, 88)
        Me.txt일정내용.TabIndex = 0
        Me.txt일정내용.Text = ""
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "일      자"
        '
        'Dtp일자
        '
        Me.Dtp일자.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Dtp일자.CustomFormat = "yyyy년M월d일 dddd"
        Me.Dtp일자.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp일자.Location = New System.Drawing.Point(92, 142)
        Me.Dtp일자.Name = "Dtp일자"
        Me.Dtp일자.Size = New System.Drawing.Size(160, 21)
        Me.Dtp일자.TabIndex = 11
        '
        'chk하루종일
        '
        Me.chk하루종일.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk하루종일.AutoSize = True
        Me.chk하루종일.Location = New System.Drawing.Point(265, 145)
        Me.chk하루종일.Name = "chk하루종일"
        Me.chk하루종일.Size = New System.Drawing.Size(90, 16)
        Me.chk하루종일.TabIndex = 12
        Me.chk하루종일.Text = "하루종일(&A)"
        Me.chk하루종일.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(362, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "시간"
        '
        'Dtp시작시간
        '
        Me.Dtp시작시간.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Dtp시작시간.CustomFormat = "tt h:mm"
        Me.Dtp시작시간.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp시작시간.Location = New System.Drawing.Point(400, 142)
        Me.Dtp시작시간.Name = "Dtp시작시간"
        Me.Dtp시작시간.ShowUpDown = True
        Me.Dtp시작시간.Size = New System.Drawing.Size(110, 21)
        Me.Dtp시작시간.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(515, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 12)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "~"
        '
        'Dtp종료시간
        '
        Me.Dtp종료시간.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Dtp종료시간.CustomFormat = "tt h:mm"
        Me.Dtp종료시간.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp종료시간.Location = New System.Drawing.Point(533, 142)
        Me.Dtp종료시간.Name = "Dtp종료시간"
        Me.Dtp종료시간.ShowUpDown = True
        Me.Dtp종료시간.Size = New System.Drawing.Size(110, 21)
        Me.Dtp종료시간.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "우선순위(&Y)"
        '
        'cmb우선순위
        '
        Me.cmb우선순위.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmb우선순위.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb우선순위.FormattingEnabled = True
        Me.cmb우선순위.Location = New System.Drawing.Point(92, 169)
        Me.cmb우선순위.Name = "cmb우선순위"
        Me.cmb우선순위.Size = New System.Drawing.Size(160, 20)
        Me.cmb우선순위.TabIndex = 18
        '
        'chk완료
        '
        Me.chk완료.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk완료.AutoSize = True
        Me.chk완료.Location = New System.Drawing.Point(265, 172)
        Me.chk완료.Name = "chk완료"
        Me.chk완료.Size = New System.Drawing.Size(66, 16)
        Me.chk완료.TabIndex = 19
        Me.chk완료.Text = "완료(&E)"
        Me.chk완료.UseVisualStyleBackColor = True
        '
        'Dtp완료일
        '
        Me.Dtp완료일.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Dtp완료일.CustomFormat = "yyyy년M월d일"
        Me.Dtp완료일.Enabled = False
        Me.Dtp완료일.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp완료일.Location = New System.Drawing.Point(400, 169)
        Me.Dtp완료일.Name = "Dtp완료일"
        Me.Dtp완료일.Size = New System.Drawing.Size(150, 21)
        Me.Dtp완료일.TabIndex = 20
        Me.tt1.SetToolTip(Me.Dtp완료일, "완료일")
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "예      고"
        '
        'chk이전예고
        '
        Me.chk이전예고.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk이전예고.AutoSize = True
        Me.chk이전예고.Location = New System.Drawing.Point(93, 199)
        Me.chk이전예고.Name = "chk이전예고"
        Me.chk이전예고.Size = New System.Drawing.Size(15, 14)
        Me.chk이전예고.TabIndex = 22
        Me.tt1.SetToolTip(Me.chk이전예고, "일정 전 며칠부터 특기사항에 미리 알립니다.")
        Me.chk이전예고.UseVisualStyleBackColor = True
        '
        'num이전예고
        '
        Me.num이전예고.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.num이전예고.Enabled = False
        Me.num이전예고.Location = New System.Drawing.Point(112, 196)
        Me.num이전예고.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.num이전예고.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num이전예고.Name = "num이전예고"
        Me.num이전예고.Size = New System.Drawing.Size(50, 21)
        Me.num이전예고.TabIndex = 23
        Me.num이전예고.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(165, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 12)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "일 전부터"
        '
        'chk이후예고
        '
        Me.chk이후예고.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk이후예고.AutoSize = True
        Me.chk이후예고.Location = New System.Drawing.Point(265, 199)
        Me.chk이후예고.Name = "chk이후예고"
        Me.chk이후예고.Size = New System.Drawing.Size(15, 14)
        Me.chk이후예고.TabIndex = 25
        Me.tt1.SetToolTip(Me.chk이후예고, "완료되지 않으면 일정 후 며칠까지 특기사항에 알립니다.")
        Me.chk이후예고.UseVisualStyleBackColor = True
        '
        'num이후예고
        '
        Me.num이후예고.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.num이후예고.Enabled = False
        Me.num이후예고.Location = New System.Drawing.Point(284, 196)
        Me.num이후예고.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.num이후예고.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num이후예고.Name = "num이후예고"
        Me.num이후예고.Size = New System.Drawing.Size(50, 21)
        Me.num이후예고.TabIndex = 26
        Me.num이후예고.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(337, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 12)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "일 후까지"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 227)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 12)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "반      복(&R)"
        '
        'cmb반복
        '
        Me.cmb반복.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmb반복.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb반복.FormattingEnabled = True
        Me.cmb반복.Location = New System.Drawing.Point(92, 223)
        Me.cmb반복.Name = "cmb반복"
        Me.cmb반복.Size = New System.Drawing.Size(90, 20)
        Me.cmb반복.TabIndex = 29
        '
        'num반복간격
        '
        Me.num반복간격.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.num반복간격.Enabled = False
        Me.num반복간격.Location = New System.Drawing.Point(190, 223)
        Me.num반복간격.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.num반복간격.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num반복간격.Name = "num반복간격"
        Me.num반복간격.Size = New System.Drawing.Size(50, 21)
        Me.num반복간격.TabIndex = 30
        Me.num반복간격.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl반복단위
        '
        Me.lbl반복단위.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl반복단위.AutoSize = True
        Me.lbl반복단위.Location = New System.Drawing.Point(243, 227)
        Me.lbl반복단위.Name = "lbl반복단위"
        Me.lbl반복단위.Size = New System.Drawing.Size(41, 12)
        Me.lbl반복단위.TabIndex = 31
        Me.lbl반복단위.Text = "일마다"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(340, 227)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "종료일자"
        '
        'Dtp반복종료
        '
        Me.Dtp반복종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Dtp반복종료.CustomFormat = "yyyy년M월d일"
        Me.Dtp반복종료.Enabled = False
        Me.Dtp반복종료.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp반복종료.Location = New System.Drawing.Point(400, 223)
        Me.Dtp반복종료.Name = "Dtp반복종료"
        Me.Dtp반복종료.Size = New System.Drawing.Size(150, 21)
        Me.Dtp반복종료.TabIndex = 33
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 254)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "알      람"
        '
        'chk알람
        '
        Me.chk알람.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk알람.AutoSize = True
        Me.chk알람.Location = New System.Drawing.Point(93, 253)
        Me.chk알람.Name = "chk알람"
        Me.chk알람.Size = New System.Drawing.Size(15, 14)
        Me.chk알람.TabIndex = 35
        Me.chk알람.UseVisualStyleBackColor = True
        '
        'num알람분
        '
        Me.num알람분.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.num알람분.Enabled = False
        Me.num알람분.Location = New System.Drawing.Point(112, 250)
        Me.num알람분.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num알람분.Name = "num알람분"
        Me.num알람분.Size = New System.Drawing.Size(60, 21)
        Me.num알람분.TabIndex = 36
        Me.num알람분.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(175, 254)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "분 전"
        '
        'btn알람소리
        '
        Me.btn알람소리.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn알람소리.Enabled = False
        Me.btn알람소리.Location = New System.Drawing.Point(212, 249)
        Me.btn알람소리.Name = "btn알람소리"
        Me.btn알람소리.Size = New System.Drawing.Size(80, 22)
        Me.btn알람소리.TabIndex = 38
        Me.btn알람소리.Text = "알람소리"
        Me.tt1.SetToolTip(Me.btn알람소리, "기본소리")
        Me.btn알람소리.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 281)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 12)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "링      크(&L)"
        '
        'txt링크1
        '
        Me.txt링크1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt링크1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt링크1.Location = New System.Drawing.Point(93, 277)
        Me.txt링크1.Name = "txt링크1"
        Me.txt링크1.Size = New System.Drawing.Size(504, 21)
        Me.txt링크1.TabIndex = 40
        Me.tt1.SetToolTip(Me.txt링크1, "파일링크 및 인터넷 URL링크(파일위치 및 url주소를 입력하세요.)")
        '
        'btn파일찾기
        '
        Me.btn파일찾기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn파일찾기.Location = New System.Drawing.Point(599, 278)
        Me.btn파일찾기.Name = "btn파일찾기"
        Me.btn파일찾기.Size = New System.Drawing.Size(25, 20)
        Me.btn파일찾기.TabIndex = 41
        Me.btn파일찾기.Text = "..."
        Me.tt1.SetToolTip(Me.btn파일찾기, "파일찾기 대화상자를 엽니다.")
        Me.btn파일찾기.UseVisualStyleBackColor = True
        '
        'btn파일링크
        '
        Me.btn파일링크.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn파일링크.Location = New System.Drawing.Point(624, 278)
        Me.btn파일링크.Name = "btn파일링크"
        Me.btn파일링크.Size = New System.Drawing.Size(25, 20)
        Me.btn파일링크.TabIndex = 42
        Me.btn파일링크.Text = "+"
        Me.tt1.SetToolTip(Me.btn파일링크, "링크를 최대 5개까지 확장할 수 있습니다.")
        Me.btn파일링크.UseVisualStyleBackColor = True
        '
        'btn메모장
        '
        Me.btn메모장.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn메모장.Location = New System.Drawing.Point(649, 278)
        Me.btn메모장.Name = "btn메모장"
        Me.btn메모장.Size = New System.Drawing.Size(25, 20)
        Me.btn메모장.TabIndex = 43
        Me.btn메모장.Text = "M"
        Me.tt1.SetToolTip(Me.btn메모장, "메모장을 열어 내용을 바로 입력해 링크함")
        Me.btn메모장.UseVisualStyleBackColor = True
        '
        'btnLinkOpen
        '
        Me.btnLinkOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLinkOpen.Location = New System.Drawing.Point(674, 278)
        Me.btnLinkOpen.Name = "btnLinkOpen"
        Me.btnLinkOpen.Size = New System.Drawing.Size(25, 20)
        Me.btnLinkOpen.TabIndex = 44
        Me.btnLinkOpen.Text = ">"
        Me.tt1.SetToolTip(Me.btnLinkOpen, "지정된 링크를 실행합니다")
        Me.btnLinkOpen.UseVisualStyleBackColor = True
        '
        'lbl링크1
        '
        Me.lbl링크1.AutoSize = True
        Me.lbl링크1.Location = New System.Drawing.Point(355, 305)
        Me.lbl링크1.Name = "lbl링크1"
        Me.lbl링크1.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크1.TabIndex = 45
        Me.lbl링크1.Text = "링크1"
        Me.lbl링크1.Visible = False
        '
        'lbl링크2
        '
        Me.lbl링크2.AutoSize = True
        Me.lbl링크2.Location = New System.Drawing.Point(399, 305)
        Me.lbl링크2.Name = "lbl링크2"
        Me.lbl링크2.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크2.TabIndex = 46
        Me.lbl링크2.Text = "링크2"
        Me.lbl링크2.Visible = False
        '
        'lbl링크3
        '
        Me.lbl링크3.AutoSize = True
        Me.lbl링크3.Location = New System.Drawing.Point(443, 305)
        Me.lbl링크3.Name = "lbl링크3"
        Me.lbl링크3.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크3.TabIndex = 47
        Me.lbl링크3.Text = "링크3"
        Me.lbl링크3.Visible = False
        '
        'lbl링크4
        '
        Me.lbl링크4.AutoSize = True
        Me.lbl링크4.Location = New System.Drawing.Point(487, 305)
        Me.lbl링크4.Name = "lbl링크4"
        Me.lbl링크4.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크4.TabIndex = 48
        Me.lbl링크4.Text = "링크4"
        Me.lbl링크4.Visible = False
        '
        'lbl링크5
        '
        Me.lbl링크5.AutoSize = True
        Me.lbl링크5.Location = New System.Drawing.Point(531, 305)
        Me.lbl링크5.Name = "lbl링크5"
        Me.lbl링크5.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크5.TabIndex = 49
        Me.lbl링크5.Text = "링크5"
        Me.lbl링크5.Visible = False
        '
        'lbl입력일시
        '
        Me.lbl입력일시.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl입력일시.AutoSize = True
        Me.lbl입력일시.ForeColor = System.Drawing.Color.Gray
        Me.lbl입력일시.Location = New System.Drawing.Point(7, 321)
        Me.lbl입력일시.Name = "lbl입력일시"
        Me.lbl입력일시.Size = New System.Drawing.Size(69, 12)
        Me.lbl입력일시.TabIndex = 50
        Me.lbl입력일시.Text = "입력 일시 : "
        Me.lbl입력일시.Visible = False
        '
        'btn저장
        '
        Me.btn저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn저장.Location = New System.Drawing.Point(317, 315)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Size = New System.Drawing.Size(120, 24)
        Me.btn저장.TabIndex = 51
        Me.btn저장.Text = "저장(&O)"
        Me.tt1.SetToolTip(Me.btn저장, "저장(Ctrl + S 혹은 Alt + O)")
        Me.btn저장.UseVisualStyleBackColor = True
        '
        'btn삭제
        '
        Me.btn삭제.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn삭제.Location = New System.Drawing.Point(447, 315)
        Me.btn삭제.Name = "btn삭제"
        Me.btn삭제.Size = New System.Drawing.Size(120, 24)
        Me.btn삭제.TabIndex = 52
        Me.btn삭제.Text = "삭제(&D)"
        Me.tt1.SetToolTip(Me.btn삭제, "일정을 휴지통에 버립니다.")
        Me.btn삭제.UseVisualStyleBackColor = True
        Me.btn삭제.Visible = False
        '
        'btn닫기
        '
        Me.btn닫기.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(577, 315)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(120, 24)
        Me.btn닫기.TabIndex = 53
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'frmTaskadd
        '
        Me.AcceptButton = Me.btn저장
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(712, 352)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cmb카테고리)
        Me.Controls.Add(Me.btn카테고리변경)
        Me.Controls.Add(Me.Chk글자색)
        Me.Controls.Add(Me.Lbl글자색)
        Me.Controls.Add(Me.chk글자굵게)
        Me.Controls.Add(Me.btn기호)
        Me.Controls.Add(Me.btn시간)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Pnl일정내용)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Dtp일자)
        Me.Controls.Add(Me.chk하루종일)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Dtp시작시간)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Dtp종료시간)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb우선순위)
        Me.Controls.Add(Me.chk완료)
        Me.Controls.Add(Me.Dtp완료일)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chk이전예고)
        Me.Controls.Add(Me.num이전예고)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.chk이후예고)
        Me.Controls.Add(Me.num이후예고)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmb반복)
        Me.Controls.Add(Me.num반복간격)
        Me.Controls.Add(Me.lbl반복단위)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Dtp반복종료)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.chk알람)
        Me.Controls.Add(Me.num알람분)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btn알람소리)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt링크1)
        Me.Controls.Add(Me.btn파일찾기)
        Me.Controls.Add(Me.btn파일링크)
        Me.Controls.Add(Me.btn메모장)
        Me.Controls.Add(Me.btnLinkOpen)
        Me.Controls.Add(Me.lbl링크1)
        Me.Controls.Add(Me.lbl링크2)
        Me.Controls.Add(Me.lbl링크3)
        Me.Controls.Add(Me.lbl링크4)
        Me.Controls.Add(Me.lbl링크5)
        Me.Controls.Add(Me.lbl입력일시)
        Me.Controls.Add(Me.btn저장)
        Me.Controls.Add(Me.btn삭제)
        Me.Controls.Add(Me.btn닫기)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(728, 390)
        Me.Name = "frmTaskadd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "일정"
        Me.Pnl일정내용.ResumeLayout(False)
        CType(Me.num이전예고, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num이후예고, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num반복간격, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num알람분, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label18 As Label
    Friend WithEvents cmb카테고리 As ComboBox
    Friend WithEvents btn카테고리변경 As Button
    Friend WithEvents Chk글자색 As CheckBox
    Friend WithEvents Lbl글자색 As Label
    Friend WithEvents chk글자굵게 As CheckBox
    Friend WithEvents btn기호 As Button
    Friend WithEvents btn시간 As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents Pnl일정내용 As Panel
    Friend WithEvents txt일정내용 As RichTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Dtp일자 As DateTimePicker
    Friend WithEvents chk하루종일 As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Dtp시작시간 As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Dtp종료시간 As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents cmb우선순위 As ComboBox
    Friend WithEvents chk완료 As CheckBox
    Friend WithEvents Dtp완료일 As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents chk이전예고 As CheckBox
    Friend WithEvents num이전예고 As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents chk이후예고 As CheckBox
    Friend WithEvents num이후예고 As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents cmb반복 As ComboBox
    Friend WithEvents num반복간격 As NumericUpDown
    Friend WithEvents lbl반복단위 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Dtp반복종료 As DateTimePicker
    Friend WithEvents Label12 As Label
    Friend WithEvents chk알람 As CheckBox
    Friend WithEvents num알람분 As NumericUpDown
    Friend WithEvents Label13 As Label
    Friend WithEvents btn알람소리 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents txt링크1 As TextBox
    Friend WithEvents btn파일찾기 As Button
    Friend WithEvents btn파일링크 As Button
    Friend WithEvents btn메모장 As Button
    Friend WithEvents btnLinkOpen As Button
    Friend WithEvents lbl링크1 As Label
    Friend WithEvents lbl링크2 As Label
    Friend WithEvents lbl링크3 As Label
    Friend WithEvents lbl링크4 As Label
    Friend WithEvents lbl링크5 As Label
    Friend WithEvents lbl입력일시 As Label
    Friend WithEvents btn저장 As Button
    Friend WithEvents btn삭제 As Button
    Friend WithEvents btn닫기 As Button
    Friend WithEvents tt1 As ToolTip
    Friend WithEvents colordialog As ColorDialog
    Friend WithEvents OFDial As OpenFileDialog
End Class
