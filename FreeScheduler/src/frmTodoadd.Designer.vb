<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTodoadd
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
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btn카테고리변경 = New System.Windows.Forms.Button()
        Me.btn파일링크 = New System.Windows.Forms.Button()
        Me.Lbl글자색 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chk글자굵게 = New System.Windows.Forms.CheckBox()
        Me.cmb카테고리 = New System.Windows.Forms.ComboBox()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.btn저장 = New System.Windows.Forms.Button()
        Me.Dtp시작일시 = New System.Windows.Forms.DateTimePicker()
        Me.btn기호 = New System.Windows.Forms.Button()
        Me.Dtp예정일시 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb우선순위 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb상태 = New System.Windows.Forms.ComboBox()
        Me.txt링크1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Dtp완료일시 = New System.Windows.Forms.DateTimePicker()
        Me.txt완료 = New System.Windows.Forms.TextBox()
        Me.lbl완료 = New System.Windows.Forms.Label()
        Me.chk시작 = New System.Windows.Forms.CheckBox()
        Me.chk예정 = New System.Windows.Forms.CheckBox()
        Me.btn파일찾기 = New System.Windows.Forms.Button()
        Me.btn메모장 = New System.Windows.Forms.Button()
        Me.tt1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Chk글자색 = New System.Windows.Forms.CheckBox()
        Me.btnLinkOpen = New System.Windows.Forms.Button()
        Me.lbl입력일시 = New System.Windows.Forms.Label()
        Me.lbl링크4 = New System.Windows.Forms.Label()
        Me.lbl링크5 = New System.Windows.Forms.Label()
        Me.lbl링크2 = New System.Windows.Forms.Label()
        Me.lbl링크3 = New System.Windows.Forms.Label()
        Me.lbl링크1 = New System.Windows.Forms.Label()
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        Me.ChkMainOp = New System.Windows.Forms.CheckBox()
        Me.Pnl추진내용 = New System.Windows.Forms.Panel()
        Me.txt추진내용 = New System.Windows.Forms.RichTextBox()
        Me.Cmu추진추가 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.잘라내기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn시간 = New System.Windows.Forms.Button()
        Me.Pnl추진내용.SuspendLayout()
        Me.Cmu추진추가.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "내      용(&I)"
        Me.tt1.SetToolTip(Me.Label19, "단축키 Alt + I ")
        '
        'btn카테고리변경
        '
        Me.btn카테고리변경.Location = New System.Drawing.Point(336, 18)
        Me.btn카테고리변경.Name = "btn카테고리변경"
        Me.btn카테고리변경.Size = New System.Drawing.Size(28, 20)
        Me.btn카테고리변경.TabIndex = 4
        Me.btn카테고리변경.Text = "..."
        Me.btn카테고리변경.UseVisualStyleBackColor = True
        '
        'btn파일링크
        '
        Me.btn파일링크.Location = New System.Drawing.Point(629, 222)
        Me.btn파일링크.Name = "btn파일링크"
        Me.btn파일링크.Size = New System.Drawing.Size(25, 20)
        Me.btn파일링크.TabIndex = 23
        Me.btn파일링크.Text = "+"
        Me.tt1.SetToolTip(Me.btn파일링크, "링크를 최대 5개까지 확장할 수 있습니다.")
        Me.btn파일링크.UseVisualStyleBackColor = True
        '
        'Lbl글자색
        '
        Me.Lbl글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl글자색.Location = New System.Drawing.Point(484, 24)
        Me.Lbl글자색.Name = "Lbl글자색"
        Me.Lbl글자색.Size = New System.Drawing.Size(30, 16)
        Me.Lbl글자색.TabIndex = 58
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 12)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "카테고리(&C)"
        '
        'chk글자굵게
        '
        Me.chk글자굵게.AutoSize = True
        Me.chk글자굵게.Location = New System.Drawing.Point(534, 25)
        Me.chk글자굵게.Name = "chk글자굵게"
        Me.chk글자굵게.Size = New System.Drawing.Size(90, 16)
        Me.chk글자굵게.TabIndex = 5
        Me.chk글자굵게.Text = "글자굵게(&B)"
        Me.tt1.SetToolTip(Me.chk글자굵게, "글자 굵게처리(Alt + B)")
        Me.chk글자굵게.UseVisualStyleBackColor = True
        '
        'cmb카테고리
        '
        Me.cmb카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb카테고리.FormattingEnabled = True
        Me.cmb카테고리.Location = New System.Drawing.Point(92, 18)
        Me.cmb카테고리.Name = "cmb카테고리"
        Me.cmb카테고리.Size = New System.Drawing.Size(241, 20)
        Me.cmb카테고리.TabIndex = 3
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(584, 261)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(120, 24)
        Me.btn닫기.TabIndex = 26
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'btn저장
        '
        Me.btn저장.Location = New System.Drawing.Point(444, 261)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Size = New System.Drawing.Size(120, 24)
        Me.btn저장.TabIndex = 25
        Me.btn저장.Text = "저장(&O)"
        Me.tt1.SetToolTip(Me.btn저장, "저장(Ctrl + S 혹은 Alt + O)")
        Me.btn저장.UseVisualStyleBackColor = True
        '
        'Dtp시작일시
        '
        Me.Dtp시작일시.CustomFormat = "yyyy년M월d일 tt h:m"
        Me.Dtp시작일시.Enabled = False
        Me.Dtp시작일시.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Dtp시작일시.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp시작일시.Location = New System.Drawing.Point(112, 142)
        Me.Dtp시작일시.Name = "Dtp시작일시"
        Me.Dtp시작일시.Size = New System.Drawing.Size(221, 21)
        Me.Dtp시작일시.TabIndex = 10
        '
        'btn기호
        '
        Me.btn기호.Location = New System.Drawing.Point(641, 20)
        Me.btn기호.Name = "btn기호"
        Me.btn기호.Size = New System.Drawing.Size(25, 22)
        Me.btn기호.TabIndex = 7
        Me.btn기호.Text = "&G"
        Me.tt1.SetToolTip(Me.btn기호, "특수문자를 불러옵니다.(Alt + G)")
        Me.btn기호.UseVisualStyleBackColor = True
        '
        'Dtp예정일시
        '
        Me.Dtp예정일시.CustomFormat = "yyyy년M월d일 tt h:m"
        Me.Dtp예정일시.Enabled = False
        Me.Dtp예정일시.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Dtp예정일시.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp예정일시.Location = New System.Drawing.Point(453, 142)
        Me.Dtp예정일시.Name = "Dtp예정일시"
        Me.Dtp예정일시.Size = New System.Drawing.Size(219, 21)
        Me.Dtp예정일시.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "시 작 일 시"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(359, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "예 정 일 시"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "우선순위(&Y)"
        '
        'cmb우선순위
        '
        Me.cmb우선순위.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb우선순위.FormattingEnabled = True
        Me.cmb우선순위.Location = New System.Drawing.Point(92, 169)
        Me.cmb우선순위.Name = "cmb우선순위"
        Me.cmb우선순위.Size = New System.Drawing.Size(241, 20)
        Me.cmb우선순위.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "상     태(&M)"
        '
        'cmb상태
        '
        Me.cmb상태.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb상태.FormattingEnabled = True
        Me.cmb상태.Location = New System.Drawing.Point(92, 195)
        Me.cmb상태.Name = "cmb상태"
        Me.cmb상태.Size = New System.Drawing.Size(241, 20)
        Me.cmb상태.TabIndex = 17
        '
        'txt링크1
        '
        Me.txt링크1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt링크1.Location = New System.Drawing.Point(93, 221)
        Me.txt링크1.Name = "txt링크1"
        Me.txt링크1.Size = New System.Drawing.Size(509, 21)
        Me.txt링크1.TabIndex = 21
        Me.tt1.SetToolTip(Me.txt링크1, "파일링크 및 인터넷 URL링크(파일위치 및 url주소를 입력하세요.)")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "링      크(&L)"
        '
        'Dtp완료일시
        '
        Me.Dtp완료일시.CustomFormat = "yyyy년M월d일 tt h:m"
        Me.Dtp완료일시.Enabled = False
        Me.Dtp완료일시.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Dtp완료일시.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp완료일시.Location = New System.Drawing.Point(455, 195)
        Me.Dtp완료일시.Name = "Dtp완료일시"
        Me.Dtp완료일시.Size = New System.Drawing.Size(217, 21)
        Me.Dtp완료일시.TabIndex = 19
        Me.tt1.SetToolTip(Me.Dtp완료일시, "완료일시")
        '
        'txt완료
        '
        Me.txt완료.Location = New System.Drawing.Point(363, 196)
        Me.txt완료.Name = "txt완료"
        Me.txt완료.Size = New System.Drawing.Size(39, 21)
        Me.txt완료.TabIndex = 18
        '
        'lbl완료
        '
        Me.lbl완료.AutoSize = True
        Me.lbl완료.Location = New System.Drawing.Point(403, 200)
        Me.lbl완료.Name = "lbl완료"
        Me.lbl완료.Size = New System.Drawing.Size(39, 12)
        Me.lbl완료.TabIndex = 77
        Me.lbl완료.Text = "%완료"
        '
        'chk시작
        '
        Me.chk시작.AutoSize = True
        Me.chk시작.Location = New System.Drawing.Point(93, 145)
        Me.chk시작.Name = "chk시작"
        Me.chk시작.Size = New System.Drawing.Size(15, 14)
        Me.chk시작.TabIndex = 9
        Me.chk시작.UseVisualStyleBackColor = True
        '
        'chk예정
        '
        Me.chk예정.AutoSize = True
        Me.chk예정.Location = New System.Drawing.Point(435, 145)
        Me.chk예정.Name = "chk예정"
        Me.chk예정.Size = New System.Drawing.Size(15, 14)
        Me.chk예정.TabIndex = 12
        Me.chk예정.UseVisualStyleBackColor = True
        '
        'btn파일찾기
        '
        Me.btn파일찾기.Location = New System.Drawing.Point(604, 222)
        Me.btn파일찾기.Name = "btn파일찾기"
        Me.btn파일찾기.Size = New System.Drawing.Size(25, 20)
        Me.btn파일찾기.TabIndex = 22
        Me.btn파일찾기.Text = "..."
        Me.tt1.SetToolTip(Me.btn파일찾기, "파일찾기 대화상자를 엽니다.")
        Me.btn파일찾기.UseVisualStyleBackColor = True
        '
        'btn메모장
        '
        Me.btn메모장.Location = New System.Drawing.Point(654, 222)
        Me.btn메모장.Name = "btn메모장"
        Me.btn메모장.Size = New System.Drawing.Size(25, 20)
        Me.btn메모장.TabIndex = 24
        Me.btn메모장.Text = "M"
        Me.tt1.SetToolTip(Me.btn메모장, "메모장을 열어 내용을 바로 입력해 링크함")
        Me.btn메모장.UseVisualStyleBackColor = True
        '
        'Chk글자색
        '
        Me.Chk글자색.AutoSize = True
        Me.Chk글자색.Location = New System.Drawing.Point(421, 24)
        Me.Chk글자색.Name = "Chk글자색"
        Me.Chk글자색.Size = New System.Drawing.Size(60, 16)
        Me.Chk글자색.TabIndex = 165
        Me.Chk글자색.Text = "글자색"
        Me.tt1.SetToolTip(Me.Chk글자색, "개별 글자색 지정시 체크할 것")
        Me.Chk글자색.UseVisualStyleBackColor = True
        '
        'btnLinkOpen
        '
        Me.btnLinkOpen.Image = My.Resources.Resources.arrowlink
        Me.btnLinkOpen.Location = New System.Drawing.Point(679, 222)
        Me.btnLinkOpen.Name = "btnLinkOpen"
        Me.btnLinkOpen.Size = New System.Drawing.Size(25, 20)
        Me.btnLinkOpen.TabIndex = 167
        Me.tt1.SetToolTip(Me.btnLinkOpen, "지정된 링크를 실행합니다")
        Me.btnLinkOpen.UseVisualStyleBackColor = True
        '
        'lbl입력일시
        '
        Me.lbl입력일시.AutoSize = True
        Me.lbl입력일시.ForeColor = System.Drawing.Color.Gray
        Me.lbl입력일시.Location = New System.Drawing.Point(12, 282)
        Me.lbl입력일시.Name = "lbl입력일시"
        Me.lbl입력일시.Size = New System.Drawing.Size(69, 12)
        Me.lbl입력일시.TabIndex = 82
        Me.lbl입력일시.Text = "입력 일시 : "
        Me.lbl입력일시.Visible = False
        '
        'lbl링크4
        '
        Me.lbl링크4.AutoSize = True
        Me.lbl링크4.Location = New System.Drawing.Point(355, 265)
        Me.lbl링크4.Name = "lbl링크4"
        Me.lbl링크4.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크4.TabIndex = 87
        Me.lbl링크4.Text = "링크4"
        Me.lbl링크4.Visible = False
        '
        'lbl링크5
        '
        Me.lbl링크5.AutoSize = True
        Me.lbl링크5.Location = New System.Drawing.Point(399, 265)
        Me.lbl링크5.Name = "lbl링크5"
        Me.lbl링크5.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크5.TabIndex = 86
        Me.lbl링크5.Text = "링크5"
        Me.lbl링크5.Visible = False
        '
        'lbl링크2
        '
        Me.lbl링크2.AutoSize = True
        Me.lbl링크2.Location = New System.Drawing.Point(399, 249)
        Me.lbl링크2.Name = "lbl링크2"
        Me.lbl링크2.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크2.TabIndex = 85
        Me.lbl링크2.Text = "링크2"
        Me.lbl링크2.Visible = False
        '
        'lbl링크3
        '
        Me.lbl링크3.AutoSize = True
        Me.lbl링크3.Location = New System.Drawing.Point(398, 281)
        Me.lbl링크3.Name = "lbl링크3"
        Me.lbl링크3.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크3.TabIndex = 84
        Me.lbl링크3.Text = "링크3"
        Me.lbl링크3.Visible = False
        '
        'lbl링크1
        '
        Me.lbl링크1.AutoSize = True
        Me.lbl링크1.Location = New System.Drawing.Point(355, 249)
        Me.lbl링크1.Name = "lbl링크1"
        Me.lbl링크1.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크1.TabIndex = 83
        Me.lbl링크1.Text = "링크1"
        Me.lbl링크1.Visible = False
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'ChkMainOp
        '
        Me.ChkMainOp.AutoSize = True
        Me.ChkMainOp.Location = New System.Drawing.Point(17, 261)
        Me.ChkMainOp.Name = "ChkMainOp"
        Me.ChkMainOp.Size = New System.Drawing.Size(115, 16)
        Me.ChkMainOp.TabIndex = 166
        Me.ChkMainOp.Text = "메인화면투명(&Q)"
        Me.ChkMainOp.UseVisualStyleBackColor = True
        '
        'Pnl추진내용
        '
        Me.Pnl추진내용.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl추진내용.Controls.Add(Me.txt추진내용)
        Me.Pnl추진내용.Location = New System.Drawing.Point(92, 49)
        Me.Pnl추진내용.Name = "Pnl추진내용"
        Me.Pnl추진내용.Size = New System.Drawing.Size(612, 77)
        Me.Pnl추진내용.TabIndex = 168
        '
        'txt추진내용
        '
        Me.txt추진내용.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt추진내용.ContextMenuStrip = Me.Cmu추진추가
        Me.txt추진내용.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt추진내용.Location = New System.Drawing.Point(0, 0)
        Me.txt추진내용.Name = "txt추진내용"
        Me.txt추진내용.Size = New System.Drawing.Size(610, 75)
        Me.txt추진내용.TabIndex = 1
        Me.txt추진내용.Text = ""
        '
        'Cmu추진추가
        '
        Me.Cmu추진추가.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.잘라내기ToolStripMenuItem, Me.복사ToolStripMenuItem, Me.붙여넣기ToolStripMenuItem})
        Me.Cmu추진추가.Name = "CMU일정"
        Me.Cmu추진추가.Size = New System.Drawing.Size(181, 70)
        '
        '잘라내기ToolStripMenuItem
        '
        Me.잘라내기ToolStripMenuItem.Name = "잘라내기ToolStripMenuItem"
        Me.잘라내기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.잘라내기ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.잘라내기ToolStripMenuItem.Text = "잘라내기(&X)"
        '
        '복사ToolStripMenuItem
        '
        Me.복사ToolStripMenuItem.Name = "복사ToolStripMenuItem"
        Me.복사ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.복사ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.복사ToolStripMenuItem.Text = "복사(&C)"
        '
        '붙여넣기ToolStripMenuItem
        '
        Me.붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        Me.붙여넣기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.붙여넣기ToolStripMenuItem.Text = "붙여넣기(&V)"
        '
        'btn시간
        '
        Me.btn시간.Location = New System.Drawing.Point(673, 20)
        Me.btn시간.Name = "btn시간"
        Me.btn시간.Size = New System.Drawing.Size(24, 22)
        Me.btn시간.TabIndex = 169
        Me.btn시간.Text = "&T"
        Me.tt1.SetToolTip(Me.btn시간, "날짜와 시간을 넣습니다.(Alt + T)")
        Me.btn시간.UseVisualStyleBackColor = True
        '
        'frmTodoadd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(726, 303)
        Me.Controls.Add(Me.btn시간)
        Me.Controls.Add(Me.Pnl추진내용)
        Me.Controls.Add(Me.btnLinkOpen)
        Me.Controls.Add(Me.ChkMainOp)
        Me.Controls.Add(Me.Chk글자색)
        Me.Controls.Add(Me.lbl링크4)
        Me.Controls.Add(Me.lbl링크5)
        Me.Controls.Add(Me.lbl링크2)
        Me.Controls.Add(Me.lbl링크3)
        Me.Controls.Add(Me.lbl링크1)
        Me.Controls.Add(Me.lbl입력일시)
        Me.Controls.Add(Me.btn메모장)
        Me.Controls.Add(Me.btn파일찾기)
        Me.Controls.Add(Me.chk예정)
        Me.Controls.Add(Me.chk시작)
        Me.Controls.Add(Me.lbl완료)
        Me.Controls.Add(Me.txt완료)
        Me.Controls.Add(Me.Dtp완료일시)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt링크1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb상태)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb우선순위)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Dtp예정일시)
        Me.Controls.Add(Me.btn기호)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.btn카테고리변경)
        Me.Controls.Add(Me.btn파일링크)
        Me.Controls.Add(Me.Lbl글자색)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.chk글자굵게)
        Me.Controls.Add(Me.cmb카테고리)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn저장)
        Me.Controls.Add(Me.Dtp시작일시)
        Me.Controls.Add(Me.Label2)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(742, 341)
        Me.Name = "frmTodoadd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "추진사항"
        Me.Pnl추진내용.ResumeLayout(False)
        Me.Cmu추진추가.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label19 As Label
    Friend WithEvents btn카테고리변경 As Button
    Friend WithEvents btn파일링크 As Button
    Friend WithEvents Lbl글자색 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents chk글자굵게 As CheckBox
    Friend WithEvents cmb카테고리 As ComboBox
    Friend WithEvents btn닫기 As Button
    Friend WithEvents btn저장 As Button
    Friend WithEvents Dtp시작일시 As DateTimePicker
    Friend WithEvents btn기호 As Button
    Friend WithEvents Dtp예정일시 As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmb우선순위 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmb상태 As ComboBox
    Friend WithEvents txt링크1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Dtp완료일시 As DateTimePicker
    Friend WithEvents txt완료 As TextBox
    Friend WithEvents lbl완료 As Label
    Friend WithEvents chk시작 As CheckBox
    Friend WithEvents chk예정 As CheckBox
    Friend WithEvents btn파일찾기 As Button
    Friend WithEvents btn메모장 As Button
    Friend WithEvents tt1 As ToolTip
    Friend WithEvents lbl입력일시 As Label
    Friend WithEvents lbl링크4 As Label
    Friend WithEvents lbl링크5 As Label
    Friend WithEvents lbl링크2 As Label
    Friend WithEvents lbl링크3 As Label
    Friend WithEvents lbl링크1 As Label
    Friend WithEvents colordialog As ColorDialog
    Friend WithEvents OFDial As OpenFileDialog
    Friend WithEvents Chk글자색 As CheckBox
    Friend WithEvents ChkMainOp As CheckBox
    Friend WithEvents btnLinkOpen As Button
    Friend WithEvents Pnl추진내용 As Panel
    Friend WithEvents txt추진내용 As RichTextBox
    Friend WithEvents Cmu추진추가 As ContextMenuStrip
    Friend WithEvents 잘라내기ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 복사ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 붙여넣기ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btn시간 As Button
End Class
