<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJusoExcelEx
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJusoExcelEx))
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.btn출력 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtn성명정렬 = New System.Windows.Forms.RadioButton()
        Me.rbtn그룹정렬 = New System.Windows.Forms.RadioButton()
        Me.Cmb그룹 = New System.Windows.Forms.ComboBox()
        Me.rbtn선택영역출력 = New System.Windows.Forms.RadioButton()
        Me.rbtn그룹별출력 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn전체해제 = New System.Windows.Forms.Button()
        Me.btn전체선택 = New System.Windows.Forms.Button()
        Me.Chk성명 = New System.Windows.Forms.CheckBox()
        Me.Chk직책 = New System.Windows.Forms.CheckBox()
        Me.Chk회사명 = New System.Windows.Forms.CheckBox()
        Me.Chk부서 = New System.Windows.Forms.CheckBox()
        Me.Chk회사전화 = New System.Windows.Forms.CheckBox()
        Me.Chk자택전화 = New System.Windows.Forms.CheckBox()
        Me.Chk휴대폰 = New System.Windows.Forms.CheckBox()
        Me.Chk팩스 = New System.Windows.Forms.CheckBox()
        Me.Chk홈페이지 = New System.Windows.Forms.CheckBox()
        Me.Chk이메일 = New System.Windows.Forms.CheckBox()
        Me.Chk생일 = New System.Windows.Forms.CheckBox()
        Me.Chk기념일 = New System.Windows.Forms.CheckBox()
        Me.Chk회사우편 = New System.Windows.Forms.CheckBox()
        Me.Chk회사주소 = New System.Windows.Forms.CheckBox()
        Me.Chk자택우편 = New System.Windows.Forms.CheckBox()
        Me.Chk자택주소 = New System.Windows.Forms.CheckBox()
        Me.Chk메모 = New System.Windows.Forms.CheckBox()
        Me.Chk사용자1 = New System.Windows.Forms.CheckBox()
        Me.Chk사용자2 = New System.Windows.Forms.CheckBox()
        Me.Chk사용자3 = New System.Windows.Forms.CheckBox()
        Me.Chk사용자4 = New System.Windows.Forms.CheckBox()
        Me.Chk사용자5 = New System.Windows.Forms.CheckBox()
        Me.Chk사용자6 = New System.Windows.Forms.CheckBox()
        Me.Chk입력일 = New System.Windows.Forms.CheckBox()
        Me.Chk수정일 = New System.Windows.Forms.CheckBox()
        Me.Chk그룹 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(288, 500)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(120, 24)
        Me.btn닫기.TabIndex = 28
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'btn출력
        '
        Me.btn출력.Location = New System.Drawing.Point(160, 500)
        Me.btn출력.Name = "btn출력"
        Me.btn출력.Size = New System.Drawing.Size(120, 24)
        Me.btn출력.TabIndex = 27
        Me.btn출력.Text = "내보내기(&O)"
        Me.btn출력.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn출력.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkBlue
        Me.Label8.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(64, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(336, 24)
        Me.Label8.TabIndex = 276
        Me.Label8.Text = "명함괸리/주소록 엑셀로 내보내기"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Cmb그룹)
        Me.GroupBox1.Controls.Add(Me.rbtn선택영역출력)
        Me.GroupBox1.Controls.Add(Me.rbtn그룹별출력)
        Me.GroupBox1.Location = New System.Drawing.Point(52, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(356, 93)
        Me.GroupBox1.TabIndex = 277
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "출력할 범위"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtn성명정렬)
        Me.GroupBox3.Controls.Add(Me.rbtn그룹정렬)
        Me.GroupBox3.Location = New System.Drawing.Point(180, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 36)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "정렬"
        '
        'rbtn성명정렬
        '
        Me.rbtn성명정렬.AutoSize = True
        Me.rbtn성명정렬.Checked = True
        Me.rbtn성명정렬.Location = New System.Drawing.Point(6, 12)
        Me.rbtn성명정렬.Name = "rbtn성명정렬"
        Me.rbtn성명정렬.Size = New System.Drawing.Size(47, 16)
        Me.rbtn성명정렬.TabIndex = 2
        Me.rbtn성명정렬.TabStop = True
        Me.rbtn성명정렬.Text = "성명"
        Me.rbtn성명정렬.UseVisualStyleBackColor = True
        '
        'rbtn그룹정렬
        '
        Me.rbtn그룹정렬.AutoSize = True
        Me.rbtn그룹정렬.Location = New System.Drawing.Point(88, 12)
        Me.rbtn그룹정렬.Name = "rbtn그룹정렬"
        Me.rbtn그룹정렬.Size = New System.Drawing.Size(47, 16)
        Me.rbtn그룹정렬.TabIndex = 1
        Me.rbtn그룹정렬.Text = "그룹"
        Me.rbtn그룹정렬.UseVisualStyleBackColor = True
        '
        'Cmb그룹
        '
        Me.Cmb그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb그룹.FormattingEnabled = True
        Me.Cmb그룹.Location = New System.Drawing.Point(36, 36)
        Me.Cmb그룹.Name = "Cmb그룹"
        Me.Cmb그룹.Size = New System.Drawing.Size(135, 20)
        Me.Cmb그룹.TabIndex = 4
        '
        'rbtn선택영역출력
        '
        Me.rbtn선택영역출력.AutoSize = True
        Me.rbtn선택영역출력.Location = New System.Drawing.Point(18, 66)
        Me.rbtn선택영역출력.Name = "rbtn선택영역출력"
        Me.rbtn선택영역출력.Size = New System.Drawing.Size(115, 16)
        Me.rbtn선택영역출력.TabIndex = 1
        Me.rbtn선택영역출력.TabStop = True
        Me.rbtn선택영역출력.Text = "선택한 영역 출력"
        Me.rbtn선택영역출력.UseVisualStyleBackColor = True
        '
        'rbtn그룹별출력
        '
        Me.rbtn그룹별출력.AutoSize = True
        Me.rbtn그룹별출력.Checked = True
        Me.rbtn그룹별출력.Location = New System.Drawing.Point(16, 18)
        Me.rbtn그룹별출력.Name = "rbtn그룹별출력"
        Me.rbtn그룹별출력.Size = New System.Drawing.Size(87, 16)
        Me.rbtn그룹별출력.TabIndex = 0
        Me.rbtn그룹별출력.TabStop = True
        Me.rbtn그룹별출력.Text = "그룹별 출력"
        Me.rbtn그룹별출력.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn전체해제)
        Me.GroupBox2.Controls.Add(Me.btn전체선택)
        Me.GroupBox2.Controls.Add(Me.Chk성명)
        Me.GroupBox2.Controls.Add(Me.Chk직책)
        Me.GroupBox2.Controls.Add(Me.Chk회사명)
        Me.GroupBox2.Controls.Add(Me.Chk부서)
        Me.GroupBox2.Controls.Add(Me.Chk회사전화)
        Me.GroupBox2.Controls.Add(Me.Chk자택전화)
        Me.GroupBox2.Controls.Add(Me.Chk휴대폰)
        Me.GroupBox2.Controls.Add(Me.Chk팩스)
        Me.GroupBox2.Controls.Add(Me.Chk홈페이지)
        Me.GroupBox2.Controls.Add(Me.Chk이메일)
        Me.GroupBox2.Controls.Add(Me.Chk생일)
        Me.GroupBox2.Controls.Add(Me.Chk기념일)
        Me.GroupBox2.Controls.Add(Me.Chk회사우편)
        Me.GroupBox2.Controls.Add(Me.Chk회사주소)
        Me.GroupBox2.Controls.Add(Me.Chk자택우편)
        Me.GroupBox2.Controls.Add(Me.Chk자택주소)
        Me.GroupBox2.Controls.Add(Me.Chk메모)
        Me.GroupBox2.Controls.Add(Me.Chk사용자1)
        Me.GroupBox2.Controls.Add(Me.Chk사용자2)
        Me.GroupBox2.Controls.Add(Me.Chk사용자3)
        Me.GroupBox2.Controls.Add(Me.Chk사용자4)
        Me.GroupBox2.Controls.Add(Me.Chk사용자5)
        Me.GroupBox2.Controls.Add(Me.Chk사용자6)
        Me.GroupBox2.Controls.Add(Me.Chk입력일)
        Me.GroupBox2.Controls.Add(Me.Chk수정일)
        Me.GroupBox2.Controls.Add(Me.Chk그룹)
        Me.GroupBox2.Location = New System.Drawing.Point(52, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(356, 308)
        Me.GroupBox2.TabIndex = 278
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "출력할 항목"
        '
        'btn전체해제
        '
        Me.btn전체해제.Location = New System.Drawing.Point(268, 282)
        Me.btn전체해제.Name = "btn전체해제"
        Me.btn전체해제.Size = New System.Drawing.Size(82, 21)
        Me.btn전체해제.TabIndex = 35
        Me.btn전체해제.Text = "None(&N)"
        Me.btn전체해제.UseVisualStyleBackColor = True
        '
        'btn전체선택
        '
        Me.btn전체선택.Image = CType(resources.GetObject("btn전체선택.Image"), System.Drawing.Image)
        Me.btn전체선택.Location = New System.Drawing.Point(268, 258)
        Me.btn전체선택.Name = "btn전체선택"
        Me.btn전체선택.Size = New System.Drawing.Size(82, 21)
        Me.btn전체선택.TabIndex = 34
        Me.btn전체선택.Text = "All(&A)"
        Me.btn전체선택.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn전체선택.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn전체선택.UseVisualStyleBackColor = True
        '
        'Chk성명
        '
        Me.Chk성명.AutoSize = True
        Me.Chk성명.Location = New System.Drawing.Point(16, 48)
        Me.Chk성명.Name = "Chk성명"
        Me.Chk성명.Size = New System.Drawing.Size(48, 16)
        Me.Chk성명.TabIndex = 31
        Me.Chk성명.Text = "성명"
        Me.Chk성명.UseVisualStyleBackColor = True
        '
        'Chk직책
        '
        Me.Chk직책.AutoSize = True
        Me.Chk직책.Location = New System.Drawing.Point(16, 68)
        Me.Chk직책.Name = "Chk직책"
        Me.Chk직책.Size = New System.Drawing.Size(48, 16)
        Me.Chk직책.TabIndex = 30
        Me.Chk직책.Text = "직책"
        Me.Chk직책.UseVisualStyleBackColor = True
        '
        'Chk회사명
        '
        Me.Chk회사명.AutoSize = True
        Me.Chk회사명.Location = New System.Drawing.Point(16, 88)
        Me.Chk회사명.Name = "Chk회사명"
        Me.Chk회사명.Size = New System.Drawing.Size(60, 16)
        Me.Chk회사명.TabIndex = 29
        Me.Chk회사명.Text = "회사명"
        Me.Chk회사명.UseVisualStyleBackColor = True
        '
        'Chk부서
        '
        Me.Chk부서.AutoSize = True
        Me.Chk부서.Location = New System.Drawing.Point(16, 108)
        Me.Chk부서.Name = "Chk부서"
        Me.Chk부서.Size = New System.Drawing.Size(48, 16)
        Me.Chk부서.TabIndex = 28
        Me.Chk부서.Text = "부서"
        Me.Chk부서.UseVisualStyleBackColor = True
        '
        'Chk회사전화
        '
        Me.Chk회사전화.AutoSize = True
        Me.Chk회사전화.Location = New System.Drawing.Point(16, 128)
        Me.Chk회사전화.Name = "Chk회사전화"
        Me.Chk회사전화.Size = New System.Drawing.Size(72, 16)
        Me.Chk회사전화.TabIndex = 27
        Me.Chk회사전화.Text = "회사전화"
        Me.Chk회사전화.UseVisualStyleBackColor = True
        '
        'Chk자택전화
        '
        Me.Chk자택전화.AutoSize = True
        Me.Chk자택전화.Location = New System.Drawing.Point(16, 148)
        Me.Chk자택전화.Name = "Chk자택전화"
        Me.Chk자택전화.Size = New System.Drawing.Size(72, 16)
        Me.Chk자택전화.TabIndex = 26
        Me.Chk자택전화.Text = "자택전화"
        Me.Chk자택전화.UseVisualStyleBackColor = True
        '
        'Chk휴대폰
        '
        Me.Chk휴대폰.AutoSize = True
        Me.Chk휴대폰.Location = New System.Drawing.Point(16, 168)
        Me.Chk휴대폰.Name = "Chk휴대폰"
        Me.Chk휴대폰.Size = New System.Drawing.Size(60, 16)
        Me.Chk휴대폰.TabIndex = 25
        Me.Chk휴대폰.Text = "휴대폰"
        Me.Chk휴대폰.UseVisualStyleBackColor = True
        '
        'Chk팩스
        '
        Me.Chk팩스.AutoSize = True
        Me.Chk팩스.Location = New System.Drawing.Point(16, 188)
        Me.Chk팩스.Name = "Chk팩스"
        Me.Chk팩스.Size = New System.Drawing.Size(48, 16)
        Me.Chk팩스.TabIndex = 24
        Me.Chk팩스.Text = "팩스"
        Me.Chk팩스.UseVisualStyleBackColor = True
        '
        'Chk홈페이지
        '
        Me.Chk홈페이지.AutoSize = True
        Me.Chk홈페이지.Location = New System.Drawing.Point(16, 208)
        Me.Chk홈페이지.Name = "Chk홈페이지"
        Me.Chk홈페이지.Size = New System.Drawing.Size(72, 16)
        Me.Chk홈페이지.TabIndex = 23
        Me.Chk홈페이지.Text = "홈페이지"
        Me.Chk홈페이지.UseVisualStyleBackColor = True
        '
        'Chk이메일
        '
        Me.Chk이메일.AutoSize = True
        Me.Chk이메일.Location = New System.Drawing.Point(16, 228)
        Me.Chk이메일.Name = "Chk이메일"
        Me.Chk이메일.Size = New System.Drawing.Size(60, 16)
        Me.Chk이메일.TabIndex = 22
        Me.Chk이메일.Text = "이메일"
        Me.Chk이메일.UseVisualStyleBackColor = True
        '
        'Chk생일
        '
        Me.Chk생일.AutoSize = True
        Me.Chk생일.Location = New System.Drawing.Point(16, 248)
        Me.Chk생일.Name = "Chk생일"
        Me.Chk생일.Size = New System.Drawing.Size(48, 16)
        Me.Chk생일.TabIndex = 21
        Me.Chk생일.Text = "생일"
        Me.Chk생일.UseVisualStyleBackColor = True
        '
        'Chk기념일
        '
        Me.Chk기념일.AutoSize = True
        Me.Chk기념일.Location = New System.Drawing.Point(16, 268)
        Me.Chk기념일.Name = "Chk기념일"
        Me.Chk기념일.Size = New System.Drawing.Size(60, 16)
        Me.Chk기념일.TabIndex = 20
        Me.Chk기념일.Text = "기념일"
        Me.Chk기념일.UseVisualStyleBackColor = True
        '
        'Chk회사우편
        '
        Me.Chk회사우편.AutoSize = True
        Me.Chk회사우편.Location = New System.Drawing.Point(176, 24)
        Me.Chk회사우편.Name = "Chk회사우편"
        Me.Chk회사우편.Size = New System.Drawing.Size(72, 16)
        Me.Chk회사우편.TabIndex = 19
        Me.Chk회사우편.Text = "회사우편"
        Me.Chk회사우편.UseVisualStyleBackColor = True
        '
        'Chk회사주소
        '
        Me.Chk회사주소.AutoSize = True
        Me.Chk회사주소.Location = New System.Drawing.Point(176, 44)
        Me.Chk회사주소.Name = "Chk회사주소"
        Me.Chk회사주소.Size = New System.Drawing.Size(72, 16)
        Me.Chk회사주소.TabIndex = 18
        Me.Chk회사주소.Text = "회사주소"
        Me.Chk회사주소.UseVisualStyleBackColor = True
        '
        'Chk자택우편
        '
        Me.Chk자택우편.AutoSize = True
        Me.Chk자택우편.Location = New System.Drawing.Point(176, 64)
        Me.Chk자택우편.Name = "Chk자택우편"
        Me.Chk자택우편.Size = New System.Drawing.Size(72, 16)
        Me.Chk자택우편.TabIndex = 17
        Me.Chk자택우편.Text = "자택우편"
        Me.Chk자택우편.UseVisualStyleBackColor = True
        '
        'Chk자택주소
        '
        Me.Chk자택주소.AutoSize = True
        Me.Chk자택주소.Location = New System.Drawing.Point(176, 84)
        Me.Chk자택주소.Name = "Chk자택주소"
        Me.Chk자택주소.Size = New System.Drawing.Size(72, 16)
        Me.Chk자택주소.TabIndex = 16
        Me.Chk자택주소.Text = "자택주소"
        Me.Chk자택주소.UseVisualStyleBackColor = True
        '
        'Chk메모
        '
        Me.Chk메모.AutoSize = True
        Me.Chk메모.Location = New System.Drawing.Point(176, 104)
        Me.Chk메모.Name = "Chk메모"
        Me.Chk메모.Size = New System.Drawing.Size(48, 16)
        Me.Chk메모.TabIndex = 15
        Me.Chk메모.Text = "메모"
        Me.Chk메모.UseVisualStyleBackColor = True
        '
        'Chk사용자1
        '
        Me.Chk사용자1.AutoSize = True
        Me.Chk사용자1.Location = New System.Drawing.Point(176, 124)
        Me.Chk사용자1.Name = "Chk사용자1"
        Me.Chk사용자1.Size = New System.Drawing.Size(66, 16)
        Me.Chk사용자1.TabIndex = 14
        Me.Chk사용자1.Text = "사용자1"
        Me.Chk사용자1.UseVisualStyleBackColor = True
        '
        'Chk사용자2
        '
        Me.Chk사용자2.AutoSize = True
        Me.Chk사용자2.Location = New System.Drawing.Point(176, 144)
        Me.Chk사용자2.Name = "Chk사용자2"
        Me.Chk사용자2.Size = New System.Drawing.Size(66, 16)
        Me.Chk사용자2.TabIndex = 13
        Me.Chk사용자2.Text = "사용자2"
        Me.Chk사용자2.UseVisualStyleBackColor = True
        '
        'Chk사용자3
        '
        Me.Chk사용자3.AutoSize = True
        Me.Chk사용자3.Location = New System.Drawing.Point(176, 164)
        Me.Chk사용자3.Name = "Chk사용자3"
        Me.Chk사용자3.Size = New System.Drawing.Size(66, 16)
        Me.Chk사용자3.TabIndex = 12
        Me.Chk사용자3.Text = "사용자3"
        Me.Chk사용자3.UseVisualStyleBackColor = True
        '
        'Chk사용자4
        '
        Me.Chk사용자4.AutoSize = True
        Me.Chk사용자4.Location = New System.Drawing.Point(176, 184)
        Me.Chk사용자4.Name = "Chk사용자4"
        Me.Chk사용자4.Size = New System.Drawing.Size(66, 16)
        Me.Chk사용자4.TabIndex = 11
        Me.Chk사용자4.Text = "사용자4"
        Me.Chk사용자4.UseVisualStyleBackColor = True
        '
        'Chk사용자5
        '
        Me.Chk사용자5.AutoSize = True
        Me.Chk사용자5.Location = New System.Drawing.Point(176, 204)
        Me.Chk사용자5.Name = "Chk사용자5"
        Me.Chk사용자5.Size = New System.Drawing.Size(66, 16)
        Me.Chk사용자5.TabIndex = 10
        Me.Chk사용자5.Text = "사용자5"
        Me.Chk사용자5.UseVisualStyleBackColor = True
        '
        'Chk사용자6
        '
        Me.Chk사용자6.AutoSize = True
        Me.Chk사용자6.Location = New System.Drawing.Point(176, 224)
        Me.Chk사용자6.Name = "Chk사용자6"
        Me.Chk사용자6.Size = New System.Drawing.Size(66, 16)
        Me.Chk사용자6.TabIndex = 9
        Me.Chk사용자6.Text = "사용자6"
        Me.Chk사용자6.UseVisualStyleBackColor = True
        Me.Chk사용자6.Visible = False
        '
        'Chk입력일
        '
        Me.Chk입력일.AutoSize = True
        Me.Chk입력일.Location = New System.Drawing.Point(176, 244)
        Me.Chk입력일.Name = "Chk입력일"
        Me.Chk입력일.Size = New System.Drawing.Size(60, 16)
        Me.Chk입력일.TabIndex = 8
        Me.Chk입력일.Text = "입력일"
        Me.Chk입력일.UseVisualStyleBackColor = True
        '
        'Chk수정일
        '
        Me.Chk수정일.AutoSize = True
        Me.Chk수정일.Location = New System.Drawing.Point(176, 264)
        Me.Chk수정일.Name = "Chk수정일"
        Me.Chk수정일.Size = New System.Drawing.Size(60, 16)
        Me.Chk수정일.TabIndex = 7
        Me.Chk수정일.Text = "수정일"
        Me.Chk수정일.UseVisualStyleBackColor = True
        '
        'Chk그룹
        '
        Me.Chk그룹.AutoSize = True
        Me.Chk그룹.Location = New System.Drawing.Point(16, 28)
        Me.Chk그룹.Name = "Chk그룹"
        Me.Chk그룹.Size = New System.Drawing.Size(48, 16)
        Me.Chk그룹.TabIndex = 6
        Me.Chk그룹.Text = "그룹"
        Me.Chk그룹.UseVisualStyleBackColor = True
        '
        'frmJusoExcelEx
        '
        Me.AcceptButton = Me.btn출력
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(459, 545)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn출력)
        Me.Name = "frmJusoExcelEx"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "엑셀로 내보내기"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
    Friend WithEvents btn출력 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn선택영역출력 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn그룹별출력 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents Chk휴대폰 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk팩스 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk홈페이지 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk이메일 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk생일 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk기념일 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk회사우편 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk회사주소 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk자택우편 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk자택주소 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk메모 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk사용자1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk사용자2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk사용자3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk사용자4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk사용자5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk사용자6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk입력일 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk수정일 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk그룹 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk성명 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk직책 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk회사명 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk부서 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk회사전화 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk자택전화 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn성명정렬 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn그룹정렬 As System.Windows.Forms.RadioButton
    Friend WithEvents btn전체해제 As System.Windows.Forms.Button
    Friend WithEvents btn전체선택 As System.Windows.Forms.Button
End Class
