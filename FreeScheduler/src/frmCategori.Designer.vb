<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategori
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
        Me.components = New System.ComponentModel.Container()
        Me.GrdCategori = New System.Windows.Forms.DataGridView()
        Me.btn이름변경 = New System.Windows.Forms.Button()
        Me.btn추가 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.btn삭제 = New System.Windows.Forms.Button()
        Me.lbl제목 = New System.Windows.Forms.Label()
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.btn마지막 = New System.Windows.Forms.Button()
        Me.btn아래로 = New System.Windows.Forms.Button()
        Me.btn처음 = New System.Windows.Forms.Button()
        Me.btn위로 = New System.Windows.Forms.Button()
        Me.btn색이름변경 = New System.Windows.Forms.Button()
        Me.PnlColor = New System.Windows.Forms.Panel()
        Me.btnBackColor = New System.Windows.Forms.Button()
        Me.lbl흰색 = New System.Windows.Forms.Label()
        Me.lbl진한올리브 = New System.Windows.Forms.Label()
        Me.lbl진한파랑 = New System.Windows.Forms.Label()
        Me.lbl진한자주 = New System.Windows.Forms.Label()
        Me.lbl진한적갈 = New System.Windows.Forms.Label()
        Me.lbl진한청록 = New System.Windows.Forms.Label()
        Me.lbl진한주황 = New System.Windows.Forms.Label()
        Me.lbl진한살색 = New System.Windows.Forms.Label()
        Me.lbl진한노랑 = New System.Windows.Forms.Label()
        Me.lbl진한녹색 = New System.Windows.Forms.Label()
        Me.lbl진한빨강 = New System.Windows.Forms.Label()
        Me.lbl진한강철색 = New System.Windows.Forms.Label()
        Me.lbl회색 = New System.Windows.Forms.Label()
        Me.lbl진한회색 = New System.Windows.Forms.Label()
        Me.lbl검정 = New System.Windows.Forms.Label()
        Me.lbl강철색 = New System.Windows.Forms.Label()
        Me.lbl올리브색 = New System.Windows.Forms.Label()
        Me.lbl파란색 = New System.Windows.Forms.Label()
        Me.lbl자주색 = New System.Windows.Forms.Label()
        Me.lbl적갈색 = New System.Windows.Forms.Label()
        Me.lbl청록색 = New System.Windows.Forms.Label()
        Me.lbl주황색 = New System.Windows.Forms.Label()
        Me.lbl살색 = New System.Windows.Forms.Label()
        Me.lbl노란색 = New System.Windows.Forms.Label()
        Me.lbl녹색 = New System.Windows.Forms.Label()
        Me.lbl빨간색 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnFontColor = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.GrdCategori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlColor.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdCategori
        '
        Me.GrdCategori.AllowUserToAddRows = False
        Me.GrdCategori.AllowUserToDeleteRows = False
        Me.GrdCategori.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrdCategori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdCategori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.GrdCategori.Location = New System.Drawing.Point(13, 36)
        Me.GrdCategori.Name = "GrdCategori"
        Me.GrdCategori.ReadOnly = True
        Me.GrdCategori.RowTemplate.Height = 23
        Me.GrdCategori.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdCategori.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrdCategori.Size = New System.Drawing.Size(314, 356)
        Me.GrdCategori.TabIndex = 2
        '
        'btn이름변경
        '
        Me.btn이름변경.Location = New System.Drawing.Point(364, 36)
        Me.btn이름변경.Name = "btn이름변경"
        Me.btn이름변경.Size = New System.Drawing.Size(84, 24)
        Me.btn이름변경.TabIndex = 4
        Me.btn이름변경.Text = "이름변경(&R)"
        Me.btn이름변경.UseVisualStyleBackColor = True
        '
        'btn추가
        '
        Me.btn추가.Location = New System.Drawing.Point(141, 404)
        Me.btn추가.Name = "btn추가"
        Me.btn추가.Size = New System.Drawing.Size(85, 24)
        Me.btn추가.TabIndex = 3
        Me.btn추가.Text = "추가(&A)"
        Me.btn추가.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(366, 404)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(84, 24)
        Me.btn닫기.TabIndex = 6
        Me.btn닫기.Text = "닫   기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'btn삭제
        '
        Me.btn삭제.Location = New System.Drawing.Point(241, 404)
        Me.btn삭제.Name = "btn삭제"
        Me.btn삭제.Size = New System.Drawing.Size(85, 24)
        Me.btn삭제.TabIndex = 5
        Me.btn삭제.Text = "삭제(&D)"
        Me.btn삭제.UseVisualStyleBackColor = True
        '
        'lbl제목
        '
        Me.lbl제목.AutoSize = True
        Me.lbl제목.Location = New System.Drawing.Point(14, 17)
        Me.lbl제목.Name = "lbl제목"
        Me.lbl제목.Size = New System.Drawing.Size(81, 12)
        Me.lbl제목.TabIndex = 21
        Me.lbl제목.Text = "카테고리 이름"
        '
        'btn마지막
        '
        Me.btn마지막.Location = New System.Drawing.Point(180, 4)
        Me.btn마지막.Name = "btn마지막"
        Me.btn마지막.Size = New System.Drawing.Size(82, 25)
        Me.btn마지막.TabIndex = 22
        Me.btn마지막.Text = "마지막으로"
        Me.btn마지막.UseVisualStyleBackColor = True
        Me.btn마지막.Visible = False
        '
        'btn아래로
        '
        Me.btn아래로.Location = New System.Drawing.Point(28, 42)
        Me.btn아래로.Name = "btn아래로"
        Me.btn아래로.Size = New System.Drawing.Size(85, 24)
        Me.btn아래로.TabIndex = 23
        Me.btn아래로.Text = "아래로이동(&D)"
        Me.btn아래로.UseVisualStyleBackColor = True
        '
        'btn처음
        '
        Me.btn처음.Location = New System.Drawing.Point(126, 4)
        Me.btn처음.Name = "btn처음"
        Me.btn처음.Size = New System.Drawing.Size(90, 25)
        Me.btn처음.TabIndex = 24
        Me.btn처음.Text = "처음으로"
        Me.btn처음.UseVisualStyleBackColor = True
        Me.btn처음.Visible = False
        '
        'btn위로
        '
        Me.btn위로.Location = New System.Drawing.Point(28, 15)
        Me.btn위로.Name = "btn위로"
        Me.btn위로.Size = New System.Drawing.Size(85, 24)
        Me.btn위로.TabIndex = 25
        Me.btn위로.Text = "위로이동(&U)"
        Me.btn위로.UseVisualStyleBackColor = True
        '
        'btn색이름변경
        '
        Me.btn색이름변경.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn색이름변경.Location = New System.Drawing.Point(364, 107)
        Me.btn색이름변경.Name = "btn색이름변경"
        Me.btn색이름변경.Size = New System.Drawing.Size(84, 24)
        Me.btn색이름변경.TabIndex = 26
        Me.btn색이름변경.Text = "배경색"
        Me.ToolTip1.SetToolTip(Me.btn색이름변경, "카테고리 배경색을 지정합니다.")
        Me.btn색이름변경.UseVisualStyleBackColor = True
        '
        'PnlColor
        '
        Me.PnlColor.Controls.Add(Me.btnBackColor)
        Me.PnlColor.Controls.Add(Me.lbl흰색)
        Me.PnlColor.Controls.Add(Me.lbl진한올리브)
        Me.PnlColor.Controls.Add(Me.lbl진한파랑)
        Me.PnlColor.Controls.Add(Me.lbl진한자주)
        Me.PnlColor.Controls.Add(Me.lbl진한적갈)
        Me.PnlColor.Controls.Add(Me.lbl진한청록)
        Me.PnlColor.Controls.Add(Me.lbl진한주황)
        Me.PnlColor.Controls.Add(Me.lbl진한살색)
        Me.PnlColor.Controls.Add(Me.lbl진한노랑)
        Me.PnlColor.Controls.Add(Me.lbl진한녹색)
        Me.PnlColor.Controls.Add(Me.lbl진한빨강)
        Me.PnlColor.Controls.Add(Me.lbl진한강철색)
        Me.PnlColor.Controls.Add(Me.lbl회색)
        Me.PnlColor.Controls.Add(Me.lbl진한회색)
        Me.PnlColor.Controls.Add(Me.lbl검정)
        Me.PnlColor.Controls.Add(Me.lbl강철색)
        Me.PnlColor.Controls.Add(Me.lbl올리브색)
        Me.PnlColor.Controls.Add(Me.lbl파란색)
        Me.PnlColor.Controls.Add(Me.lbl자주색)
        Me.PnlColor.Controls.Add(Me.lbl적갈색)
        Me.PnlColor.Controls.Add(Me.lbl청록색)
        Me.PnlColor.Controls.Add(Me.lbl주황색)
        Me.PnlColor.Controls.Add(Me.lbl살색)
        Me.PnlColor.Controls.Add(Me.lbl노란색)
        Me.PnlColor.Controls.Add(Me.lbl녹색)
        Me.PnlColor.Controls.Add(Me.lbl빨간색)
        Me.PnlColor.Location = New System.Drawing.Point(337, 131)
        Me.PnlColor.Name = "PnlColor"
        Me.PnlColor.Size = New System.Drawing.Size(141, 165)
        Me.PnlColor.TabIndex = 27
        Me.PnlColor.Visible = False
        '
        'btnBackColor
        '
        Me.btnBackColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackColor.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnBackColor.Location = New System.Drawing.Point(75, 134)
        Me.btnBackColor.Name = "btnBackColor"
        Me.btnBackColor.Size = New System.Drawing.Size(56, 22)
        Me.btnBackColor.TabIndex = 55
        Me.btnBackColor.Text = "다른색"
        Me.ToolTip1.SetToolTip(Me.btnBackColor, "배경색을 다른색으로 지정합니다.")
        Me.btnBackColor.UseVisualStyleBackColor = True
        '
        'lbl흰색
        '
        Me.lbl흰색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl흰색.BackColor = System.Drawing.Color.Yellow
        Me.lbl흰색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl흰색.Location = New System.Drawing.Point(7, 136)
        Me.lbl흰색.Name = "lbl흰색"
        Me.lbl흰색.Size = New System.Drawing.Size(56, 20)
        Me.lbl흰색.TabIndex = 54
        Me.lbl흰색.Text = "색 없음"
        Me.lbl흰색.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl흰색, "색 없음")
        '
        'lbl진한올리브
        '
        Me.lbl진한올리브.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한올리브.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한올리브.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한올리브.Location = New System.Drawing.Point(33, 109)
        Me.lbl진한올리브.Name = "lbl진한올리브"
        Me.lbl진한올리브.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한올리브.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.lbl진한올리브, "진한 올리브")
        '
        'lbl진한파랑
        '
        Me.lbl진한파랑.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한파랑.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한파랑.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한파랑.Location = New System.Drawing.Point(59, 109)
        Me.lbl진한파랑.Name = "lbl진한파랑"
        Me.lbl진한파랑.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한파랑.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.lbl진한파랑, "진한 파랑")
        '
        'lbl진한자주
        '
        Me.lbl진한자주.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한자주.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한자주.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한자주.Location = New System.Drawing.Point(85, 109)
        Me.lbl진한자주.Name = "lbl진한자주"
        Me.lbl진한자주.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한자주.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.lbl진한자주, "진한 자주")
        '
        'lbl진한적갈
        '
        Me.lbl진한적갈.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한적갈.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한적갈.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한적갈.Location = New System.Drawing.Point(111, 109)
        Me.lbl진한적갈.Name = "lbl진한적갈"
        Me.lbl진한적갈.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한적갈.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.lbl진한적갈, "진한 적갈")
        '
        'lbl진한청록
        '
        Me.lbl진한청록.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한청록.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한청록.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한청록.Location = New System.Drawing.Point(7, 109)
        Me.lbl진한청록.Name = "lbl진한청록"
        Me.lbl진한청록.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한청록.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.lbl진한청록, "진한 청록")
        '
        'lbl진한주황
        '
        Me.lbl진한주황.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한주황.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한주황.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한주황.Location = New System.Drawing.Point(33, 84)
        Me.lbl진한주황.Name = "lbl진한주황"
        Me.lbl진한주황.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한주황.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.lbl진한주황, "진한 주황")
        '
        'lbl진한살색
        '
        Me.lbl진한살색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한살색.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한살색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한살색.Location = New System.Drawing.Point(59, 84)
        Me.lbl진한살색.Name = "lbl진한살색"
        Me.lbl진한살색.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한살색.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.lbl진한살색, "진한 살색")
        '
        'lbl진한노랑
        '
        Me.lbl진한노랑.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한노랑.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한노랑.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한노랑.Location = New System.Drawing.Point(85, 84)
        Me.lbl진한노랑.Name = "lbl진한노랑"
        Me.lbl진한노랑.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한노랑.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.lbl진한노랑, "진한 노랑")
        '
        'lbl진한녹색
        '
        Me.lbl진한녹색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한녹색.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한녹색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한녹색.Location = New System.Drawing.Point(111, 84)
        Me.lbl진한녹색.Name = "lbl진한녹색"
        Me.lbl진한녹색.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한녹색.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.lbl진한녹색, "진한 녹색")
        '
        'lbl진한빨강
        '
        Me.lbl진한빨강.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한빨강.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한빨강.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한빨강.Location = New System.Drawing.Point(7, 84)
        Me.lbl진한빨강.Name = "lbl진한빨강"
        Me.lbl진한빨강.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한빨강.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.lbl진한빨강, "진한 빨강")
        '
        'lbl진한강철색
        '
        Me.lbl진한강철색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한강철색.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한강철색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한강철색.Location = New System.Drawing.Point(33, 58)
        Me.lbl진한강철색.Name = "lbl진한강철색"
        Me.lbl진한강철색.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한강철색.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.lbl진한강철색, "진한 강철색")
        '
        'lbl회색
        '
        Me.lbl회색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl회색.BackColor = System.Drawing.Color.Yellow
        Me.lbl회색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl회색.Location = New System.Drawing.Point(59, 58)
        Me.lbl회색.Name = "lbl회색"
        Me.lbl회색.Size = New System.Drawing.Size(20, 20)
        Me.lbl회색.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.lbl회색, "회색")
        '
        'lbl진한회색
        '
        Me.lbl진한회색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl진한회색.BackColor = System.Drawing.Color.Yellow
        Me.lbl진한회색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl진한회색.Location = New System.Drawing.Point(85, 58)
        Me.lbl진한회색.Name = "lbl진한회색"
        Me.lbl진한회색.Size = New System.Drawing.Size(20, 20)
        Me.lbl진한회색.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.lbl진한회색, "진한 회색")
        '
        'lbl검정
        '
        Me.lbl검정.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl검정.BackColor = System.Drawing.Color.Yellow
        Me.lbl검정.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl검정.Location = New System.Drawing.Point(111, 58)
        Me.lbl검정.Name = "lbl검정"
        Me.lbl검정.Size = New System.Drawing.Size(20, 20)
        Me.lbl검정.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.lbl검정, "검정")
        '
        'lbl강철색
        '
        Me.lbl강철색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl강철색.BackColor = System.Drawing.Color.Yellow
        Me.lbl강철색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl강철색.Location = New System.Drawing.Point(7, 58)
        Me.lbl강철색.Name = "lbl강철색"
        Me.lbl강철색.Size = New System.Drawing.Size(20, 20)
        Me.lbl강철색.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.lbl강철색, "강철색")
        '
        'lbl올리브색
        '
        Me.lbl올리브색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl올리브색.BackColor = System.Drawing.Color.Yellow
        Me.lbl올리브색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl올리브색.Location = New System.Drawing.Point(33, 32)
        Me.lbl올리브색.Name = "lbl올리브색"
        Me.lbl올리브색.Size = New System.Drawing.Size(20, 20)
        Me.lbl올리브색.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.lbl올리브색, "올리브")
        '
        'lbl파란색
        '
        Me.lbl파란색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl파란색.BackColor = System.Drawing.Color.Yellow
        Me.lbl파란색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl파란색.Location = New System.Drawing.Point(59, 32)
        Me.lbl파란색.Name = "lbl파란색"
        Me.lbl파란색.Size = New System.Drawing.Size(20, 20)
        Me.lbl파란색.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.lbl파란색, "파란색")
        '
        'lbl자주색
        '
        Me.lbl자주색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl자주색.BackColor = System.Drawing.Color.Yellow
        Me.lbl자주색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl자주색.Location = New System.Drawing.Point(85, 32)
        Me.lbl자주색.Name = "lbl자주색"
        Me.lbl자주색.Size = New System.Drawing.Size(20, 20)
        Me.lbl자주색.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.lbl자주색, "자주색")
        '
        'lbl적갈색
        '
        Me.lbl적갈색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl적갈색.BackColor = System.Drawing.Color.Yellow
        Me.lbl적갈색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl적갈색.Location = New System.Drawing.Point(111, 32)
        Me.lbl적갈색.Name = "lbl적갈색"
        Me.lbl적갈색.Size = New System.Drawing.Size(20, 20)
        Me.lbl적갈색.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.lbl적갈색, "적갈색")
        '
        'lbl청록색
        '
        Me.lbl청록색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl청록색.BackColor = System.Drawing.Color.Yellow
        Me.lbl청록색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl청록색.Location = New System.Drawing.Point(7, 32)
        Me.lbl청록색.Name = "lbl청록색"
        Me.lbl청록색.Size = New System.Drawing.Size(20, 20)
        Me.lbl청록색.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.lbl청록색, "청록색")
        '
        'lbl주황색
        '
        Me.lbl주황색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl주황색.BackColor = System.Drawing.Color.Yellow
        Me.lbl주황색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl주황색.Location = New System.Drawing.Point(33, 6)
        Me.lbl주황색.Name = "lbl주황색"
        Me.lbl주황색.Size = New System.Drawing.Size(20, 20)
        Me.lbl주황색.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.lbl주황색, "주황색")
        '
        'lbl살색
        '
        Me.lbl살색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl살색.BackColor = System.Drawing.Color.Yellow
        Me.lbl살색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl살색.Location = New System.Drawing.Point(59, 6)
        Me.lbl살색.Name = "lbl살색"
        Me.lbl살색.Size = New System.Drawing.Size(20, 20)
        Me.lbl살색.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.lbl살색, "살색")
        '
        'lbl노란색
        '
        Me.lbl노란색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl노란색.BackColor = System.Drawing.Color.Yellow
        Me.lbl노란색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl노란색.Location = New System.Drawing.Point(85, 6)
        Me.lbl노란색.Name = "lbl노란색"
        Me.lbl노란색.Size = New System.Drawing.Size(20, 20)
        Me.lbl노란색.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.lbl노란색, "노란색")
        '
        'lbl녹색
        '
        Me.lbl녹색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl녹색.BackColor = System.Drawing.Color.Yellow
        Me.lbl녹색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl녹색.Location = New System.Drawing.Point(111, 6)
        Me.lbl녹색.Name = "lbl녹색"
        Me.lbl녹색.Size = New System.Drawing.Size(20, 20)
        Me.lbl녹색.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.lbl녹색, "녹색")
        '
        'lbl빨간색
        '
        Me.lbl빨간색.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl빨간색.BackColor = System.Drawing.Color.Yellow
        Me.lbl빨간색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl빨간색.Location = New System.Drawing.Point(7, 6)
        Me.lbl빨간색.Name = "lbl빨간색"
        Me.lbl빨간색.Size = New System.Drawing.Size(20, 20)
        Me.lbl빨간색.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.lbl빨간색, "빨간색")
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        '
        'btnFontColor
        '
        Me.btnFontColor.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnFontColor.Location = New System.Drawing.Point(364, 78)
        Me.btnFontColor.Name = "btnFontColor"
        Me.btnFontColor.Size = New System.Drawing.Size(84, 24)
        Me.btnFontColor.TabIndex = 29
        Me.btnFontColor.Text = "글자색"
        Me.ToolTip1.SetToolTip(Me.btnFontColor, "카테고리 글자색을 지정합니다.")
        Me.btnFontColor.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn위로)
        Me.GroupBox1.Controls.Add(Me.btn아래로)
        Me.GroupBox1.Location = New System.Drawing.Point(338, 320)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(140, 71)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "카테고리 순서조정"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(30, 416)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(65, 12)
        Me.lblTitle.TabIndex = 30
        Me.lblTitle.Text = "제목저장용"
        Me.lblTitle.Visible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "id"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "코드"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = ""
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column3.Width = 10
        '
        'Column4
        '
        Me.Column4.HeaderText = ""
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        Me.Column5.HeaderText = "카테고리 이름"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.HeaderText = "배경색"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "글자색"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'frmCategori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(487, 442)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnFontColor)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PnlColor)
        Me.Controls.Add(Me.btn색이름변경)
        Me.Controls.Add(Me.btn처음)
        Me.Controls.Add(Me.btn마지막)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn삭제)
        Me.Controls.Add(Me.btn이름변경)
        Me.Controls.Add(Me.btn추가)
        Me.Controls.Add(Me.GrdCategori)
        Me.Controls.Add(Me.lbl제목)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCategori"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmCategori"
        CType(Me.GrdCategori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlColor.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GrdCategori As DataGridView
    Friend WithEvents btn이름변경 As Button
    Friend WithEvents btn추가 As Button
    Friend WithEvents btn닫기 As Button
    Friend WithEvents btn삭제 As Button
    Friend WithEvents lbl제목 As Label
    Friend WithEvents colordialog As ColorDialog
    Friend WithEvents btn마지막 As Button
    Friend WithEvents btn아래로 As Button
    Friend WithEvents btn처음 As Button
    Friend WithEvents btn위로 As Button
    Friend WithEvents btn색이름변경 As Button
    Friend WithEvents PnlColor As Panel
    Friend WithEvents lbl흰색 As Label
    Friend WithEvents lbl진한올리브 As Label
    Friend WithEvents lbl진한파랑 As Label
    Friend WithEvents lbl진한자주 As Label
    Friend WithEvents lbl진한적갈 As Label
    Friend WithEvents lbl진한청록 As Label
    Friend WithEvents lbl진한주황 As Label
    Friend WithEvents lbl진한살색 As Label
    Friend WithEvents lbl진한노랑 As Label
    Friend WithEvents lbl진한녹색 As Label
    Friend WithEvents lbl진한빨강 As Label
    Friend WithEvents lbl진한강철색 As Label
    Friend WithEvents lbl회색 As Label
    Friend WithEvents lbl진한회색 As Label
    Friend WithEvents lbl검정 As Label
    Friend WithEvents lbl강철색 As Label
    Friend WithEvents lbl올리브색 As Label
    Friend WithEvents lbl파란색 As Label
    Friend WithEvents lbl자주색 As Label
    Friend WithEvents lbl적갈색 As Label
    Friend WithEvents lbl청록색 As Label
    Friend WithEvents lbl주황색 As Label
    Friend WithEvents lbl살색 As Label
    Friend WithEvents lbl노란색 As Label
    Friend WithEvents lbl녹색 As Label
    Friend WithEvents lbl빨간색 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnFontColor As Button
    Friend WithEvents btnBackColor As Button
    Friend WithEvents lblTitle As Label
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewCheckBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
End Class
