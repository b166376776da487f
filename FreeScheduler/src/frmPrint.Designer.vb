<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbc1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmb일정카테고리 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.rbtn일정전체 = New System.Windows.Forms.RadioButton()
        Me.rbtn일정기간 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp일정2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp일정1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmb추진카테고리 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.rbtn추진입력일자순 = New System.Windows.Forms.RadioButton()
        Me.rbtn추진내용순 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtn일메모전체 = New System.Windows.Forms.RadioButton()
        Me.rbtn일메모기간 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtp일메모2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp일메모1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtn월메모전체 = New System.Windows.Forms.RadioButton()
        Me.rbtn월메모기간 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtp월메모2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp월메모1 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rbtn날짜 = New System.Windows.Forms.RadioButton()
        Me.rbtn제목 = New System.Windows.Forms.RadioButton()
        Me.cmb특기카테고리 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn출력 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.tbc1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbc1
        '
        Me.tbc1.Controls.Add(Me.TabPage1)
        Me.tbc1.Controls.Add(Me.TabPage2)
        Me.tbc1.Controls.Add(Me.TabPage3)
        Me.tbc1.Controls.Add(Me.TabPage4)
        Me.tbc1.Controls.Add(Me.TabPage5)
        Me.tbc1.Location = New System.Drawing.Point(16, 16)
        Me.tbc1.Name = "tbc1"
        Me.tbc1.SelectedIndex = 0
        Me.tbc1.Size = New System.Drawing.Size(348, 208)
        Me.tbc1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(340, 182)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "일정"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmb일정카테고리)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.rbtn일정전체)
        Me.GroupBox1.Controls.Add(Me.rbtn일정기간)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtp일정2)
        Me.GroupBox1.Controls.Add(Me.dtp일정1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 136)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'cmb일정카테고리
        '
        Me.cmb일정카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb일정카테고리.FormattingEnabled = True
        Me.cmb일정카테고리.Location = New System.Drawing.Point(80, 20)
        Me.cmb일정카테고리.Name = "cmb일정카테고리"
        Me.cmb일정카테고리.Size = New System.Drawing.Size(192, 20)
        Me.cmb일정카테고리.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "인쇄대상"
        '
        'rbtn일정전체
        '
        Me.rbtn일정전체.AutoSize = True
        Me.rbtn일정전체.Location = New System.Drawing.Point(8, 112)
        Me.rbtn일정전체.Name = "rbtn일정전체"
        Me.rbtn일정전체.Size = New System.Drawing.Size(103, 16)
        Me.rbtn일정전체.TabIndex = 4
        Me.rbtn일정전체.Text = "일정 전체 인쇄"
        Me.rbtn일정전체.UseVisualStyleBackColor = True
        '
        'rbtn일정기간
        '
        Me.rbtn일정기간.AutoSize = True
        Me.rbtn일정기간.Checked = True
        Me.rbtn일정기간.Location = New System.Drawing.Point(8, 56)
        Me.rbtn일정기간.Name = "rbtn일정기간"
        Me.rbtn일정기간.Size = New System.Drawing.Size(99, 16)
        Me.rbtn일정기간.TabIndex = 3
        Me.rbtn일정기간.TabStop = True
        Me.rbtn일정기간.Text = "다음기간 인쇄"
        Me.rbtn일정기간.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(148, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "~"
        '
        'dtp일정2
        '
        Me.dtp일정2.Location = New System.Drawing.Point(176, 76)
        Me.dtp일정2.Name = "dtp일정2"
        Me.dtp일정2.Size = New System.Drawing.Size(116, 21)
        Me.dtp일정2.TabIndex = 1
        '
        'dtp일정1
        '
        Me.dtp일정1.Location = New System.Drawing.Point(28, 76)
        Me.dtp일정1.Name = "dtp일정1"
        Me.dtp일정1.Size = New System.Drawing.Size(116, 21)
        Me.dtp일정1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(124, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "일정 인쇄"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(340, 182)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "추진사항"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmb추진카테고리)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.rbtn추진입력일자순)
        Me.GroupBox4.Controls.Add(Me.rbtn추진내용순)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 36)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(304, 117)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'cmb추진카테고리
        '
        Me.cmb추진카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb추진카테고리.FormattingEnabled = True
        Me.cmb추진카테고리.Location = New System.Drawing.Point(96, 36)
        Me.cmb추진카테고리.Name = "cmb추진카테고리"
        Me.cmb추진카테고리.Size = New System.Drawing.Size(164, 20)
        Me.cmb추진카테고리.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "인쇄   대상"
        '
        'rbtn추진입력일자순
        '
        Me.rbtn추진입력일자순.AutoSize = True
        Me.rbtn추진입력일자순.Location = New System.Drawing.Point(184, 70)
        Me.rbtn추진입력일자순.Name = "rbtn추진입력일자순"
        Me.rbtn추진입력일자순.Size = New System.Drawing.Size(83, 16)
        Me.rbtn추진입력일자순.TabIndex = 9
        Me.rbtn추진입력일자순.Text = "입력일자순"
        Me.rbtn추진입력일자순.UseVisualStyleBackColor = True
        '
        'rbtn추진내용순
        '
        Me.rbtn추진내용순.AutoSize = True
        Me.rbtn추진내용순.Checked = True
        Me.rbtn추진내용순.Location = New System.Drawing.Point(100, 70)
        Me.rbtn추진내용순.Name = "rbtn추진내용순"
        Me.rbtn추진내용순.Size = New System.Drawing.Size(59, 16)
        Me.rbtn추진내용순.TabIndex = 8
        Me.rbtn추진내용순.TabStop = True
        Me.rbtn추진내용순.Text = "내용순"
        Me.rbtn추진내용순.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 12)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "인쇄시 정렬"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(108, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "추진사항 인쇄"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(340, 182)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "일메모"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtn일메모전체)
        Me.GroupBox2.Controls.Add(Me.rbtn일메모기간)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.dtp일메모2)
        Me.GroupBox2.Controls.Add(Me.dtp일메모1)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 53)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 100)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'rbtn일메모전체
        '
        Me.rbtn일메모전체.AutoSize = True
        Me.rbtn일메모전체.Location = New System.Drawing.Point(8, 76)
        Me.rbtn일메모전체.Name = "rbtn일메모전체"
        Me.rbtn일메모전체.Size = New System.Drawing.Size(115, 16)
        Me.rbtn일메모전체.TabIndex = 4
        Me.rbtn일메모전체.Text = "일메모 전체 인쇄"
        Me.rbtn일메모전체.UseVisualStyleBackColor = True
        '
        'rbtn일메모기간
        '
        Me.rbtn일메모기간.AutoSize = True
        Me.rbtn일메모기간.Checked = True
        Me.rbtn일메모기간.Location = New System.Drawing.Point(8, 20)
        Me.rbtn일메모기간.Name = "rbtn일메모기간"
        Me.rbtn일메모기간.Size = New System.Drawing.Size(99, 16)
        Me.rbtn일메모기간.TabIndex = 3
        Me.rbtn일메모기간.TabStop = True
        Me.rbtn일메모기간.Text = "다음기간 인쇄"
        Me.rbtn일메모기간.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(148, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "~"
        '
        'dtp일메모2
        '
        Me.dtp일메모2.Location = New System.Drawing.Point(176, 40)
        Me.dtp일메모2.Name = "dtp일메모2"
        Me.dtp일메모2.Size = New System.Drawing.Size(116, 21)
        Me.dtp일메모2.TabIndex = 1
        '
        'dtp일메모1
        '
        Me.dtp일메모1.Location = New System.Drawing.Point(28, 40)
        Me.dtp일메모1.Name = "dtp일메모1"
        Me.dtp일메모1.Size = New System.Drawing.Size(116, 21)
        Me.dtp일메모1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(120, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "일메모 인쇄"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(340, 182)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "월메모"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtn월메모전체)
        Me.GroupBox3.Controls.Add(Me.rbtn월메모기간)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.dtp월메모2)
        Me.GroupBox3.Controls.Add(Me.dtp월메모1)
        Me.GroupBox3.Location = New System.Drawing.Point(36, 53)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(262, 100)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'rbtn월메모전체
        '
        Me.rbtn월메모전체.AutoSize = True
        Me.rbtn월메모전체.Location = New System.Drawing.Point(8, 76)
        Me.rbtn월메모전체.Name = "rbtn월메모전체"
        Me.rbtn월메모전체.Size = New System.Drawing.Size(115, 16)
        Me.rbtn월메모전체.TabIndex = 4
        Me.rbtn월메모전체.Text = "월메모 전체 인쇄"
        Me.rbtn월메모전체.UseVisualStyleBackColor = True
        '
        'rbtn월메모기간
        '
        Me.rbtn월메모기간.AutoSize = True
        Me.rbtn월메모기간.Checked = True
        Me.rbtn월메모기간.Location = New System.Drawing.Point(8, 20)
        Me.rbtn월메모기간.Name = "rbtn월메모기간"
        Me.rbtn월메모기간.Size = New System.Drawing.Size(99, 16)
        Me.rbtn월메모기간.TabIndex = 3
        Me.rbtn월메모기간.TabStop = True
        Me.rbtn월메모기간.Text = "다음기간 인쇄"
        Me.rbtn월메모기간.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(124, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "~"
        '
        'dtp월메모2
        '
        Me.dtp월메모2.CustomFormat = "yyy년 M월"
        Me.dtp월메모2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp월메모2.Location = New System.Drawing.Point(152, 40)
        Me.dtp월메모2.Name = "dtp월메모2"
        Me.dtp월메모2.Size = New System.Drawing.Size(90, 21)
        Me.dtp월메모2.TabIndex = 1
        '
        'dtp월메모1
        '
        Me.dtp월메모1.CustomFormat = "yyy년 M월"
        Me.dtp월메모1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp월메모1.Location = New System.Drawing.Point(28, 40)
        Me.dtp월메모1.Name = "dtp월메모1"
        Me.dtp월메모1.Size = New System.Drawing.Size(92, 21)
        Me.dtp월메모1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(120, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "월메모 인쇄"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(340, 182)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "특기사항"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbtn날짜)
        Me.GroupBox5.Controls.Add(Me.rbtn제목)
        Me.GroupBox5.Controls.Add(Me.cmb특기카테고리)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Location = New System.Drawing.Point(18, 53)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(304, 100)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'rbtn날짜
        '
        Me.rbtn날짜.AutoSize = True
        Me.rbtn날짜.Location = New System.Drawing.Point(180, 56)
        Me.rbtn날짜.Name = "rbtn날짜"
        Me.rbtn날짜.Size = New System.Drawing.Size(59, 16)
        Me.rbtn날짜.TabIndex = 6
        Me.rbtn날짜.Text = "날짜순"
        Me.rbtn날짜.UseVisualStyleBackColor = True
        '
        'rbtn제목
        '
        Me.rbtn제목.AutoSize = True
        Me.rbtn제목.Checked = True
        Me.rbtn제목.Location = New System.Drawing.Point(100, 56)
        Me.rbtn제목.Name = "rbtn제목"
        Me.rbtn제목.Size = New System.Drawing.Size(59, 16)
        Me.rbtn제목.TabIndex = 5
        Me.rbtn제목.TabStop = True
        Me.rbtn제목.Text = "제목순"
        Me.rbtn제목.UseVisualStyleBackColor = True
        '
        'cmb특기카테고리
        '
        Me.cmb특기카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb특기카테고리.FormattingEnabled = True
        Me.cmb특기카테고리.Location = New System.Drawing.Point(100, 20)
        Me.cmb특기카테고리.Name = "cmb특기카테고리"
        Me.cmb특기카테고리.Size = New System.Drawing.Size(132, 20)
        Me.cmb특기카테고리.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "인쇄시 정렬"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "인쇄   대상"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(108, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "특기사항 인쇄"
        '
        'btn출력
        '
        Me.btn출력.Location = New System.Drawing.Point(152, 232)
        Me.btn출력.Name = "btn출력"
        Me.btn출력.Size = New System.Drawing.Size(100, 22)
        Me.btn출력.TabIndex = 2
        Me.btn출력.Text = "출력(&O)"
        Me.btn출력.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(260, 232)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(100, 22)
        Me.btn닫기.TabIndex = 3
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'frmPrint
        '
        Me.AcceptButton = Me.btn출력
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(378, 268)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn출력)
        Me.Controls.Add(Me.tbc1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "인쇄"
        Me.tbc1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

  End Sub
    Friend WithEvents tbc1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn출력 As System.Windows.Forms.Button
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn일정전체 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn일정기간 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp일정2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp일정1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn일메모전체 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn일메모기간 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp일메모2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp일메모1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn월메모전체 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn월메모기간 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtp월메모2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp월메모1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn날짜 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn제목 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb특기카테고리 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbtn추진입력일자순 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn추진내용순 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmb일정카테고리 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb추진카테고리 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
