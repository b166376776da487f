Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.txt내용8.TabIndex = 115
        Me.dtp시간a8.Checked = False
        Me.dtp시간a8.CustomFormat = ""
        Me.dtp시간a8.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a8.Location = New System.Drawing.Point(393, 203)
        Me.dtp시간a8.Name = "dtp시간a8"
        Me.dtp시간a8.ShowCheckBox = True
        Me.dtp시간a8.ShowUpDown = True
        Me.dtp시간a8.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a8.TabIndex = 114
        '
        'chk사용8
        '
        Me.chk사용8.AutoSize = True
        Me.chk사용8.Location = New System.Drawing.Point(6, 206)
        Me.chk사용8.Name = "chk사용8"
        Me.chk사용8.Size = New System.Drawing.Size(15, 14)
        Me.chk사용8.TabIndex = 113
        Me.chk사용8.Tag = "108"
        Me.chk사용8.UseVisualStyleBackColor = True
        '
        'btnYChk7
        '
        Me.btnYChk7.Image = My.Resources.Resources.Chk2
        Me.btnYChk7.Location = New System.Drawing.Point(203, 180)
        Me.btnYChk7.Name = "btnYChk7"
        Me.btnYChk7.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk7.TabIndex = 112
        Me.ToolTip1.SetToolTip(Me.btnYChk7, "요일 전체 선택 및 해제")
        Me.btnYChk7.UseVisualStyleBackColor = True
        '
        'dtp시간e7
        '
        Me.dtp시간e7.Checked = False
        Me.dtp시간e7.CustomFormat = ""
        Me.dtp시간e7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e7.Location = New System.Drawing.Point(849, 179)
        Me.dtp시간e7.Name = "dtp시간e7"
        Me.dtp시간e7.ShowCheckBox = True
        Me.dtp시간e7.ShowUpDown = True
        Me.dtp시간e7.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e7.TabIndex = 111
        '
        'dtp시간d7
        '
        Me.dtp시간d7.Checked = False
        Me.dtp시간d7.CustomFormat = ""
        Me.dtp시간d7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d7.Location = New System.Drawing.Point(735, 179)
        Me.dtp시간d7.Name = "dtp시간d7"
        Me.dtp시간d7.ShowCheckBox = True
        Me.dtp시간d7.ShowUpDown = True
        Me.dtp시간d7.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d7.TabIndex = 110
        '
        'dtp시간c7
        '
        Me.dtp시간c7.Checked = False
        Me.dtp시간c7.CustomFormat = ""
        Me.dtp시간c7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c7.Location = New System.Drawing.Point(621, 179)
        Me.dtp시간c7.Name = "dtp시간c7"
        Me.dtp시간c7.ShowCheckBox = True
        Me.dtp시간c7.ShowUpDown = True
        Me.dtp시간c7.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c7.TabIndex = 109
        '
        'dtp시간b7
        '
        Me.dtp시간b7.Checked = False
        Me.dtp시간b7.CustomFormat = ""
        Me.dtp시간b7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b7.Location = New System.Drawing.Point(507, 179)
        Me.dtp시간b7.Name = "dtp시간b7"
        Me.dtp시간b7.ShowCheckBox = True
        Me.dtp시간b7.ShowUpDown = True
        Me.dtp시간b7.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b7.TabIndex = 108
        '
        'btn소리7
        '
        Me.btn소리7.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리7.Location = New System.Drawing.Point(324, 179)
        Me.btn소리7.Name = "btn소리7"
        Me.btn소리7.Size = New System.Drawing.Size(54, 21)
        Me.btn소리7.TabIndex = 107
        Me.btn소리7.Tag = "207"
        Me.btn소리7.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리7, "기본소리")
        Me.btn소리7.UseVisualStyleBackColor = True
        '
        'chk토7
        '
        Me.chk토7.AutoSize = True
        Me.chk토7.Location = New System.Drawing.Point(309, 183)
        Me.chk토7.Name = "chk토7"
        Me.chk토7.Size = New System.Drawing.Size(15, 14)
        Me.chk토7.TabIndex = 106
        Me.chk토7.UseVisualStyleBackColor = True
        '
        'chk금7
        '
        Me.chk금7.AutoSize = True
        Me.chk금7.Location = New System.Drawing.Point(294, 183)
        Me.chk금7.Name = "chk금7"
        Me.chk금7.Size = New System.Drawing.Size(15, 14)
        Me.chk금7.TabIndex = 105
        Me.chk금7.UseVisualStyleBackColor = True
        '
        'chk목7
        '
        Me.chk목7.AutoSize = True
        Me.chk목7.Location = New System.Drawing.Point(279, 183)
        Me.chk목7.Name = "chk목7"
        Me.chk목7.Size = New System.Drawing.Size(15, 14)
        Me.chk목7.TabIndex = 104
        Me.chk목7.UseVisualStyleBackColor = True
        '
        'chk수7
        '
        Me.chk수7.AutoSize = True
        Me.chk수7.Location = New System.Drawing.Point(264, 183)
        Me.chk수7.Name = "chk수7"
        Me.chk수7.Size = New System.Drawing.Size(15, 14)
        Me.chk수7.TabIndex = 103
        Me.chk수7.UseVisualStyleBackColor = True
        '
        'chk화7
        '
        Me.chk화7.AutoSize = True
        Me.chk화7.Location = New System.Drawing.Point(249, 183)
        Me.chk화7.Name = "chk화7"
        Me.chk화7.Size = New System.Drawing.Size(15, 14)
        Me.chk화7.TabIndex = 102
        Me.chk화7.UseVisualStyleBackColor = True
        '
        'chk월7
        '
        Me.chk월7.AutoSize = True
        Me.chk월7.Location = New System.Drawing.Point(234, 183)
        Me.chk월7.Name = "chk월7"
        Me.chk월7.Size = New System.Drawing.Size(15, 14)
        Me.chk월7.TabIndex = 101
        Me.chk월7.UseVisualStyleBackColor = True
        '
        'chk일7
        '
        Me.chk일7.AutoSize = True
        Me.chk일7.Location = New System.Drawing.Point(219, 183)
        Me.chk일7.Name = "chk일7"
        Me.chk일7.Size = New System.Drawing.Size(15, 14)
        Me.chk일7.TabIndex = 100
        Me.chk일7.UseVisualStyleBackColor = True
        '
        'txt내용7
        '
        Me.txt내용7.Location = New System.Drawing.Point(24, 179)
        Me.txt내용7.Name = "txt내용7"
        Me.txt내용7.Size = New System.Drawing.Size(177, 21)
        Me.txt내용7.TabIndex = 99
        '
        'dtp시간a7
        '
        Me.dtp시간a7.Checked = False
        Me.dtp시간a7.CustomFormat = ""
        Me.dtp시간a7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a7.Location = New System.Drawing.Point(393, 179)
        Me.dtp시간a7.Name = "dtp시간a7"
        Me.dtp시간a7.ShowCheckBox = True
        Me.dtp시간a7.ShowUpDown = True
        Me.dtp시간a7.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a7.TabIndex = 98
        '
        'chk사용7
        '
        Me.chk사용7.AutoSize = True
        Me.chk사용7.Location = New System.Drawing.Point(6, 182)
        Me.chk사용7.Name = "chk사용7"
        Me.chk사용7.Size = New System.Drawing.Size(15, 14)
        Me.chk사용7.TabIndex = 97
        Me.chk사용7.Tag = "107"
        Me.chk사용7.UseVisualStyleBackColor = True
        '
        'btnYChk6
        '
        Me.btnYChk6.Image = My.Resources.Resources.Chk2
        Me.btnYChk6.Location = New System.Drawing.Point(203, 150)
        Me.btnYChk6.Name = "btnYChk6"
        Me.btnYChk6.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk6.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.btnYChk6, "요일 전체 선택 및 해제")
        Me.btnYChk6.UseVisualStyleBackColor = True
        '
        'dtp시간e6
        '
        Me.dtp시간e6.Checked = False
        Me.dtp시간e6.CustomFormat = ""
        Me.dtp시간e6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e6.Location = New System.Drawing.Point(849, 149)
        Me.dtp시간e6.Name = "dtp시간e6"
        Me.dtp시간e6.ShowCheckBox = True
        Me.dtp시간e6.ShowUpDown = True
        Me.dtp시간e6.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e6.TabIndex = 95
        '
        'dtp시간d6
        '
        Me.dtp시간d6.Checked = False
        Me.dtp시간d6.CustomFormat = ""
        Me.dtp시간d6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d6.Location = New System.Drawing.Point(735, 149)
        Me.dtp시간d6.Name = "dtp시간d6"
        Me.dtp시간d6.ShowCheckBox = True
        Me.dtp시간d6.ShowUpDown = True
        Me.dtp시간d6.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d6.TabIndex = 94
        '
        'dtp시간c6
        '
        Me.dtp시간c6.Checked = False
        Me.dtp시간c6.CustomFormat = ""
        Me.dtp시간c6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c6.Location = New System.Drawing.Point(621, 149)
        Me.dtp시간c6.Name = "dtp시간c6"
        Me.dtp시간c6.ShowCheckBox = True
        Me.dtp시간c6.ShowUpDown = True
        Me.dtp시간c6.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c6.TabIndex = 93
        '
        'dtp시간b6
        '
        Me.dtp시간b6.Checked = False
        Me.dtp시간b6.CustomFormat = ""
        Me.dtp시간b6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b6.Location = New System.Drawing.Point(507, 149)
        Me.dtp시간b6.Name = "dtp시간b6"
        Me.dtp시간b6.ShowCheckBox = True
        Me.dtp시간b6.ShowUpDown = True
        Me.dtp시간b6.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b6.TabIndex = 92
        '
        'btn소리6
        '
        Me.btn소리6.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리6.Location = New System.Drawing.Point(324, 149)
        Me.btn소리6.Name = "btn소리6"
        Me.btn소리6.Size = New System.Drawing.Size(54, 21)
        Me.btn소리6.TabIndex = 91
        Me.btn소리6.Tag = "206"
        Me.btn소리6.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리6, "기본소리")
        Me.btn소리6.UseVisualStyleBackColor = True
        '
        'chk토6
        '
        Me.chk토6.AutoSize = True
        Me.chk토6.Location = New System.Drawing.Point(309, 153)
        Me.chk토6.Name = "chk토6"
        Me.chk토6.Size = New System.Drawing.Size(15, 14)
        Me.chk토6.TabIndex = 90
        Me.chk토6.UseVisualStyleBackColor = True
        '
        'chk금6
        '
        Me.chk금6.AutoSize = True
        Me.chk금6.Location = New System.Drawing.Point(294, 153)
        Me.chk금6.Name = "chk금6"
        Me.chk금6.Size = New System.Drawing.Size(15, 14)
        Me.chk금6.TabIndex = 89
        Me.chk금6.UseVisualStyleBackColor = True
        '
        'chk목6
        '
        Me.chk목6.AutoSize = True
        Me.chk목6.Location = New System.Drawing.Point(279, 153)
        Me.chk목6.Name = "chk목6"
        Me.chk목6.Size = New System.Drawing.Size(15, 14)
        Me.chk목6.TabIndex = 88
        Me.chk목6.UseVisualStyleBackColor = True
        '
        'chk수6
        '
        Me.chk수6.AutoSize = True
        Me.chk수6.Location = New System.Drawing.Point(264, 153)
        Me.chk수6.Name = "chk수6"
        Me.chk수6.Size = New System.Drawing.Size(15, 14)
        Me.chk수6.TabIndex = 87
        Me.chk수6.UseVisualStyleBackColor = True
        '
        'chk화6
        '
        Me.chk화6.AutoSize = True
        Me.chk화6.Location = New System.Drawing.Point(249, 153)
        Me.chk화6.Name = "chk화6"
        Me.chk화6.Size = New System.Drawing.Size(15, 14)
        Me.chk화6.TabIndex = 86
        Me.chk화6.UseVisualStyleBackColor = True
        '
        'chk월6
        '
        Me.chk월6.AutoSize = True
        Me.chk월6.Location = New System.Drawing.Point(234, 153)
        Me.chk월6.Name = "chk월6"
        Me.chk월6.Size = New System.Drawing.Size(15, 14)
        Me.chk월6.TabIndex = 85
        Me.chk월6.UseVisualStyleBackColor = True
        '
        'chk일6
        '
        Me.chk일6.AutoSize = True
        Me.chk일6.Location = New System.Drawing.Point(219, 153)
        Me.chk일6.Name = "chk일6"
        Me.chk일6.Size = New System.Drawing.Size(15, 14)
        Me.chk일6.TabIndex = 84
        Me.chk일6.UseVisualStyleBackColor = True
        '
        'txt내용6
        '
        Me.txt내용6.Location = New System.Drawing.Point(24, 149)
        Me.txt내용6.Name = "txt내용6"
        Me.txt내용6.Size = New System.Drawing.Size(177, 21)
        Me.txt내용6.TabIndex = 83
        '
        'dtp시간a6
        '
        Me.dtp시간a6.Checked = False
        Me.dtp시간a6.CustomFormat = ""
        Me.dtp시간a6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a6.Location = New System.Drawing.Point(393, 149)
        Me.dtp시간a6.Name = "dtp시간a6"
        Me.dtp시간a6.ShowCheckBox = True
        Me.dtp시간a6.ShowUpDown = True
        Me.dtp시간a6.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a6.TabIndex = 82
        '
        'chk사용6
        '
        Me.chk사용6.AutoSize = True
        Me.chk사용6.Location = New System.Drawing.Point(6, 152)
        Me.chk사용6.Name = "chk사용6"
        Me.chk사용6.Size = New System.Drawing.Size(15, 14)
        Me.chk사용6.TabIndex = 81
        Me.chk사용6.Tag = "106"
        Me.chk사용6.UseVisualStyleBackColor = True
        '
        'btnYChk5
        '
        Me.btnYChk5.Image = My.Resources.Resources.Chk2
        Me.btnYChk5.Location = New System.Drawing.Point(203, 126)
        Me.btnYChk5.Name = "btnYChk5"
        Me.btnYChk5.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk5.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.btnYChk5, "요일 전체 선택 및 해제")
        Me.btnYChk5.UseVisualStyleBackColor = True
        '
        'dtp시간e5
        '
        Me.dtp시간e5.Checked = False
        Me.dtp시간e5.CustomFormat = ""
        Me.dtp시간e5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e5.Location = New System.Drawing.Point(849, 125)
        Me.dtp시간e5.Name = "dtp시간e5"
        Me.dtp시간e5.ShowCheckBox = True
        Me.dtp시간e5.ShowUpDown = True
        Me.dtp시간e5.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e5.TabIndex = 79
        '
        'dtp시간d5
        '
        Me.dtp시간d5.Checked = False
        Me.dtp시간d5.CustomFormat = ""
        Me.dtp시간d5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d5.Location = New System.Drawing.Point(735, 125)
        Me.dtp시간d5.Name = "dtp시간d5"
        Me.dtp시간d5.ShowCheckBox = True
        Me.dtp시간d5.ShowUpDown = True
        Me.dtp시간d5.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d5.TabIndex = 78
        '
        'dtp시간c5
        '
        Me.dtp시간c5.Checked = False
        Me.dtp시간c5.CustomFormat = ""
        Me.dtp시간c5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c5.Location = New System.Drawing.Point(621, 125)
        Me.dtp시간c5.Name = "dtp시간c5"
        Me.dtp시간c5.ShowCheckBox = True
        Me.dtp시간c5.ShowUpDown = True
        Me.dtp시간c5.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c5.TabIndex = 77
        '
        'dtp시간b5
        '
        Me.dtp시간b5.Checked = False
        Me.dtp시간b5.CustomFormat = ""
        Me.dtp시간b5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b5.Location = New System.Drawing.Point(507, 125)
        Me.dtp시간b5.Name = "dtp시간b5"
        Me.dtp시간b5.ShowCheckBox = True
        Me.dtp시간b5.ShowUpDown = True
        Me.dtp시간b5.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b5.TabIndex = 76
        '
        'btn소리5
        '
        Me.btn소리5.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리5.Location = New System.Drawing.Point(324, 125)
        Me.btn소리5.Name = "btn소리5"
        Me.btn소리5.Size = New System.Drawing.Size(54, 21)
        Me.btn소리5.TabIndex = 75
        Me.btn소리5.Tag = "205"
        Me.btn소리5.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리5, "기본소리")
        Me.btn소리5.UseVisualStyleBackColor = True
        '
        'chk토5
        '
        Me.chk토5.AutoSize = True
        Me.chk토5.Location = New System.Drawing.Point(309, 129)
        Me.chk토5.Name = "chk토5"
        Me.chk토5.Size = New System.Drawing.Size(15, 14)
        Me.chk토5.TabIndex = 74
        Me.chk토5.UseVisualStyleBackColor = True
        '
        'chk금5
        '
        Me.chk금5.AutoSize = True
        Me.chk금5.Location = New System.Drawing.Point(294, 129)
        Me.chk금5.Name = "chk금5"
        Me.chk금5.Size = New System.Drawing.Size(15, 14)
        Me.chk금5.TabIndex = 73
        Me.chk금5.UseVisualStyleBackColor = True
        '
        'chk목5
        '
        Me.chk목5.AutoSize = True
        Me.chk목5.Location = New System.Drawing.Point(279, 129)
        Me.chk목5.Name = "chk목5"
        Me.chk목5.Size = New System.Drawing.Size(15, 14)
        Me.chk목5.TabIndex = 72
        Me.chk목5.UseVisualStyleBackColor = True
        '
        'chk수5
        '
        Me.chk수5.AutoSize = True
        Me.chk수5.Location = New System.Drawing.Point(264, 129)
        Me.chk수5.Name = "chk수5"
        Me.chk수5.Size = New System.Drawing.Size(15, 14)
        Me.chk수5.TabIndex = 71
        Me.chk수5.UseVisualStyleBackColor = True
        '
        'chk화5
        '
        Me.chk화5.AutoSize = True
        Me.chk화5.Location = New System.Drawing.Point(249, 129)
        Me.chk화5.Name = "chk화5"
        Me.chk화5.Size = New System.Drawing.Size(15, 14)
        Me.chk화5.TabIndex = 70
        Me.chk화5.UseVisualStyleBackColor = True
        '
        'chk월5
        '
        Me.chk월5.AutoSize = True
        Me.chk월5.Location = New System.Drawing.Point(234, 129)
        Me.chk월5.Name = "chk월5"
        Me.chk월5.Size = New System.Drawing.Size(15, 14)
        Me.chk월5.TabIndex = 69
        Me.chk월5.UseVisualStyleBackColor = True
        '
        'chk일5
        '
        Me.chk일5.AutoSize = True
        Me.chk일5.Location = New System.Drawing.Point(219, 129)
        Me.chk일5.Name = "chk일5"
        Me.chk일5.Size = New System.Drawing.Size(15, 14)
        Me.chk일5.TabIndex = 68
        Me.chk일5.UseVisualStyleBackColor = True
        '
        'txt내용5
        '
        Me.txt내용5.Location = New System.Drawing.Point(24, 125)
        Me.txt내용5.Name = "txt내용5"
        Me.txt내용5.Size = New System.Drawing.Size(177, 21)
        Me.txt내용5.TabIndex = 67
        '
        'dtp시간a5
        '
        Me.dtp시간a5.Checked = False
        Me.dtp시간a5.CustomFormat = ""
        Me.dtp시간a5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a5.Location = New System.Drawing.Point(393, 125)
        Me.dtp시간a5.Name = "dtp시간a5"
        Me.dtp시간a5.ShowCheckBox = True
        Me.dtp시간a5.ShowUpDown = True
        Me.dtp시간a5.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a5.TabIndex = 66
        '
        'chk사용5
        '
        Me.chk사용5.AutoSize = True
        Me.chk사용5.Location = New System.Drawing.Point(6, 128)
        Me.chk사용5.Name = "chk사용5"
        Me.chk사용5.Size = New System.Drawing.Size(15, 14)
        Me.chk사용5.TabIndex = 65
        Me.chk사용5.Tag = "105"
        Me.chk사용5.UseVisualStyleBackColor = True
        '
        'btnYChk4
        '
        Me.btnYChk4.Image = My.Resources.Resources.Chk2
        Me.btnYChk4.Location = New System.Drawing.Point(203, 102)
        Me.btnYChk4.Name = "btnYChk4"
        Me.btnYChk4.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk4.TabIndex = 64
        Me.btnYChk4.Tag = "104"
        Me.ToolTip1.SetToolTip(Me.btnYChk4, "요일 전체 선택 및 해제")
        Me.btnYChk4.UseVisualStyleBackColor = True
        '
        'dtp시간e4
        '
        Me.dtp시간e4.Checked = False
        Me.dtp시간e4.CustomFormat = ""
        Me.dtp시간e4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e4.Location = New System.Drawing.Point(849, 101)
        Me.dtp시간e4.Name = "dtp시간e4"
        Me.dtp시간e4.ShowCheckBox = True
        Me.dtp시간e4.ShowUpDown = True
        Me.dtp시간e4.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e4.TabIndex = 63
        Me.dtp시간e4.Tag = "504"
        '
        'dtp시간d4
        '
        Me.dtp시간d4.Checked = False
        Me.dtp시간d4.CustomFormat = ""
        Me.dtp시간d4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d4.Location = New System.Drawing.Point(735, 101)
        Me.dtp시간d4.Name = "dtp시간d4"
        Me.dtp시간d4.ShowCheckBox = True
        Me.dtp시간d4.ShowUpDown = True
        Me.dtp시간d4.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d4.TabIndex = 62
        Me.dtp시간d4.Tag = "404"
        '
        'dtp시간c4
        '
        Me.dtp시간c4.Checked = False
        Me.dtp시간c4.CustomFormat = ""
        Me.dtp시간c4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c4.Location = New System.Drawing.Point(621, 101)
        Me.dtp시간c4.Name = "dtp시간c4"
        Me.dtp시간c4.ShowCheckBox = True
        Me.dtp시간c4.ShowUpDown = True
        Me.dtp시간c4.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c4.TabIndex = 61
        Me.dtp시간c4.Tag = "304"
        '
        'dtp시간b4
        '
        Me.dtp시간b4.Checked = False
        Me.dtp시간b4.CustomFormat = ""
        Me.dtp시간b4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b4.Location = New System.Drawing.Point(507, 101)
        Me.dtp시간b4.Name = "dtp시간b4"
        Me.dtp시간b4.ShowCheckBox = True
        Me.dtp시간b4.ShowUpDown = True
        Me.dtp시간b4.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b4.TabIndex = 60
        Me.dtp시간b4.Tag = "204"
        '
        'btn소리4
        '
        Me.btn소리4.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리4.Location = New System.Drawing.Point(324, 101)
        Me.btn소리4.Name = "btn소리4"
        Me.btn소리4.Size = New System.Drawing.Size(54, 21)
        Me.btn소리4.TabIndex = 59
        Me.btn소리4.Tag = "204"
        Me.btn소리4.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리4, "기본소리")
        Me.btn소리4.UseVisualStyleBackColor = True
        '
        'chk토4
        '
        Me.chk토4.AutoSize = True
        Me.chk토4.Location = New System.Drawing.Point(309, 105)
        Me.chk토4.Name = "chk토4"
        Me.chk토4.Size = New System.Drawing.Size(15, 14)
        Me.chk토4.TabIndex = 58
        Me.chk토4.Tag = "804"
        Me.chk토4.UseVisualStyleBackColor = True
        '
        'chk금4
        '
        Me.chk금4.AutoSize = True
        Me.chk금4.Location = New System.Drawing.Point(294, 105)
        Me.chk금4.Name = "chk금4"
        Me.chk금4.Size = New System.Drawing.Size(15, 14)
        Me.chk금4.TabIndex = 57
        Me.chk금4.Tag = "704"
        Me.chk금4.UseVisualStyleBackColor = True
        '
        'chk목4
        '
        Me.chk목4.AutoSize = True
        Me.chk목4.Location = New System.Drawing.Point(279, 105)
        Me.chk목4.Name = "chk목4"
        Me.chk목4.Size = New System.Drawing.Size(15, 14)
        Me.chk목4.TabIndex = 56
        Me.chk목4.Tag = "604"
        Me.chk목4.UseVisualStyleBackColor = True
        '
        'chk수4
        '
        Me.chk수4.AutoSize = True
        Me.chk수4.Location = New System.Drawing.Point(264, 105)
        Me.chk수4.Name = "chk수4"
        Me.chk수4.Size = New System.Drawing.Size(15, 14)
        Me.chk수4.TabIndex = 55
        Me.chk수4.Tag = "504"
        Me.chk수4.UseVisualStyleBackColor = True
        '
        'chk화4
        '
        Me.chk화4.AutoSize = True
        Me.chk화4.Location = New System.Drawing.Point(249, 105)
        Me.chk화4.Name = "chk화4"
        Me.chk화4.Size = New System.Drawing.Size(15, 14)
        Me.chk화4.TabIndex = 54
        Me.chk화4.Tag = "404"
        Me.chk화4.UseVisualStyleBackColor = True
        '
        'chk월4
        '
        Me.chk월4.AutoSize = True
        Me.chk월4.Location = New System.Drawing.Point(234, 105)
        Me.chk월4.Name = "chk월4"
        Me.chk월4.Size = New System.Drawing.Size(15, 14)
        Me.chk월4.TabIndex = 53
        Me.chk월4.Tag = "304"
        Me.chk월4.UseVisualStyleBackColor = True
        '
        'chk일4
        '
        Me.chk일4.AutoSize = True
        Me.chk일4.Location = New System.Drawing.Point(219, 105)
        Me.chk일4.Name = "chk일4"
        Me.chk일4.Size = New System.Drawing.Size(15, 14)
        Me.chk일4.TabIndex = 52
        Me.chk일4.Tag = "204"
        Me.chk일4.UseVisualStyleBackColor = True
        '
        'txt내용4
        '
        Me.txt내용4.Location = New System.Drawing.Point(24, 101)
        Me.txt내용4.Name = "txt내용4"
        Me.txt내용4.Size = New System.Drawing.Size(177, 21)
        Me.txt내용4.TabIndex = 51
        Me.txt내용4.Tag = "4"
        '
        'dtp시간a4
        '
        Me.dtp시간a4.Checked = False
        Me.dtp시간a4.CustomFormat = ""
        Me.dtp시간a4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a4.Location = New System.Drawing.Point(393, 101)
        Me.dtp시간a4.Name = "dtp시간a4"
        Me.dtp시간a4.ShowCheckBox = True
        Me.dtp시간a4.ShowUpDown = True
        Me.dtp시간a4.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a4.TabIndex = 50
        Me.dtp시간a4.Tag = "104"
        '
        'chk사용4
        '
        Me.chk사용4.AutoSize = True
        Me.chk사용4.Location = New System.Drawing.Point(6, 104)
        Me.chk사용4.Name = "chk사용4"
        Me.chk사용4.Size = New System.Drawing.Size(15, 14)
        Me.chk사용4.TabIndex = 49
        Me.chk사용4.Tag = "104"
        Me.chk사용4.UseVisualStyleBackColor = True
        '
        'btnYChk3
        '
        Me.btnYChk3.Image = My.Resources.Resources.Chk2
        Me.btnYChk3.Location = New System.Drawing.Point(203, 72)
        Me.btnYChk3.Name = "btnYChk3"
        Me.btnYChk3.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk3.TabIndex = 48
        Me.btnYChk3.Tag = "103"
        Me.ToolTip1.SetToolTip(Me.btnYChk3, "요일 전체 선택 및 해제")
        Me.btnYChk3.UseVisualStyleBackColor = True
        '
        'dtp시간e3
        '
        Me.dtp시간e3.Checked = False
        Me.dtp시간e3.CustomFormat = ""
        Me.dtp시간e3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e3.Location = New System.Drawing.Point(849, 71)
        Me.dtp시간e3.Name = "dtp시간e3"
        Me.dtp시간e3.ShowCheckBox = True
        Me.dtp시간e3.ShowUpDown = True
        Me.dtp시간e3.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e3.TabIndex = 47
        Me.dtp시간e3.Tag = "503"
        '
        'dtp시간d3
        '
        Me.dtp시간d3.Checked = False
        Me.dtp시간d3.CustomFormat = ""
        Me.dtp시간d3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d3.Location = New System.Drawing.Point(735, 71)
        Me.dtp시간d3.Name = "dtp시간d3"
        Me.dtp시간d3.ShowCheckBox = True
        Me.dtp시간d3.ShowUpDown = True
        Me.dtp시간d3.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d3.TabIndex = 46
        Me.dtp시간d3.Tag = "403"
        '
        'dtp시간c3
        '
        Me.dtp시간c3.Checked = False
        Me.dtp시간c3.CustomFormat = ""
        Me.dtp시간c3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c3.Location = New System.Drawing.Point(621, 71)
        Me.dtp시간c3.Name = "dtp시간c3"
        Me.dtp시간c3.ShowCheckBox = True
        Me.dtp시간c3.ShowUpDown = True
        Me.dtp시간c3.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c3.TabIndex = 45
        Me.dtp시간c3.Tag = "303"
        '
        'dtp시간b3
        '
        Me.dtp시간b3.Checked = False
        Me.dtp시간b3.CustomFormat = ""
        Me.dtp시간b3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b3.Location = New System.Drawing.Point(507, 71)
        Me.dtp시간b3.Name = "dtp시간b3"
        Me.dtp시간b3.ShowCheckBox = True
        Me.dtp시간b3.ShowUpDown = True
        Me.dtp시간b3.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b3.TabIndex = 44
        Me.dtp시간b3.Tag = "203"
        '
        'btn소리3
        '
        Me.btn소리3.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리3.Location = New System.Drawing.Point(324, 71)
        Me.btn소리3.Name = "btn소리3"
        Me.btn소리3.Size = New System.Drawing.Size(54, 21)
        Me.btn소리3.TabIndex = 43
        Me.btn소리3.Tag = "203"
        Me.btn소리3.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리3, "기본소리")
        Me.btn소리3.UseVisualStyleBackColor = True
        '
        'chk토3
        '
        Me.chk토3.AutoSize = True
        Me.chk토3.Location = New System.Drawing.Point(309, 75)
        Me.chk토3.Name = "chk토3"
        Me.chk토3.Size = New System.Drawing.Size(15, 14)
        Me.chk토3.TabIndex = 42
        Me.chk토3.Tag = "803"
        Me.chk토3.UseVisualStyleBackColor = True
        '
        'chk금3
        '
        Me.chk금3.AutoSize = True
        Me.chk금3.Location = New System.Drawing.Point(294, 75)
        Me.chk금3.Name = "chk금3"
        Me.chk금3.Size = New System.Drawing.Size(15, 14)
        Me.chk금3.TabIndex = 41
        Me.chk금3.Tag = "703"
        Me.chk금3.UseVisualStyleBackColor = True
        '
        'chk목3
        '
        Me.chk목3.AutoSize = True
        Me.chk목3.Location = New System.Drawing.Point(279, 75)
        Me.chk목3.Name = "chk목3"
        Me.chk목3.Size = New System.Drawing.Size(15, 14)
        Me.chk목3.TabIndex = 40
        Me.chk목3.Tag = "603"
        Me.chk목3.UseVisualStyleBackColor = True
        '
        'chk수3
        '
        Me.chk수3.AutoSize = True
        Me.chk수3.Location = New System.Drawing.Point(264, 75)
        Me.chk수3.Name = "chk수3"
        Me.chk수3.Size = New System.Drawing.Size(15, 14)
        Me.chk수3.TabIndex = 39
        Me.chk수3.Tag = "503"
        Me.chk수3.UseVisualStyleBackColor = True
        '
        'chk화3
        '
        Me.chk화3.AutoSize = True
        Me.chk화3.Location = New System.Drawing.Point(249, 75)
        Me.chk화3.Name = "chk화3"
        Me.chk화3.Size = New System.Drawing.Size(15, 14)
        Me.chk화3.TabIndex = 38
        Me.chk화3.Tag = "403"
        Me.chk화3.UseVisualStyleBackColor = True
        '
        'chk월3
        '
        Me.chk월3.AutoSize = True
        Me.chk월3.Location = New System.Drawing.Point(234, 75)
        Me.chk월3.Name = "chk월3"
        Me.chk월3.Size = New System.Drawing.Size(15, 14)
        Me.chk월3.TabIndex = 37
        Me.chk월3.Tag = "303"
        Me.chk월3.UseVisualStyleBackColor = True
        '
        'chk일3
        '
        Me.chk일3.AutoSize = True
        Me.chk일3.Location = New System.Drawing.Point(219, 75)
        Me.chk일3.Name = "chk일3"
        Me.chk일3.Size = New System.Drawing.Size(15, 14)
        Me.chk일3.TabIndex = 36
        Me.chk일3.Tag = "203"
        Me.chk일3.UseVisualStyleBackColor = True
        '
        'txt내용3
        '
        Me.txt내용3.Location = New System.Drawing.Point(24, 71)
        Me.txt내용3.Name = "txt내용3"
        Me.txt내용3.Size = New System.Drawing.Size(177, 21)
        Me.txt내용3.TabIndex = 35
        Me.txt내용3.Tag = "3"
        '
        'dtp시간a3
        '
        Me.dtp시간a3.Checked = False
        Me.dtp시간a3.CustomFormat = ""
        Me.dtp시간a3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a3.Location = New System.Drawing.Point(393, 71)
        Me.dtp시간a3.Name = "dtp시간a3"
        Me.dtp시간a3.ShowCheckBox = True
        Me.dtp시간a3.ShowUpDown = True
        Me.dtp시간a3.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a3.TabIndex = 34
        Me.dtp시간a3.Tag = "103"
        '
        'chk사용3
        '
        Me.chk사용3.AutoSize = True
        Me.chk사용3.Location = New System.Drawing.Point(6, 74)
        Me.chk사용3.Name = "chk사용3"
        Me.chk사용3.Size = New System.Drawing.Size(15, 14)
        Me.chk사용3.TabIndex = 33
        Me.chk사용3.Tag = "103"
        Me.chk사용3.UseVisualStyleBackColor = True
        '
        'btnYChk2
        '
        Me.btnYChk2.Image = My.Resources.Resources.Chk2
        Me.btnYChk2.Location = New System.Drawing.Point(203, 48)
        Me.btnYChk2.Name = "btnYChk2"
        Me.btnYChk2.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk2.TabIndex = 32
        Me.btnYChk2.Tag = "102"
        Me.ToolTip1.SetToolTip(Me.btnYChk2, "요일 전체 선택 및 해제")
        Me.btnYChk2.UseVisualStyleBackColor = True
        '
        'dtp시간e2
        '
        Me.dtp시간e2.Checked = False
        Me.dtp시간e2.CustomFormat = ""
        Me.dtp시간e2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e2.Location = New System.Drawing.Point(849, 47)
        Me.dtp시간e2.Name = "dtp시간e2"
        Me.dtp시간e2.ShowCheckBox = True
        Me.dtp시간e2.ShowUpDown = True
        Me.dtp시간e2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e2.TabIndex = 31
        Me.dtp시간e2.Tag = "502"
        '
        'dtp시간d2
        '
        Me.dtp시간d2.Checked = False
        Me.dtp시간d2.CustomFormat = ""
        Me.dtp시간d2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d2.Location = New System.Drawing.Point(735, 47)
        Me.dtp시간d2.Name = "dtp시간d2"
        Me.dtp시간d2.ShowCheckBox = True
        Me.dtp시간d2.ShowUpDown = True
        Me.dtp시간d2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d2.TabIndex = 30
        Me.dtp시간d2.Tag = "402"
        '
        'dtp시간c2
        '
        Me.dtp시간c2.Checked = False
        Me.dtp시간c2.CustomFormat = ""
        Me.dtp시간c2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c2.Location = New System.Drawing.Point(621, 47)
        Me.dtp시간c2.Name = "dtp시간c2"
        Me.dtp시간c2.ShowCheckBox = True
        Me.dtp시간c2.ShowUpDown = True
        Me.dtp시간c2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c2.TabIndex = 29
        Me.dtp시간c2.Tag = "302"
        '
        'dtp시간b2
        '
        Me.dtp시간b2.Checked = False
        Me.dtp시간b2.CustomFormat = ""
        Me.dtp시간b2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b2.Location = New System.Drawing.Point(507, 47)
        Me.dtp시간b2.Name = "dtp시간b2"
        Me.dtp시간b2.ShowCheckBox = True
        Me.dtp시간b2.ShowUpDown = True
        Me.dtp시간b2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b2.TabIndex = 28
        Me.dtp시간b2.Tag = "202"
        '
        'btn소리2
        '
        Me.btn소리2.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리2.Location = New System.Drawing.Point(324, 47)
        Me.btn소리2.Name = "btn소리2"
        Me.btn소리2.Size = New System.Drawing.Size(54, 21)
        Me.btn소리2.TabIndex = 27
        Me.btn소리2.Tag = "202"
        Me.btn소리2.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리2, "기본소리")
        Me.btn소리2.UseVisualStyleBackColor = True
        '
        'chk토2
        '
        Me.chk토2.AutoSize = True
        Me.chk토2.Location = New System.Drawing.Point(309, 51)
        Me.chk토2.Name = "chk토2"
        Me.chk토2.Size = New System.Drawing.Size(15, 14)
        Me.chk토2.TabIndex = 26
        Me.chk토2.Tag = "802"
        Me.chk토2.UseVisualStyleBackColor = True
        '
        'chk금2
        '
        Me.chk금2.AutoSize = True
        Me.chk금2.Location = New System.Drawing.Point(294, 51)
        Me.chk금2.Name = "chk금2"
        Me.chk금2.Size = New System.Drawing.Size(15, 14)
        Me.chk금2.TabIndex = 25
        Me.chk금2.Tag = "702"
        Me.chk금2.UseVisualStyleBackColor = True
        '
        'chk목2
        '
        Me.chk목2.AutoSize = True
        Me.chk목2.Location = New System.Drawing.Point(279, 51)
        Me.chk목2.Name = "chk목2"
        Me.chk목2.Size = New System.Drawing.Size(15, 14)
        Me.chk목2.TabIndex = 24
        Me.chk목2.Tag = "602"
        Me.chk목2.UseVisualStyleBackColor = True
        '
        'chk수2
        '
        Me.chk수2.AutoSize = True
        Me.chk수2.Location = New System.Drawing.Point(264, 51)
        Me.chk수2.Name = "chk수2"
        Me.chk수2.Size = New System.Drawing.Size(15, 14)
        Me.chk수2.TabIndex = 23
        Me.chk수2.Tag = "502"
        Me.chk수2.UseVisualStyleBackColor = True
        '
        'chk화2
        '
        Me.chk화2.AutoSize = True
        Me.chk화2.Location = New System.Drawing.Point(249, 51)
        Me.chk화2.Name = "chk화2"
        Me.chk화2.Size = New System.Drawing.Size(15, 14)
        Me.chk화2.TabIndex = 22
        Me.chk화2.Tag = "402"
        Me.chk화2.UseVisualStyleBackColor = True
        '
        'chk월2
        '
        Me.chk월2.AutoSize = True
        Me.chk월2.Location = New System.Drawing.Point(234, 51)
        Me.chk월2.Name = "chk월2"
        Me.chk월2.Size = New System.Drawing.Size(15, 14)
        Me.chk월2.TabIndex = 21
        Me.chk월2.Tag = "302"
        Me.chk월2.UseVisualStyleBackColor = True
        '
        'chk일2
        '
        Me.chk일2.AutoSize = True
        Me.chk일2.Location = New System.Drawing.Point(219, 51)
        Me.chk일2.Name = "chk일2"
        Me.chk일2.Size = New System.Drawing.Size(15, 14)
        Me.chk일2.TabIndex = 20
        Me.chk일2.Tag = "202"
        Me.chk일2.UseVisualStyleBackColor = True
        '
        'txt내용2
        '
        Me.txt내용2.Location = New System.Drawing.Point(24, 47)
        Me.txt내용2.Name = "txt내용2"
        Me.txt내용2.Size = New System.Drawing.Size(177, 21)
        Me.txt내용2.TabIndex = 19
        Me.txt내용2.Tag = "2"
        '
        'dtp시간a2
        '
        Me.dtp시간a2.Checked = False
        Me.dtp시간a2.CustomFormat = ""
        Me.dtp시간a2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a2.Location = New System.Drawing.Point(393, 47)
        Me.dtp시간a2.Name = "dtp시간a2"
        Me.dtp시간a2.ShowCheckBox = True
        Me.dtp시간a2.ShowUpDown = True
        Me.dtp시간a2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a2.TabIndex = 18
        Me.dtp시간a2.Tag = "102"
        '
        'chk사용2
        '
        Me.chk사용2.AutoSize = True
        Me.chk사용2.Location = New System.Drawing.Point(6, 50)
        Me.chk사용2.Name = "chk사용2"
        Me.chk사용2.Size = New System.Drawing.Size(15, 14)
        Me.chk사용2.TabIndex = 17
        Me.chk사용2.Tag = "102"
        Me.chk사용2.UseVisualStyleBackColor = True
        '
        'btnYChk1
        '
        Me.btnYChk1.Image = My.Resources.Resources.Chk2
        Me.btnYChk1.Location = New System.Drawing.Point(203, 25)
        Me.btnYChk1.Name = "btnYChk1"
        Me.btnYChk1.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk1.TabIndex = 16
        Me.btnYChk1.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnYChk1, "요일 전체 선택 및 해제")
        Me.btnYChk1.UseVisualStyleBackColor = True
        '
        'dtp시간e1
        '
        Me.dtp시간e1.Checked = False
        Me.dtp시간e1.CustomFormat = ""
        Me.dtp시간e1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e1.Location = New System.Drawing.Point(849, 24)
        Me.dtp시간e1.Name = "dtp시간e1"
        Me.dtp시간e1.ShowCheckBox = True
        Me.dtp시간e1.ShowUpDown = True
        Me.dtp시간e1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e1.TabIndex = 15
        Me.dtp시간e1.Tag = "501"
        '
        'dtp시간d1
        '
        Me.dtp시간d1.Checked = False
        Me.dtp시간d1.CustomFormat = ""
        Me.dtp시간d1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d1.Location = New System.Drawing.Point(735, 24)
        Me.dtp시간d1.Name = "dtp시간d1"
        Me.dtp시간d1.ShowCheckBox = True
        Me.dtp시간d1.ShowUpDown = True
        Me.dtp시간d1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d1.TabIndex = 14
        Me.dtp시간d1.Tag = "401"
        '
        'dtp시간c1
        '
        Me.dtp시간c1.Checked = False
        Me.dtp시간c1.CustomFormat = ""
        Me.dtp시간c1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c1.Location = New System.Drawing.Point(621, 24)
        Me.dtp시간c1.Name = "dtp시간c1"
        Me.dtp시간c1.ShowCheckBox = True
        Me.dtp시간c1.ShowUpDown = True
        Me.dtp시간c1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c1.TabIndex = 13
        Me.dtp시간c1.Tag = "301"
        '
        'dtp시간b1
        '
        Me.dtp시간b1.Checked = False
        Me.dtp시간b1.CustomFormat = ""
        Me.dtp시간b1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b1.Location = New System.Drawing.Point(507, 24)
        Me.dtp시간b1.Name = "dtp시간b1"
        Me.dtp시간b1.ShowCheckBox = True
        Me.dtp시간b1.ShowUpDown = True
        Me.dtp시간b1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b1.TabIndex = 12
        Me.dtp시간b1.Tag = "201"
        '
        'btn소리1
        '
        Me.btn소리1.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리1.Location = New System.Drawing.Point(324, 24)
        Me.btn소리1.Name = "btn소리1"
        Me.btn소리1.Size = New System.Drawing.Size(54, 21)
        Me.btn소리1.TabIndex = 11
        Me.btn소리1.Tag = "201"
        Me.btn소리1.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리1, "기본소리")
        Me.btn소리1.UseVisualStyleBackColor = True
        '
        'chk토1
        '
        Me.chk토1.AutoSize = True
        Me.chk토1.Location = New System.Drawing.Point(309, 28)
        Me.chk토1.Name = "chk토1"
        Me.chk토1.Size = New System.Drawing.Size(15, 14)
        Me.chk토1.TabIndex = 10
        Me.chk토1.Tag = "801"
        Me.chk토1.UseVisualStyleBackColor = True
        '
        'chk금1
        '
        Me.chk금1.AutoSize = True
        Me.chk금1.Location = New System.Drawing.Point(294, 28)
        Me.chk금1.Name = "chk금1"
        Me.chk금1.Size = New System.Drawing.Size(15, 14)
        Me.chk금1.TabIndex = 9
        Me.chk금1.Tag = "701"
        Me.chk금1.UseVisualStyleBackColor = True
        '
        'chk목1
        '
        Me.chk목1.AutoSize = True
        Me.chk목1.Location = New System.Drawing.Point(279, 28)
        Me.chk목1.Name = "chk목1"
        Me.chk목1.Size = New System.Drawing.Size(15, 14)
        Me.chk목1.TabIndex = 8
        Me.chk목1.Tag = "601"
        Me.chk목1.UseVisualStyleBackColor = True
        '
        'chk수1
        '
        Me.chk수1.AutoSize = True
        Me.chk수1.Location = New System.Drawing.Point(264, 28)
        Me.chk수1.Name = "chk수1"
        Me.chk수1.Size = New System.Drawing.Size(15, 14)
        Me.chk수1.TabIndex = 7
        Me.chk수1.Tag = "501"
        Me.chk수1.UseVisualStyleBackColor = True
        '
        'chk화1
        '
        Me.chk화1.AutoSize = True
        Me.chk화1.Location = New System.Drawing.Point(249, 28)
        Me.chk화1.Name = "chk화1"
        Me.chk화1.Size = New System.Drawing.Size(15, 14)
        Me.chk화1.TabIndex = 6
        Me.chk화1.Tag = "401"
        Me.chk화1.UseVisualStyleBackColor = True
        '
        'chk월1
        '
        Me.chk월1.AutoSize = True
        Me.chk월1.Location = New System.Drawing.Point(234, 28)
        Me.chk월1.Name = "chk월1"
        Me.chk월1.Size = New System.Drawing.Size(15, 14)
        Me.chk월1.TabIndex = 5
        Me.chk월1.Tag = "301"
        Me.chk월1.UseVisualStyleBackColor = True
        '
        'chk일1
        '
        Me.chk일1.AutoSize = True
        Me.chk일1.Location = New System.Drawing.Point(219, 28)
        Me.chk일1.Name = "chk일1"
        Me.chk일1.Size = New System.Drawing.Size(15, 14)
        Me.chk일1.TabIndex = 4
        Me.chk일1.Tag = "201"
        Me.chk일1.UseVisualStyleBackColor = True
        '
        'txt내용1
        '
        Me.txt내용1.Location = New System.Drawing.Point(24, 24)
        Me.txt내용1.Name = "txt내용1"
        Me.txt내용1.Size = New System.Drawing.Size(177, 21)
        Me.txt내용1.TabIndex = 3
        Me.txt내용1.Tag = "1"
        '
        'dtp시간a1
        '
        Me.dtp시간a1.Checked = False
        Me.dtp시간a1.CustomFormat = ""
        Me.dtp시간a1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a1.Location = New System.Drawing.Point(393, 24)
        Me.dtp시간a1.Name = "dtp시간a1"
        Me.dtp시간a1.ShowCheckBox = True
        Me.dtp시간a1.ShowUpDown = True
        Me.dtp시간a1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a1.TabIndex = 2
        Me.dtp시간a1.Tag = "101"
        '
        'chk사용1
        '
        Me.chk사용1.AutoSize = True
        Me.chk사용1.Location = New System.Drawing.Point(6, 27)
        Me.chk사용1.Name = "chk사용1"
        Me.chk사용1.Size = New System.Drawing.Size(15, 14)
        Me.chk사용1.TabIndex = 0
        Me.chk사용1.Tag = "101"
        Me.chk사용1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(923, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = ""
        Me.Label1.Text = " 사용                설   명                       일 월 화수 목 금 토    소리             알람시간1                 시 간 2                시 간 3                     시 간 4                    시 간 5"
        Me.ToolTip1.SetToolTip(Me.Label1, "기본소리")
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.btnDChk19)
        Me.TabPage2.Controls.Add(Me.btnDChk20)
        Me.TabPage2.Controls.Add(Me.btnDChk21)
        Me.TabPage2.Controls.Add(Me.btnDChk22)
        Me.TabPage2.Controls.Add(Me.btnDChk23)
        Me.TabPage2.Controls.Add(Me.btnDChk24)
        Me.TabPage2.Controls.Add(Me.btnDChk25)
        Me.TabPage2.Controls.Add(Me.btnDChk26)
        Me.TabPage2.Controls.Add(Me.btnDChk27)
        Me.TabPage2.Controls.Add(Me.btnDChk28)
        Me.TabPage2.Controls.Add(Me.btnDChk29)
        Me.TabPage2.Controls.Add(Me.btnDChk30)
        Me.TabPage2.Controls.Add(Me.btnDChk31)
        Me.TabPage2.Controls.Add(Me.btnDChk32)
        Me.TabPage2.Controls.Add(Me.btnDChk33)
        Me.TabPage2.Controls.Add(Me.btnDChk34)
        Me.TabPage2.Controls.Add(Me.btnDChk18)
        Me.TabPage2.Controls.Add(Me.btnYChk34)
        Me.TabPage2.Controls.Add(Me.dtp시간e34)
        Me.TabPage2.Controls.Add(Me.dtp시간d34)
        Me.TabPage2.Controls.Add(Me.dtp시간c34)
        Me.TabPage2.Controls.Add(Me.dtp시간b34)
        Me.TabPage2.Controls.Add(Me.btn소리34)
        Me.TabPage2.Controls.Add(Me.chk토34)
        Me.TabPage2.Controls.Add(Me.chk금34)
        Me.TabPage2.Controls.Add(Me.chk목34)
        Me.TabPage2.Controls.Add(Me.chk수34)
        Me.TabPage2.Controls.Add(Me.chk화34)
        Me.TabPage2.Controls.Add(Me.chk월34)
        Me.TabPage2.Controls.Add(Me.chk일34)
        Me.TabPage2.Controls.Add(Me.txt내용34)
        Me.TabPage2.Controls.Add(Me.dtp시간a34)
        Me.TabPage2.Controls.Add(Me.chk사용34)
        Me.TabPage2.Controls.Add(Me.btnYChk33)
        Me.TabPage2.Controls.Add(Me.dtp시간e33)
        Me.TabPage2.Controls.Add(Me.dtp시간d33)
        Me.TabPage2.Controls.Add(Me.dtp시간c33)
        Me.TabPage2.Controls.Add(Me.dtp시간b33)
        Me.TabPage2.Controls.Add(Me.btn소리33)
        Me.TabPage2.Controls.Add(Me.chk토33)
        Me.TabPage2.Controls.Add(Me.chk금33)
        Me.TabPage2.Controls.Add(Me.chk목33)
        Me.TabPage2.Controls.Add(Me.chk수33)
        Me.TabPage2.Controls.Add(Me.chk화33)
        Me.TabPage2.Controls.Add(Me.chk월33)
        Me.TabPage2.Controls.Add(Me.chk일33)
        Me.TabPage2.Controls.Add(Me.txt내용33)
        Me.TabPage2.Controls.Add(Me.dtp시간a33)
        Me.TabPage2.Controls.Add(Me.chk사용33)
        Me.TabPage2.Controls.Add(Me.btnYChk32)
        Me.TabPage2.Controls.Add(Me.dtp시간e32)
        Me.TabPage2.Controls.Add(Me.dtp시간d32)
        Me.TabPage2.Controls.Add(Me.dtp시간c32)
        Me.TabPage2.Controls.Add(Me.dtp시간b32)
        Me.TabPage2.Controls.Add(Me.btn소리32)
        Me.TabPage2.Controls.Add(Me.chk토32)
        Me.TabPage2.Controls.Add(Me.chk금32)
        Me.TabPage2.Controls.Add(Me.chk목32)
        Me.TabPage2.Controls.Add(Me.chk수32)
        Me.TabPage2.Controls.Add(Me.chk화32)
        Me.TabPage2.Controls.Add(Me.chk월32)
        Me.TabPage2.Controls.Add(Me.chk일32)
        Me.TabPage2.Controls.Add(Me.txt내용32)
        Me.TabPage2.Controls.Add(Me.dtp시간a32)
        Me.TabPage2.Controls.Add(Me.chk사용32)
        Me.TabPage2.Controls.Add(Me.btnYChk31)
        Me.TabPage2.Controls.Add(Me.dtp시간e31)
        Me.TabPage2.Controls.Add(Me.dtp시간d31)
        Me.TabPage2.Controls.Add(Me.dtp시간c31)
        Me.TabPage2.Controls.Add(Me.dtp시간b31)
        Me.TabPage2.Controls.Add(Me.btn소리31)
        Me.TabPage2.Controls.Add(Me.chk토31)
        Me.TabPage2.Controls.Add(Me.chk금31)
        Me.TabPage2.Controls.Add(Me.chk목31)
        Me.TabPage2.Controls.Add(Me.chk수31)
        Me.TabPage2.Controls.Add(Me.chk화31)
        Me.TabPage2.Controls.Add(Me.chk월31)
        Me.TabPage2.Controls.Add(Me.chk일31)
        Me.TabPage2.Controls.Add(Me.txt내용31)
        Me.TabPage2.Controls.Add(Me.dtp시간a31)
        Me.TabPage2.Controls.Add(Me.chk사용31)
        Me.TabPage2.Controls.Add(Me.btnYChk30)
        Me.TabPage2.Controls.Add(Me.dtp시간e30)
        Me.TabPage2.Controls.Add(Me.dtp시간d30)
        Me.TabPage2.Controls.Add(Me.dtp시간c30)
        Me.TabPage2.Controls.Add(Me.dtp시간b30)
        Me.TabPage2.Controls.Add(Me.btn소리30)
        Me.TabPage2.Controls.Add(Me.chk토30)
        Me.TabPage2.Controls.Add(Me.chk금30)
        Me.TabPage2.Controls.Add(Me.chk목30)
        Me.TabPage2.Controls.Add(Me.chk수30)
        Me.TabPage2.Controls.Add(Me.chk화30)
        Me.TabPage2.Controls.Add(Me.chk월30)
        Me.TabPage2.Controls.Add(Me.chk일30)
        Me.TabPage2.Controls.Add(Me.txt내용30)
        Me.TabPage2.Controls.Add(Me.dtp시간a30)
        Me.TabPage2.Controls.Add(Me.chk사용30)
        Me.TabPage2.Controls.Add(Me.btnYChk29)
        Me.TabPage2.Controls.Add(Me.dtp시간e29)
        Me.TabPage2.Controls.Add(Me.dtp시간d29)
        Me.TabPage2.Controls.Add(Me.dtp시간c29)
        Me.TabPage2.Controls.Add(Me.dtp시간b29)
        Me.TabPage2.Controls.Add(Me.btn소리29)
        Me.TabPage2.Controls.Add(Me.chk토29)
        Me.TabPage2.Controls.Add(Me.chk금29)
        Me.TabPage2.Controls.Add(Me.chk목29)
        Me.TabPage2.Controls.Add(Me.chk수29)
        Me.TabPage2.Controls.Add(Me.chk화29)
        Me.TabPage2.Controls.Add(Me.chk월29)
        Me.TabPage2.Controls.Add(Me.chk일29)
        Me.TabPage2.Controls.Add(Me.txt내용29)
        Me.TabPage2.Controls.Add(Me.dtp시간a29)
        Me.TabPage2.Controls.Add(Me.chk사용29)
        Me.TabPage2.Controls.Add(Me.btnYChk28)
        Me.TabPage2.Controls.Add(Me.dtp시간e28)
        Me.TabPage2.Controls.Add(Me.dtp시간d28)
        Me.TabPage2.Controls.Add(Me.dtp시간c28)
        Me.TabPage2.Controls.Add(Me.dtp시간b28)
        Me.TabPage2.Controls.Add(Me.btn소리28)
        Me.TabPage2.Controls.Add(Me.chk토28)
        Me.TabPage2.Controls.Add(Me.chk금28)
        Me.TabPage2.Controls.Add(Me.chk목28)
        Me.TabPage2.Controls.Add(Me.chk수28)
        Me.TabPage2.Controls.Add(Me.chk화28)
        Me.TabPage2.Controls.Add(Me.chk월28)
        Me.TabPage2.Controls.Add(Me.chk일28)
        Me.TabPage2.Controls.Add(Me.txt내용28)
        Me.TabPage2.Controls.Add(Me.dtp시간a28)
        Me.TabPage2.Controls.Add(Me.chk사용28)
        Me.TabPage2.Controls.Add(Me.btnYChk27)
        Me.TabPage2.Controls.Add(Me.dtp시간e27)
        Me.TabPage2.Controls.Add(Me.dtp시간d27)
        Me.TabPage2.Controls.Add(Me.dtp시간c27)
        Me.TabPage2.Controls.Add(Me.dtp시간b27)
        Me.TabPage2.Controls.Add(Me.btn소리27)
        Me.TabPage2.Controls.Add(Me.chk토27)
        Me.TabPage2.Controls.Add(Me.chk금27)
        Me.TabPage2.Controls.Add(Me.chk목27)
        Me.TabPage2.Controls.Add(Me.chk수27)
        Me.TabPage2.Controls.Add(Me.chk화27)
        Me.TabPage2.Controls.Add(Me.chk월27)
        Me.TabPage2.Controls.Add(Me.chk일27)
        Me.TabPage2.Controls.Add(Me.txt내용27)
        Me.TabPage2.Controls.Add(Me.dtp시간a27)
        Me.TabPage2.Controls.Add(Me.chk사용27)
        Me.TabPage2.Controls.Add(Me.btnYChk26)
        Me.TabPage2.Controls.Add(Me.dtp시간e26)
        Me.TabPage2.Controls.Add(Me.dtp시간d26)
        Me.TabPage2.Controls.Add(Me.dtp시간c26)
        Me.TabPage2.Controls.Add(Me.dtp시간b26)
        Me.TabPage2.Controls.Add(Me.btn소리26)
        Me.TabPage2.Controls.Add(Me.chk토26)
        Me.TabPage2.Controls.Add(Me.chk금26)
        Me.TabPage2.Controls.Add(Me.chk목26)
        Me.TabPage2.Controls.Add(Me.chk수26)
        Me.TabPage2.Controls.Add(Me.chk화26)
        Me.TabPage2.Controls.Add(Me.chk월26)
        Me.TabPage2.Controls.Add(Me.chk일26)
        Me.TabPage2.Controls.Add(Me.txt내용26)
        Me.TabPage2.Controls.Add(Me.dtp시간a26)
        Me.TabPage2.Controls.Add(Me.chk사용26)
        Me.TabPage2.Controls.Add(Me.btnYChk25)
        Me.TabPage2.Controls.Add(Me.dtp시간e25)
        Me.TabPage2.Controls.Add(Me.dtp시간d25)
        Me.TabPage2.Controls.Add(Me.dtp시간c25)
        Me.TabPage2.Controls.Add(Me.dtp시간b25)
        Me.TabPage2.Controls.Add(Me.btn소리25)
        Me.TabPage2.Controls.Add(Me.chk토25)
        Me.TabPage2.Controls.Add(Me.chk금25)
        Me.TabPage2.Controls.Add(Me.chk목25)
        Me.TabPage2.Controls.Add(Me.chk수25)
        Me.TabPage2.Controls.Add(Me.chk화25)
        Me.TabPage2.Controls.Add(Me.chk월25)
        Me.TabPage2.Controls.Add(Me.chk일25)
        Me.TabPage2.Controls.Add(Me.txt내용25)
        Me.TabPage2.Controls.Add(Me.dtp시간a25)
        Me.TabPage2.Controls.Add(Me.chk사용25)
        Me.TabPage2.Controls.Add(Me.btnYChk24)
        Me.TabPage2.Controls.Add(Me.dtp시간e24)
        Me.TabPage2.Controls.Add(Me.dtp시간d24)
        Me.TabPage2.Controls.Add(Me.dtp시간c24)
        Me.TabPage2.Controls.Add(Me.dtp시간b24)
        Me.TabPage2.Controls.Add(Me.btn소리24)
        Me.TabPage2.Controls.Add(Me.chk토24)
        Me.TabPage2.Controls.Add(Me.chk금24)
        Me.TabPage2.Controls.Add(Me.chk목24)
        Me.TabPage2.Controls.Add(Me.chk수24)
        Me.TabPage2.Controls.Add(Me.chk화24)
        Me.TabPage2.Controls.Add(Me.chk월24)
        Me.TabPage2.Controls.Add(Me.chk일24)
        Me.TabPage2.Controls.Add(Me.txt내용24)
        Me.TabPage2.Controls.Add(Me.dtp시간a24)
        Me.TabPage2.Controls.Add(Me.chk사용24)
        Me.TabPage2.Controls.Add(Me.btnYChk23)
        Me.TabPage2.Controls.Add(Me.dtp시간e23)
        Me.TabPage2.Controls.Add(Me.dtp시간d23)
        Me.TabPage2.Controls.Add(Me.dtp시간c23)
        Me.TabPage2.Controls.Add(Me.dtp시간b23)
        Me.TabPage2.Controls.Add(Me.btn소리23)
        Me.TabPage2.Controls.Add(Me.chk토23)
        Me.TabPage2.Controls.Add(Me.chk금23)
        Me.TabPage2.Controls.Add(Me.chk목23)
        Me.TabPage2.Controls.Add(Me.chk수23)
        Me.TabPage2.Controls.Add(Me.chk화23)
        Me.TabPage2.Controls.Add(Me.chk월23)
        Me.TabPage2.Controls.Add(Me.chk일23)
        Me.TabPage2.Controls.Add(Me.txt내용23)
        Me.TabPage2.Controls.Add(Me.dtp시간a23)
        Me.TabPage2.Controls.Add(Me.chk사용23)
        Me.TabPage2.Controls.Add(Me.btnYChk22)
        Me.TabPage2.Controls.Add(Me.dtp시간e22)
        Me.TabPage2.Controls.Add(Me.dtp시간d22)
        Me.TabPage2.Controls.Add(Me.dtp시간c22)
        Me.TabPage2.Controls.Add(Me.dtp시간b22)
        Me.TabPage2.Controls.Add(Me.btn소리22)
        Me.TabPage2.Controls.Add(Me.chk토22)
        Me.TabPage2.Controls.Add(Me.chk금22)
        Me.TabPage2.Controls.Add(Me.chk목22)
        Me.TabPage2.Controls.Add(Me.chk수22)
        Me.TabPage2.Controls.Add(Me.chk화22)
        Me.TabPage2.Controls.Add(Me.chk월22)
        Me.TabPage2.Controls.Add(Me.chk일22)
        Me.TabPage2.Controls.Add(Me.txt내용22)
        Me.TabPage2.Controls.Add(Me.dtp시간a22)
        Me.TabPage2.Controls.Add(Me.chk사용22)
        Me.TabPage2.Controls.Add(Me.btnYChk21)
        Me.TabPage2.Controls.Add(Me.dtp시간e21)
        Me.TabPage2.Controls.Add(Me.dtp시간d21)
        Me.TabPage2.Controls.Add(Me.dtp시간c21)
        Me.TabPage2.Controls.Add(Me.dtp시간b21)
        Me.TabPage2.Controls.Add(Me.btn소리21)
        Me.TabPage2.Controls.Add(Me.chk토21)
        Me.TabPage2.Controls.Add(Me.chk금21)
        Me.TabPage2.Controls.Add(Me.chk목21)
        Me.TabPage2.Controls.Add(Me.chk수21)
        Me.TabPage2.Controls.Add(Me.chk화21)
        Me.TabPage2.Controls.Add(Me.chk월21)
        Me.TabPage2.Controls.Add(Me.chk일21)
        Me.TabPage2.Controls.Add(Me.txt내용21)
        Me.TabPage2.Controls.Add(Me.dtp시간a21)
        Me.TabPage2.Controls.Add(Me.chk사용21)
        Me.TabPage2.Controls.Add(Me.btnYChk20)
        Me.TabPage2.Controls.Add(Me.dtp시간e20)
        Me.TabPage2.Controls.Add(Me.dtp시간d20)
        Me.TabPage2.Controls.Add(Me.dtp시간c20)
        Me.TabPage2.Controls.Add(Me.dtp시간b20)
        Me.TabPage2.Controls.Add(Me.btn소리20)
        Me.TabPage2.Controls.Add(Me.chk토20)
    End Sub
End Class
