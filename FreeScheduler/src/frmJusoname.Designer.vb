Partial Class frmJusoname
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk테두리 = New System.Windows.Forms.CheckBox()
        Me.btn적용 = New System.Windows.Forms.Button()
        Me.btn초기화 = New System.Windows.Forms.Button()
        Me.btn이동적용 = New System.Windows.Forms.Button()
        Me.btn위치초기화 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn글자사용자6 = New System.Windows.Forms.Button()
        Me.btn배경사용자6 = New System.Windows.Forms.Button()
        Me.btn글자사용자5 = New System.Windows.Forms.Button()
        Me.btn배경사용자5 = New System.Windows.Forms.Button()
        Me.btn글자사용자4 = New System.Windows.Forms.Button()
        Me.btn배경사용자4 = New System.Windows.Forms.Button()
        Me.btn글자사용자3 = New System.Windows.Forms.Button()
        Me.btn배경사용자3 = New System.Windows.Forms.Button()
        Me.btn글자사용자2 = New System.Windows.Forms.Button()
        Me.btn배경사용자2 = New System.Windows.Forms.Button()
        Me.btn글자사용자1 = New System.Windows.Forms.Button()
        Me.btn배경사용자1 = New System.Windows.Forms.Button()
        Me.btn글자라벨인쇄 = New System.Windows.Forms.Button()
        Me.btn배경라벨인쇄 = New System.Windows.Forms.Button()
        Me.btn글자회사주소 = New System.Windows.Forms.Button()
        Me.btn배경회사주소 = New System.Windows.Forms.Button()
        Me.btn글자회사우편 = New System.Windows.Forms.Button()
        Me.btn배경회사우편 = New System.Windows.Forms.Button()
        Me.btn글자자택주소 = New System.Windows.Forms.Button()
        Me.btn배경자택주소 = New System.Windows.Forms.Button()
        Me.btn글자자택우편 = New System.Windows.Forms.Button()
        Me.btn배경자택우편 = New System.Windows.Forms.Button()
        Me.btn글자기념일 = New System.Windows.Forms.Button()
        Me.btn배경기념일 = New System.Windows.Forms.Button()
        Me.txt자택주소 = New System.Windows.Forms.TextBox()
        Me.txt회사우편 = New System.Windows.Forms.TextBox()
        Me.txt회사주소 = New System.Windows.Forms.TextBox()
        Me.txt라벨인쇄 = New System.Windows.Forms.TextBox()
        Me.txt사용자1 = New System.Windows.Forms.TextBox()
        Me.txt사용자2 = New System.Windows.Forms.TextBox()
        Me.txt사용자3 = New System.Windows.Forms.TextBox()
        Me.txt사용자4 = New System.Windows.Forms.TextBox()
        Me.txt사용자5 = New System.Windows.Forms.TextBox()
        Me.txt사용자6 = New System.Windows.Forms.TextBox()
        Me.btn글자생일 = New System.Windows.Forms.Button()
        Me.btn배경생일 = New System.Windows.Forms.Button()
        Me.btn글자이메일 = New System.Windows.Forms.Button()
        Me.btn배경이메일 = New System.Windows.Forms.Button()
        Me.btn글자홈페이지 = New System.Windows.Forms.Button()
        Me.btn배경홈페이지 = New System.Windows.Forms.Button()
        Me.btn글자팩스 = New System.Windows.Forms.Button()
        Me.btn배경팩스 = New System.Windows.Forms.Button()
        Me.btn글자휴대폰 = New System.Windows.Forms.Button()
        Me.btn배경휴대폰 = New System.Windows.Forms.Button()
        Me.btn글자자택전화 = New System.Windows.Forms.Button()
        Me.btn배경자택전화 = New System.Windows.Forms.Button()
        Me.btn글자회사전화 = New System.Windows.Forms.Button()
        Me.btn배경회사전화 = New System.Windows.Forms.Button()
        Me.btn글자부서 = New System.Windows.Forms.Button()
        Me.btn배경부서 = New System.Windows.Forms.Button()
        Me.btn글자회사명 = New System.Windows.Forms.Button()
        Me.btn배경회사명 = New System.Windows.Forms.Button()
        Me.btn글자직책 = New System.Windows.Forms.Button()
        Me.btn배경직책 = New System.Windows.Forms.Button()
        Me.btn글자성명 = New System.Windows.Forms.Button()
        Me.btn배경성명 = New System.Windows.Forms.Button()
        Me.btn글자그룹 = New System.Windows.Forms.Button()
        Me.btn배경그룹 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt성명 = New System.Windows.Forms.TextBox()
        Me.txt직책 = New System.Windows.Forms.TextBox()
        Me.txt회사명 = New System.Windows.Forms.TextBox()
        Me.txt부서 = New System.Windows.Forms.TextBox()
        Me.txt회사전화 = New System.Windows.Forms.TextBox()
        Me.txt자택전화 = New System.Windows.Forms.TextBox()
        Me.txt휴대폰 = New System.Windows.Forms.TextBox()
        Me.txt팩스 = New System.Windows.Forms.TextBox()
        Me.txt홈페이지 = New System.Windows.Forms.TextBox()
        Me.txt이메일 = New System.Windows.Forms.TextBox()
        Me.txt생일 = New System.Windows.Forms.TextBox()
        Me.txt그룹 = New System.Windows.Forms.TextBox()
        Me.lbl사용자4 = New System.Windows.Forms.Label()
        Me.lbl사용자6 = New System.Windows.Forms.Label()
        Me.lbl사용자5 = New System.Windows.Forms.Label()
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
        Me.Lbl회사우편 = New System.Windows.Forms.Label()
        Me.Lbl회사주소 = New System.Windows.Forms.Label()
        Me.lbl사용자2 = New System.Windows.Forms.Label()
        Me.lbl라벨인쇄 = New System.Windows.Forms.Label()
        Me.lbl사용자1 = New System.Windows.Forms.Label()
        Me.lbl사용자3 = New System.Windows.Forms.Label()
        Me.Lbl그룹 = New System.Windows.Forms.Label()
        Me.lbl자택주소 = New System.Windows.Forms.Label()
        Me.txt기념일 = New System.Windows.Forms.TextBox()
        Me.Lbl기념일 = New System.Windows.Forms.Label()
        Me.lbl자택우편 = New System.Windows.Forms.Label()
        Me.txt자택우편 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn이동확인 = New System.Windows.Forms.Button()
        Me.btn이동닫기 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lbl이동사용자6 = New System.Windows.Forms.Label()
        Me.Lbl이동사용자4 = New System.Windows.Forms.Label()
        Me.Lbl이동사용자2 = New System.Windows.Forms.Label()
        Me.Lbl이동기념일 = New System.Windows.Forms.Label()
        Me.Lbl이동팩스 = New System.Windows.Forms.Label()
        Me.Lbl이동자택전화 = New System.Windows.Forms.Label()
        Me.Lbl이동사용자5 = New System.Windows.Forms.Label()
        Me.Lbl이동사용자3 = New System.Windows.Forms.Label()
        Me.Lbl이동사용자1 = New System.Windows.Forms.Label()
        Me.Lbl이동라벨인쇄 = New System.Windows.Forms.Label()
        Me.Lbl이동주소b = New System.Windows.Forms.Label()
        Me.Lbl이동주소a = New System.Windows.Forms.Label()
        Me.Lbl이동우편 = New System.Windows.Forms.Label()
        Me.Lbl이동생일 = New System.Windows.Forms.Label()
        Me.Lbl이동이메일 = New System.Windows.Forms.Label()
        Me.Lbl이동홈페이지 = New System.Windows.Forms.Label()
        Me.Lbl이동휴대폰 = New System.Windows.Forms.Label()
        Me.Lbl이동회사전화 = New System.Windows.Forms.Label()
        Me.Lbl이동부서 = New System.Windows.Forms.Label()
        Me.Lbl이동회사명 = New System.Windows.Forms.Label()
        Me.Lbl이동직책 = New System.Windows.Forms.Label()
        Me.Lbl이동성명 = New System.Windows.Forms.Label()
        Me.Lbl이동그룹 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lbl9_1 = New System.Windows.Forms.Label()
        Me.lbl8_1 = New System.Windows.Forms.Label()
        Me.lbl7_1 = New System.Windows.Forms.Label()
        Me.lbl6_1 = New System.Windows.Forms.Label()
        Me.lbl5_1 = New System.Windows.Forms.Label()
        Me.lbl4_1 = New System.Windows.Forms.Label()
        Me.lbl3_1 = New System.Windows.Forms.Label()
        Me.lbl2_1 = New System.Windows.Forms.Label()
        Me.lbl1_1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmb주소b = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chk짧게사용자6 = New System.Windows.Forms.CheckBox()
        Me.cmb사용자6 = New System.Windows.Forms.ComboBox()
        Me.chk짧게이메일 = New System.Windows.Forms.CheckBox()
        Me.cmb이메일 = New System.Windows.Forms.ComboBox()
        Me.chk짧게사용자5 = New System.Windows.Forms.CheckBox()
        Me.cmb사용자5 = New System.Windows.Forms.ComboBox()
        Me.chk짧게홈페이지 = New System.Windows.Forms.CheckBox()
        Me.cmb홈페이지 = New System.Windows.Forms.ComboBox()
        Me.chk짧게사용자4 = New System.Windows.Forms.CheckBox()
        Me.cmb사용자4 = New System.Windows.Forms.ComboBox()
        Me.chk짧게팩스 = New System.Windows.Forms.CheckBox()
        Me.cmb팩스 = New System.Windows.Forms.ComboBox()
        Me.chk짧게사용자3 = New System.Windows.Forms.CheckBox()
        Me.cmb사용자3 = New System.Windows.Forms.ComboBox()
        Me.chk짧게휴대폰 = New System.Windows.Forms.CheckBox()
        Me.cmb휴대폰 = New System.Windows.Forms.ComboBox()
        Me.chk짧게사용자2 = New System.Windows.Forms.CheckBox()
        Me.cmb사용자2 = New System.Windows.Forms.ComboBox()
        Me.chk짧게자택전화 = New System.Windows.Forms.CheckBox()
        Me.cmb자택전화 = New System.Windows.Forms.ComboBox()
        Me.chk짧게사용자1 = New System.Windows.Forms.CheckBox()
        Me.cmb사용자1 = New System.Windows.Forms.ComboBox()
        Me.chk짧게회사전화 = New System.Windows.Forms.CheckBox()
        Me.cmb회사전화 = New System.Windows.Forms.ComboBox()
        Me.chk짧게라벨인쇄 = New System.Windows.Forms.CheckBox()
        Me.cmb라벨인쇄 = New System.Windows.Forms.ComboBox()
        Me.chk짧게부서 = New System.Windows.Forms.CheckBox()
        Me.cmb부서 = New System.Windows.Forms.ComboBox()
        Me.chk짧게주소 = New System.Windows.Forms.CheckBox()
        Me.cmb주소 = New System.Windows.Forms.ComboBox()
        Me.chk짧게회사명 = New System.Windows.Forms.CheckBox()
        Me.cmb회사명 = New System.Windows.Forms.ComboBox()
        Me.chk짧게우편 = New System.Windows.Forms.CheckBox()
        Me.cmb우편 = New System.Windows.Forms.ComboBox()
        Me.chk짧게직책 = New System.Windows.Forms.CheckBox()
        Me.cmb직책 = New System.Windows.Forms.ComboBox()
        Me.chk짧게기념일 = New System.Windows.Forms.CheckBox()
        Me.cmb기념일 = New System.Windows.Forms.ComboBox()
        Me.chk짧게성명 = New System.Windows.Forms.CheckBox()
        Me.cmb성명 = New System.Windows.Forms.ComboBox()
        Me.chk짧게생일 = New System.Windows.Forms.CheckBox()
        Me.cmb생일 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chk짧게그룹 = New System.Windows.Forms.CheckBox()
        Me.cmb그룹 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl이동사용자52 = New System.Windows.Forms.Label()
        Me.lbl이동사용자62 = New System.Windows.Forms.Label()
        Me.lbl이동사용자32 = New System.Windows.Forms.Label()
        Me.lbl이동팩스2 = New System.Windows.Forms.Label()
        Me.lbl이동자택전화2 = New System.Windows.Forms.Label()
        Me.lbl이동성명2 = New System.Windows.Forms.Label()
        Me.lbl이동직책2 = New System.Windows.Forms.Label()
        Me.lbl이동회사명2 = New System.Windows.Forms.Label()
        Me.lbl이동부서2 = New System.Windows.Forms.Label()
        Me.lbl이동회사전화2 = New System.Windows.Forms.Label()
        Me.lbl이동휴대폰2 = New System.Windows.Forms.Label()
        Me.lbl이동홈페이지2 = New System.Windows.Forms.Label()
        Me.lbl이동이메일2 = New System.Windows.Forms.Label()
        Me.lbl이동생일2 = New System.Windows.Forms.Label()
        Me.lbl이동우편2 = New System.Windows.Forms.Label()
        Me.lbl이동주소2 = New System.Windows.Forms.Label()
        Me.lbl이동사용자42 = New System.Windows.Forms.Label()
        Me.lbl이동라벨인쇄2 = New System.Windows.Forms.Label()
        Me.lbl이동사용자12 = New System.Windows.Forms.Label()
        Me.lbl이동사용자22 = New System.Windows.Forms.Label()
        Me.lbl이동그룹2 = New System.Windows.Forms.Label()
        Me.lbl이동기념일2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk테두리
        '
        Me.chk테두리.AutoSize = True
        Me.chk테두리.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk테두리.Location = New System.Drawing.Point(70, 396)
        Me.chk테두리.Name = "chk테두리"
        Me.chk테두리.Size = New System.Drawing.Size(T_7, 16)
        Me.chk테두리.TabIndex = T_14
        Me.chk테두리.Text = "박스 테두리선 보이기"
        Me.ToolTip1.SetToolTip(Me.chk테두리, "항목의 박스 테두리선을 보여줄지 여부")
        Me.chk테두리.UseVisualStyleBackColor = False
        '
        'btn적용
        '
        Me.btn적용.Location = New System.Drawing.Point(490, 436)
        Me.btn적용.Name = "btn적용"
        Me.btn적용.Size = New System.Drawing.Size(95, 24)
        Me.btn적용.TabIndex = 279
        Me.btn적용.Text = "적용(&A)"
        Me.btn적용.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn적용, "최초 설정값으로 돌아갑니다.")
        Me.btn적용.UseVisualStyleBackColor = True
        '
        'btn초기화
        '
        Me.btn초기화.Location = New System.Drawing.Point(86, 436)
        Me.btn초기화.Name = "btn초기화"
        Me.btn초기화.Size = New System.Drawing.Size(95, 24)
        Me.btn초기화.TabIndex = 278
        Me.btn초기화.Text = "초기화(&L)"
        Me.btn초기화.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn초기화, "최초 설정값으로 돌아갑니다.")
        Me.btn초기화.UseVisualStyleBackColor = True
        '
        'btn이동적용
        '
        Me.btn이동적용.Location = New System.Drawing.Point(673, 407)
        Me.btn이동적용.Name = "btn이동적용"
        Me.btn이동적용.Size = New System.Drawing.Size(75, 24)
        Me.btn이동적용.TabIndex = 282
        Me.btn이동적용.Text = "적용(&A)"
        Me.btn이동적용.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn이동적용, "최초 설정값으로 돌아갑니다.")
        Me.btn이동적용.UseVisualStyleBackColor = True
        '
        'btn위치초기화
        '
        Me.btn위치초기화.Location = New System.Drawing.Point(336, 407)
        Me.btn위치초기화.Name = "btn위치초기화"
        Me.btn위치초기화.Size = New System.Drawing.Size(75, 24)
        Me.btn위치초기화.TabIndex = 283
        Me.btn위치초기화.Text = "초기화(&L)"
        Me.btn위치초기화.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn위치초기화, "최초 설정값으로 돌아갑니다.")
        Me.btn위치초기화.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.chk테두리)
        Me.Panel1.Controls.Add(Me.btn적용)
        Me.Panel1.Controls.Add(Me.btn초기화)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.btn글자사용자6)
        Me.Panel1.Controls.Add(Me.btn배경사용자6)
        Me.Panel1.Controls.Add(Me.btn글자사용자5)
        Me.Panel1.Controls.Add(Me.btn배경사용자5)
        Me.Panel1.Controls.Add(Me.btn글자사용자4)
        Me.Panel1.Controls.Add(Me.btn배경사용자4)
        Me.Panel1.Controls.Add(Me.btn글자사용자3)
        Me.Panel1.Controls.Add(Me.btn배경사용자3)
        Me.Panel1.Controls.Add(Me.btn글자사용자2)
        Me.Panel1.Controls.Add(Me.btn배경사용자2)
        Me.Panel1.Controls.Add(Me.btn글자사용자1)
        Me.Panel1.Controls.Add(Me.btn배경사용자1)
        Me.Panel1.Controls.Add(Me.btn글자라벨인쇄)
        Me.Panel1.Controls.Add(Me.btn배경라벨인쇄)
        Me.Panel1.Controls.Add(Me.btn글자회사주소)
        Me.Panel1.Controls.Add(Me.btn배경회사주소)
        Me.Panel1.Controls.Add(Me.btn글자회사우편)
        Me.Panel1.Controls.Add(Me.btn배경회사우편)
        Me.Panel1.Controls.Add(Me.btn글자자택주소)
        Me.Panel1.Controls.Add(Me.btn배경자택주소)
        Me.Panel1.Controls.Add(Me.btn글자자택우편)
        Me.Panel1.Controls.Add(Me.btn배경자택우편)
        Me.Panel1.Controls.Add(Me.btn글자기념일)
        Me.Panel1.Controls.Add(Me.btn배경기념일)
        Me.Panel1.Controls.Add(Me.txt자택주소)
        Me.Panel1.Controls.Add(Me.txt회사우편)
        Me.Panel1.Controls.Add(Me.txt회사주소)
        Me.Panel1.Controls.Add(Me.txt라벨인쇄)
        Me.Panel1.Controls.Add(Me.txt사용자1)
        Me.Panel1.Controls.Add(Me.txt사용자2)
        Me.Panel1.Controls.Add(Me.txt사용자3)
        Me.Panel1.Controls.Add(Me.txt사용자4)
        Me.Panel1.Controls.Add(Me.txt사용자5)
        Me.Panel1.Controls.Add(Me.txt사용자6)
        Me.Panel1.Controls.Add(Me.btn글자생일)
        Me.Panel1.Controls.Add(Me.btn배경생일)
        Me.Panel1.Controls.Add(Me.btn글자이메일)
        Me.Panel1.Controls.Add(Me.btn배경이메일)
        Me.Panel1.Controls.Add(Me.btn글자홈페이지)
        Me.Panel1.Controls.Add(Me.btn배경홈페이지)
        Me.Panel1.Controls.Add(Me.btn글자팩스)
        Me.Panel1.Controls.Add(Me.btn배경팩스)
        Me.Panel1.Controls.Add(Me.btn글자휴대폰)
        Me.Panel1.Controls.Add(Me.btn배경휴대폰)
        Me.Panel1.Controls.Add(Me.btn글자자택전화)
        Me.Panel1.Controls.Add(Me.btn배경자택전화)
        Me.Panel1.Controls.Add(Me.btn글자회사전화)
        Me.Panel1.Controls.Add(Me.btn배경회사전화)
        Me.Panel1.Controls.Add(Me.btn글자부서)
        Me.Panel1.Controls.Add(Me.btn배경부서)
        Me.Panel1.Controls.Add(Me.btn글자회사명)
        Me.Panel1.Controls.Add(Me.btn배경회사명)
        Me.Panel1.Controls.Add(Me.btn글자직책)
        Me.Panel1.Controls.Add(Me.btn배경직책)
        Me.Panel1.Controls.Add(Me.btn글자성명)
        Me.Panel1.Controls.Add(Me.btn배경성명)
        Me.Panel1.Controls.Add(Me.btn글자그룹)
        Me.Panel1.Controls.Add(Me.btn배경그룹)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txt성명)
        Me.Panel1.Controls.Add(Me.txt직책)
        Me.Panel1.Controls.Add(Me.txt회사명)
        Me.Panel1.Controls.Add(Me.txt부서)
        Me.Panel1.Controls.Add(Me.txt회사전화)
        Me.Panel1.Controls.Add(Me.txt자택전화)
        Me.Panel1.Controls.Add(Me.txt휴대폰)
        Me.Panel1.Controls.Add(Me.txt팩스)
        Me.Panel1.Controls.Add(Me.txt홈페이지)
        Me.Panel1.Controls.Add(Me.txt이메일)
        Me.Panel1.Controls.Add(Me.txt생일)
        Me.Panel1.Controls.Add(Me.txt그룹)
        Me.Panel1.Controls.Add(Me.lbl사용자4)
        Me.Panel1.Controls.Add(Me.lbl사용자6)
        Me.Panel1.Controls.Add(Me.lbl사용자5)
        Me.Panel1.Controls.Add(Me.Lbl팩스)
        Me.Panel1.Controls.Add(Me.Lbl자택전화)
        Me.Panel1.Controls.Add(Me.Lbl성명)
        Me.Panel1.Controls.Add(Me.Lbl직책)
        Me.Panel1.Controls.Add(Me.Lbl회사명)
        Me.Panel1.Controls.Add(Me.Lbl부서)
        Me.Panel1.Controls.Add(Me.Lbl회사전화)
        Me.Panel1.Controls.Add(Me.Lbl휴대폰)
        Me.Panel1.Controls.Add(Me.Lbl홈페이지)
        Me.Panel1.Controls.Add(Me.Lbl이메일)
        Me.Panel1.Controls.Add(Me.Lbl생일)
        Me.Panel1.Controls.Add(Me.Lbl회사우편)
        Me.Panel1.Controls.Add(Me.Lbl회사주소)
        Me.Panel1.Controls.Add(Me.lbl사용자2)
        Me.Panel1.Controls.Add(Me.lbl라벨인쇄)
        Me.Panel1.Controls.Add(Me.lbl사용자1)
        Me.Panel1.Controls.Add(Me.lbl사용자3)
        Me.Panel1.Controls.Add(Me.Lbl그룹)
        Me.Panel1.Controls.Add(Me.lbl자택주소)
        Me.Panel1.Controls.Add(Me.txt기념일)
        Me.Panel1.Controls.Add(Me.Lbl기념일)
        Me.Panel1.Controls.Add(Me.lbl자택우편)
        Me.Panel1.Controls.Add(Me.txt자택우편)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(650, 477)
        Me.Panel1.TabIndex = 171
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(282, 436)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 24)
        Me.btnSave.TabIndex = 277
        Me.btnSave.Text = "확인(&O)"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(386, 436)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 24)
        Me.btnClose.TabIndex = 276
        Me.btnClose.Text = "닫기"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkBlue
        Me.Label8.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(T_8, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(285, 24)
        Me.Label8.TabIndex = 275
        Me.Label8.Text = "주소록 항목 이름 및 색깔 변경"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn글자사용자6
        '
        Me.btn글자사용자6.Location = New System.Drawing.Point(561, 369)
        Me.btn글자사용자6.Name = "btn글자사용자6"
        Me.btn글자사용자6.Size = New System.Drawing.Size(24, 21)
        Me.btn글자사용자6.TabIndex = 274
        Me.btn글자사용자6.UseVisualStyleBackColor = True
        '
        'btn배경사용자6
        '
        Me.btn배경사용자6.Location = New System.Drawing.Point(530, 369)
        Me.btn배경사용자6.Name = "btn배경사용자6"
        Me.btn배경사용자6.Size = New System.Drawing.Size(24, 21)
        Me.btn배경사용자6.TabIndex = 273
        Me.btn배경사용자6.UseVisualStyleBackColor = True
        '
        'btn글자사용자5
        '
        Me.btn글자사용자5.Location = New System.Drawing.Point(561, 343)
        Me.btn글자사용자5.Name = "btn글자사용자5"
        Me.btn글자사용자5.Size = New System.Drawing.Size(24, 21)
        Me.btn글자사용자5.TabIndex = 272
        Me.btn글자사용자5.UseVisualStyleBackColor = True
        '
        'btn배경사용자5
        '
        Me.btn배경사용자5.Location = New System.Drawing.Point(530, 343)
        Me.btn배경사용자5.Name = "btn배경사용자5"
        Me.btn배경사용자5.Size = New System.Drawing.Size(24, 21)
        Me.btn배경사용자5.TabIndex = 271
        Me.btn배경사용자5.UseVisualStyleBackColor = True
        '
        'btn글자사용자4
        '
        Me.btn글자사용자4.Location = New System.Drawing.Point(561, 317)
        Me.btn글자사용자4.Name = "btn글자사용자4"
        Me.btn글자사용자4.Size = New System.Drawing.Size(24, 21)
        Me.btn글자사용자4.TabIndex = 270
        Me.btn글자사용자4.UseVisualStyleBackColor = True
        '
        'btn배경사용자4
        '
        Me.btn배경사용자4.Location = New System.Drawing.Point(530, 317)
        Me.btn배경사용자4.Name = "btn배경사용자4"
        Me.btn배경사용자4.Size = New System.Drawing.Size(24, 21)
        Me.btn배경사용자4.TabIndex = 269
        Me.btn배경사용자4.UseVisualStyleBackColor = True
        '
        'btn글자사용자3
        '
        Me.btn글자사용자3.Location = New System.Drawing.Point(561, 290)
        Me.btn글자사용자3.Name = "btn글자사용자3"
        Me.btn글자사용자3.Size = New System.Drawing.Size(24, 21)
        Me.btn글자사용자3.TabIndex = 268
        Me.btn글자사용자3.UseVisualStyleBackColor = True
        '
        'btn배경사용자3
        '
        Me.btn배경사용자3.Location = New System.Drawing.Point(530, 290)
        Me.btn배경사용자3.Name = "btn배경사용자3"
        Me.btn배경사용자3.Size = New System.Drawing.Size(24, 21)
        Me.btn배경사용자3.TabIndex = W_2
        Me.btn배경사용자3.UseVisualStyleBackColor = True
        '
        'btn글자사용자2
        '
        Me.btn글자사용자2.Location = New System.Drawing.Point(561, 264)
        Me.btn글자사용자2.Name = "btn글자사용자2"
        Me.btn글자사용자2.Size = New System.Drawing.Size(24, 21)
        Me.btn글자사용자2.TabIndex = 266
        Me.btn글자사용자2.UseVisualStyleBackColor = True
        '
        'btn배경사용자2
        '
        Me.btn배경사용자2.Location = New System.Drawing.Point(530, 264)
        Me.btn배경사용자2.Name = "btn배경사용자2"
        Me.btn배경사용자2.Size = New System.Drawing.Size(24, 21)
        Me.btn배경사용자2.TabIndex = 265
        Me.btn배경사용자2.UseVisualStyleBackColor = True
        '
        'btn글자사용자1
        '
        Me.btn글자사용자1.Location = New System.Drawing.Point(561, 238)
        Me.btn글자사용자1.Name = "btn글자사용자1"
        Me.btn글자사용자1.Size = New System.Drawing.Size(24, 21)
        Me.btn글자사용자1.TabIndex = 264
        Me.btn글자사용자1.UseVisualStyleBackColor = True
        '
        'btn배경사용자1
        '
        Me.btn배경사용자1.Location = New System.Drawing.Point(530, 238)
        Me.btn배경사용자1.Name = "btn배경사용자1"
        Me.btn배경사용자1.Size = New System.Drawing.Size(24, 21)
        Me.btn배경사용자1.TabIndex = 263
        Me.btn배경사용자1.UseVisualStyleBackColor = True
        '
        'btn글자라벨인쇄
        '
        Me.btn글자라벨인쇄.Location = New System.Drawing.Point(561, 212)
        Me.btn글자라벨인쇄.Name = "btn글자라벨인쇄"
        Me.btn글자라벨인쇄.Size = New System.Drawing.Size(24, 21)
        Me.btn글자라벨인쇄.TabIndex = 262
        Me.btn글자라벨인쇄.UseVisualStyleBackColor = True
        '
        'btn배경라벨인쇄
        '
        Me.btn배경라벨인쇄.Location = New System.Drawing.Point(530, 212)
        Me.btn배경라벨인쇄.Name = "btn배경라벨인쇄"
        Me.btn배경라벨인쇄.Size = New System.Drawing.Size(24, 21)
        Me.btn배경라벨인쇄.TabIndex = 261
        Me.btn배경라벨인쇄.UseVisualStyleBackColor = True
        '
        'btn글자회사주소
        '
        Me.btn글자회사주소.Location = New System.Drawing.Point(561, 186)
        Me.btn글자회사주소.Name = "btn글자회사주소"
        Me.btn글자회사주소.Size = New System.Drawing.Size(24, 21)
        Me.btn글자회사주소.TabIndex = T_13
        Me.btn글자회사주소.UseVisualStyleBackColor = True
        '
        'btn배경회사주소
        '
        Me.btn배경회사주소.Location = New System.Drawing.Point(530, 186)
        Me.btn배경회사주소.Name = "btn배경회사주소"
        Me.btn배경회사주소.Size = New System.Drawing.Size(24, 21)
        Me.btn배경회사주소.TabIndex = 259
        Me.btn배경회사주소.UseVisualStyleBackColor = True
        '
        'btn글자회사우편
        '
        Me.btn글자회사우편.Location = New System.Drawing.Point(561, 161)
        Me.btn글자회사우편.Name = "btn글자회사우편"
        Me.btn글자회사우편.Size = New System.Drawing.Size(24, 21)
        Me.btn글자회사우편.TabIndex = 258
        Me.btn글자회사우편.UseVisualStyleBackColor = True
        '
        'btn배경회사우편
        '
        Me.btn배경회사우편.Location = New System.Drawing.Point(530, 161)
        Me.btn배경회사우편.Name = "btn배경회사우편"
        Me.btn배경회사우편.Size = New System.Drawing.Size(24, 21)
        Me.btn배경회사우편.TabIndex = 257
        Me.btn배경회사우편.UseVisualStyleBackColor = True
        '
        'btn글자자택주소
        '
        Me.btn글자자택주소.Location = New System.Drawing.Point(561, 135)
        Me.btn글자자택주소.Name = "btn글자자택주소"
        Me.btn글자자택주소.Size = New System.Drawing.Size(24, 21)
        Me.btn글자자택주소.TabIndex = 256
        Me.btn글자자택주소.UseVisualStyleBackColor = True
        '
        'btn배경자택주소
        '
        Me.btn배경자택주소.Location = New System.Drawing.Point(530, 135)
        Me.btn배경자택주소.Name = "btn배경자택주소"
        Me.btn배경자택주소.Size = New System.Drawing.Size(24, 21)
        Me.btn배경자택주소.TabIndex = 255
        Me.btn배경자택주소.UseVisualStyleBackColor = True
        '
        'btn글자자택우편
        '
        Me.btn글자자택우편.Location = New System.Drawing.Point(561, 108)
        Me.btn글자자택우편.Name = "btn글자자택우편"
        Me.btn글자자택우편.Size = New System.Drawing.Size(24, 21)
        Me.btn글자자택우편.TabIndex = 254
        Me.btn글자자택우편.UseVisualStyleBackColor = True
        '
        'btn배경자택우편
        '
        Me.btn배경자택우편.Location = New System.Drawing.Point(530, 108)
        Me.btn배경자택우편.Name = "btn배경자택우편"
        Me.btn배경자택우편.Size = New System.Drawing.Size(24, 21)
        Me.btn배경자택우편.TabIndex = 253
        Me.btn배경자택우편.UseVisualStyleBackColor = True
        '
        'btn글자기념일
        '
        Me.btn글자기념일.Location = New System.Drawing.Point(561, 81)
        Me.btn글자기념일.Name = "btn글자기념일"
        Me.btn글자기념일.Size = New System.Drawing.Size(24, 21)
        Me.btn글자기념일.TabIndex = 252
        Me.btn글자기념일.UseVisualStyleBackColor = True
        '
        'btn배경기념일
        '
        Me.btn배경기념일.Location = New System.Drawing.Point(530, 81)
        Me.btn배경기념일.Name = "btn배경기념일"
        Me.btn배경기념일.Size = New System.Drawing.Size(24, 21)
        Me.btn배경기념일.TabIndex = 251
        Me.btn배경기념일.UseVisualStyleBackColor = True
        '
        'txt자택주소
        '
        Me.txt자택주소.Location = New System.Drawing.Point(458, 134)
        Me.txt자택주소.Name = "txt자택주소"
        Me.txt자택주소.Size = New System.Drawing.Size(68, 21)
        Me.txt자택주소.TabIndex = 250
        Me.txt자택주소.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt회사우편
        '
        Me.txt회사우편.Location = New System.Drawing.Point(458, T_8)
        Me.txt회사우편.Name = "txt회사우편"
        Me.txt회사우편.Size = New System.Drawing.Size(68, 21)
        Me.txt회사우편.TabIndex = 249
        Me.txt회사우편.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt회사주소
        '
        Me.txt회사주소.Location = New System.Drawing.Point(458, 186)
        Me.txt회사주소.Name = "txt회사주소"
        Me.txt회사주소.Size = New System.Drawing.Size(68, 21)
        Me.txt회사주소.TabIndex = 248
        Me.txt회사주소.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt라벨인쇄
        '
        Me.txt라벨인쇄.Location = New System.Drawing.Point(458, 212)
        Me.txt라벨인쇄.Name = "txt라벨인쇄"
        Me.txt라벨인쇄.Size = New System.Drawing.Size(68, 21)
        Me.txt라벨인쇄.TabIndex = 246
        Me.txt라벨인쇄.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt사용자1
        '
        Me.txt사용자1.Location = New System.Drawing.Point(458, 238)
        Me.txt사용자1.Name = "txt사용자1"
        Me.txt사용자1.Size = New System.Drawing.Size(68, 21)
        Me.txt사용자1.TabIndex = 245
        Me.txt사용자1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt사용자2
        '
        Me.txt사용자2.Location = New System.Drawing.Point(458, 264)
        Me.txt사용자2.Name = "txt사용자2"
        Me.txt사용자2.Size = New System.Drawing.Size(68, 21)
        Me.txt사용자2.TabIndex = 244
        Me.txt사용자2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt사용자3
        '
        Me.txt사용자3.Location = New System.Drawing.Point(458, 290)
        Me.txt사용자3.Name = "txt사용자3"
        Me.txt사용자3.Size = New System.Drawing.Size(68, 21)
        Me.txt사용자3.TabIndex = 243
        Me.txt사용자3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt사용자4
        '
        Me.txt사용자4.Location = New System.Drawing.Point(458, 316)
        Me.txt사용자4.Name = "txt사용자4"
        Me.txt사용자4.Size = New System.Drawing.Size(68, 21)
        Me.txt사용자4.TabIndex = 242
        Me.txt사용자4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt사용자5
        '
        Me.txt사용자5.Location = New System.Drawing.Point(458, 343)
        Me.txt사용자5.Name = "txt사용자5"
        Me.txt사용자5.Size = New System.Drawing.Size(68, 21)
        Me.txt사용자5.TabIndex = 241
        Me.txt사용자5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt사용자6
        '
        Me.txt사용자6.Enabled = False
        Me.txt사용자6.Location = New System.Drawing.Point(458, 368)
        Me.txt사용자6.Name = "txt사용자6"
        Me.txt사용자6.Size = New System.Drawing.Size(68, 21)
        Me.txt사용자6.TabIndex = T_12
        Me.txt사용자6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn글자생일
        '
        Me.btn글자생일.Location = New System.Drawing.Point(245, 370)
        Me.btn글자생일.Name = "btn글자생일"
        Me.btn글자생일.Size = New System.Drawing.Size(24, 21)
        Me.btn글자생일.TabIndex = 234
        Me.btn글자생일.UseVisualStyleBackColor = True
        '
        'btn배경생일
        '
        Me.btn배경생일.Location = New System.Drawing.Point(214, 370)
        Me.btn배경생일.Name = "btn배경생일"
        Me.btn배경생일.Size = New System.Drawing.Size(24, 21)
        Me.btn배경생일.TabIndex = 233
        Me.btn배경생일.UseVisualStyleBackColor = True
        '
        'btn글자이메일
        '
        Me.btn글자이메일.Location = New System.Drawing.Point(245, 344)
        Me.btn글자이메일.Name = "btn글자이메일"
        Me.btn글자이메일.Size = New System.Drawing.Size(24, 21)
        Me.btn글자이메일.TabIndex = 232
        Me.btn글자이메일.UseVisualStyleBackColor = True
        '
        'btn배경이메일
        '
        Me.btn배경이메일.Location = New System.Drawing.Point(214, 344)
        Me.btn배경이메일.Name = "btn배경이메일"
        Me.btn배경이메일.Size = New System.Drawing.Size(24, 21)
        Me.btn배경이메일.TabIndex = 231
        Me.btn배경이메일.UseVisualStyleBackColor = True
        '
        'btn글자홈페이지
        '
        Me.btn글자홈페이지.Location = New System.Drawing.Point(245, 318)
        Me.btn글자홈페이지.Name = "btn글자홈페이지"
        Me.btn글자홈페이지.Size = New System.Drawing.Size(24, 21)
        Me.btn글자홈페이지.TabIndex = 230
        Me.btn글자홈페이지.UseVisualStyleBackColor = True
        '
        'btn배경홈페이지
        '
        Me.btn배경홈페이지.Location = New System.Drawing.Point(214, 318)
        Me.btn배경홈페이지.Name = "btn배경홈페이지"
        Me.btn배경홈페이지.Size = New System.Drawing.Size(24, 21)
        Me.btn배경홈페이지.TabIndex = 229
        Me.btn배경홈페이지.UseVisualStyleBackColor = True
        '
        'btn글자팩스
        '
        Me.btn글자팩스.Location = New System.Drawing.Point(245, 291)
        Me.btn글자팩스.Name = "btn글자팩스"
        Me.btn글자팩스.Size = New System.Drawing.Size(24, 21)
        Me.btn글자팩스.TabIndex = 228
        Me.btn글자팩스.UseVisualStyleBackColor = True
        '
        'btn배경팩스
        '
        Me.btn배경팩스.Location = New System.Drawing.Point(214, 291)
        Me.btn배경팩스.Name = "btn배경팩스"
        Me.btn배경팩스.Size = New System.Drawing.Size(24, 21)
        Me.btn배경팩스.TabIndex = 227
        Me.btn배경팩스.UseVisualStyleBackColor = True
        '
        'btn글자휴대폰
        '
        Me.btn글자휴대폰.Location = New System.Drawing.Point(245, 265)
        Me.btn글자휴대폰.Name = "btn글자휴대폰"
        Me.btn글자휴대폰.Size = New System.Drawing.Size(24, 21)
        Me.btn글자휴대폰.TabIndex = 226
        Me.btn글자휴대폰.UseVisualStyleBackColor = True
        '
        'btn배경휴대폰
        '
        Me.btn배경휴대폰.Location = New System.Drawing.Point(214, 265)
        Me.btn배경휴대폰.Name = "btn배경휴대폰"
        Me.btn배경휴대폰.Size = New System.Drawing.Size(24, 21)
        Me.btn배경휴대폰.TabIndex = 225
        Me.btn배경휴대폰.UseVisualStyleBackColor = True
        '
        'btn글자자택전화
        '
        Me.btn글자자택전화.Location = New System.Drawing.Point(245, 239)
        Me.btn글자자택전화.Name = "btn글자자택전화"
        Me.btn글자자택전화.Size = New System.Drawing.Size(24, 21)
        Me.btn글자자택전화.TabIndex = 224
        Me.btn글자자택전화.UseVisualStyleBackColor = True
        '
        'btn배경자택전화
        '
        Me.btn배경자택전화.Location = New System.Drawing.Point(214, 239)
        Me.btn배경자택전화.Name = "btn배경자택전화"
        Me.btn배경자택전화.Size = New System.Drawing.Size(24, 21)
        Me.btn배경자택전화.TabIndex = 223
        Me.btn배경자택전화.UseVisualStyleBackColor = True
        '
        'btn글자회사전화
        '
        Me.btn글자회사전화.Location = New System.Drawing.Point(245, L_2)
        Me.btn글자회사전화.Name = "btn글자회사전화"
        Me.btn글자회사전화.Size = New System.Drawing.Size(24, 21)
        Me.btn글자회사전화.TabIndex = 222
        Me.btn글자회사전화.UseVisualStyleBackColor = True
        '
        'btn배경회사전화
        '
        Me.btn배경회사전화.Location = New System.Drawing.Point(214, L_2)
        Me.btn배경회사전화.Name = "btn배경회사전화"
        Me.btn배경회사전화.Size = New System.Drawing.Size(24, 21)
        Me.btn배경회사전화.TabIndex = 221
        Me.btn배경회사전화.UseVisualStyleBackColor = True
        '
        'btn글자부서
        '
        Me.btn글자부서.Location = New System.Drawing.Point(245, 187)
        Me.btn글자부서.Name = "btn글자부서"
        Me.btn글자부서.Size = New System.Drawing.Size(24, 21)
        Me.btn글자부서.TabIndex = T_11
        Me.btn글자부서.UseVisualStyleBackColor = True
        '
        'btn배경부서
        '
        Me.btn배경부서.Location = New System.Drawing.Point(214, 187)
        Me.btn배경부서.Name = "btn배경부서"
        Me.btn배경부서.Size = New System.Drawing.Size(24, 21)
        Me.btn배경부서.TabIndex = 219
        Me.btn배경부서.UseVisualStyleBackColor = True
        '
        'btn글자회사명
        '
        Me.btn글자회사명.Location = New System.Drawing.Point(245, 162)
        Me.btn글자회사명.Name = "btn글자회사명"
        Me.btn글자회사명.Size = New System.Drawing.Size(24, 21)
        Me.btn글자회사명.TabIndex = 218
        Me.btn글자회사명.UseVisualStyleBackColor = True
        '
        'btn배경회사명
        '
        Me.btn배경회사명.Location = New System.Drawing.Point(214, 162)
        Me.btn배경회사명.Name = "btn배경회사명"
        Me.btn배경회사명.Size = New System.Drawing.Size(24, 21)
        Me.btn배경회사명.TabIndex = 217
        Me.btn배경회사명.UseVisualStyleBackColor = True
        '
        'btn글자직책
        '
        Me.btn글자직책.Location = New System.Drawing.Point(245, 136)
        Me.btn글자직책.Name = "btn글자직책"
        Me.btn글자직책.Size = New System.Drawing.Size(24, 21)
        Me.btn글자직책.TabIndex = 216
        Me.btn글자직책.UseVisualStyleBackColor = True
        '
        'btn배경직책
        '
        Me.btn배경직책.Location = New System.Drawing.Point(214, 136)
        Me.btn배경직책.Name = "btn배경직책"
        Me.btn배경직책.Size = New System.Drawing.Size(24, 21)
        Me.btn배경직책.TabIndex = 215
        Me.btn배경직책.UseVisualStyleBackColor = True
        '
        'btn글자성명
        '
        Me.btn글자성명.Location = New System.Drawing.Point(245, 109)
        Me.btn글자성명.Name = "btn글자성명"
        Me.btn글자성명.Size = New System.Drawing.Size(24, 21)
        Me.btn글자성명.TabIndex = 214
        Me.btn글자성명.UseVisualStyleBackColor = True
        '
        'btn배경성명
        '
        Me.btn배경성명.Location = New System.Drawing.Point(214, 109)
        Me.btn배경성명.Name = "btn배경성명"
        Me.btn배경성명.Size = New System.Drawing.Size(24, 21)
        Me.btn배경성명.TabIndex = L_2
        Me.btn배경성명.UseVisualStyleBackColor = True
        '
        'btn글자그룹
        '
        Me.btn글자그룹.Location = New System.Drawing.Point(245, 82)
        Me.btn글자그룹.Name = "btn글자그룹"
        Me.btn글자그룹.Size = New System.Drawing.Size(24, 21)
        Me.btn글자그룹.TabIndex = 212
        Me.btn글자그룹.UseVisualStyleBackColor = True
        '
        'btn배경그룹
        '
        Me.btn배경그룹.Location = New System.Drawing.Point(214, 82)
        Me.btn배경그룹.Name = "btn배경그룹"
        Me.btn배경그룹.Size = New System.Drawing.Size(24, 21)
        Me.btn배경그룹.TabIndex = 211
        Me.btn배경그룹.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(245, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 210
        Me.Label3.Text = "글자"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(148, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 208
        Me.Label1.Text = "새이름"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(79, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 207
        Me.Label22.Text = "기존이름"
        '
        'txt성명
        '
        Me.txt성명.Location = New System.Drawing.Point(142, 109)
        Me.txt성명.Name = "txt성명"
        Me.txt성명.Size = New System.Drawing.Size(68, 21)
        Me.txt성명.TabIndex = 206
        Me.txt성명.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt직책
        '
        Me.txt직책.Location = New System.Drawing.Point(142, 135)
        Me.txt직책.Name = "txt직책"
        Me.txt직책.Size = New System.Drawing.Size(68, 21)
        Me.txt직책.TabIndex = 205
        Me.txt직책.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt회사명
        '
        Me.txt회사명.Location = New System.Drawing.Point(142, 161)
        Me.txt회사명.Name = "txt회사명"
        Me.txt회사명.Size = New System.Drawing.Size(68, 21)
        Me.txt회사명.TabIndex = 204
        Me.txt회사명.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt부서
        '
        Me.txt부서.Location = New System.Drawing.Point(142, 187)
        Me.txt부서.Name = "txt부서"
        Me.txt부서.Size = New System.Drawing.Size(68, 21)
        Me.txt부서.TabIndex = 203
        Me.txt부서.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt회사전화
        '
        Me.txt회사전화.Location = New System.Drawing.Point(142, L_2)
        Me.txt회사전화.Name = "txt회사전화"
        Me.txt회사전화.Size = New System.Drawing.Size(68, 21)
        Me.txt회사전화.TabIndex = 202
        Me.txt회사전화.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt자택전화
        '
        Me.txt자택전화.Location = New System.Drawing.Point(142, 239)
        Me.txt자택전화.Name = "txt자택전화"
        Me.txt자택전화.Size = New System.Drawing.Size(68, 21)
        Me.txt자택전화.TabIndex = 201
        Me.txt자택전화.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt휴대폰
        '
        Me.txt휴대폰.Location = New System.Drawing.Point(142, 265)
        Me.txt휴대폰.Name = "txt휴대폰"
        Me.txt휴대폰.Size = New System.Drawing.Size(68, 21)
        Me.txt휴대폰.TabIndex = T_10
        Me.txt휴대폰.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt팩스
        '
        Me.txt팩스.Location = New System.Drawing.Point(142, 291)
        Me.txt팩스.Name = "txt팩스"
        Me.txt팩스.Size = New System.Drawing.Size(68, 21)
        Me.txt팩스.TabIndex = 199
        Me.txt팩스.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt홈페이지
        '
        Me.txt홈페이지.Location = New System.Drawing.Point(142, 317)
        Me.txt홈페이지.Name = "txt홈페이지"
        Me.txt홈페이지.Size = New System.Drawing.Size(68, 21)
        Me.txt홈페이지.TabIndex = 198
        Me.txt홈페이지.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt이메일
        '
        Me.txt이메일.Location = New System.Drawing.Point(142, 344)
        Me.txt이메일.Name = "txt이메일"
        Me.txt이메일.Size = New System.Drawing.Size(68, 21)
        Me.txt이메일.TabIndex = 197
        Me.txt이메일.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt생일
        '
        Me.txt생일.Location = New System.Drawing.Point(142, 369)
        Me.txt생일.Name = "txt생일"
        Me.txt생일.Size = New System.Drawing.Size(68, 21)
        Me.txt생일.TabIndex = 196
        Me.txt생일.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt그룹
        '
        Me.txt그룹.Location = New System.Drawing.Point(142, 83)
        Me.txt그룹.Name = "txt그룹"
        Me.txt그룹.Size = New System.Drawing.Size(68, 21)
        Me.txt그룹.TabIndex = 195
        Me.txt그룹.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl사용자4
        '
        Me.lbl사용자4.AutoEllipsis = True
        Me.lbl사용자4.BackColor = System.Drawing.Color.Green
        Me.lbl사용자4.ForeColor = System.Drawing.Color.White
        Me.lbl사용자4.Location = New System.Drawing.Point(386, 317)
        Me.lbl사용자4.Name = "lbl사용자4"
        Me.lbl사용자4.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자4.TabIndex = 192
        Me.lbl사용자4.Text = "사용자정의"
        Me.lbl사용자4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자6
        '
        Me.lbl사용자6.AutoEllipsis = True
        Me.lbl사용자6.BackColor = System.Drawing.Color.Green
        Me.lbl사용자6.ForeColor = System.Drawing.Color.White
        Me.lbl사용자6.Location = New System.Drawing.Point(386, 369)
        Me.lbl사용자6.Name = "lbl사용자6"
        Me.lbl사용자6.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자6.TabIndex = 191
        Me.lbl사용자6.Text = "메  모"
        Me.lbl사용자6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자5
        '
        Me.lbl사용자5.AutoEllipsis = True
        Me.lbl사용자5.BackColor = System.Drawing.Color.Green
        Me.lbl사용자5.ForeColor = System.Drawing.Color.White
        Me.lbl사용자5.Location = New System.Drawing.Point(386, 343)
        Me.lbl사용자5.Name = "lbl사용자5"
        Me.lbl사용자5.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자5.TabIndex = 190
        Me.lbl사용자5.Text = "사용자정의"
        Me.lbl사용자5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl팩스
        '
        Me.Lbl팩스.AutoEllipsis = True
        Me.Lbl팩스.BackColor = System.Drawing.Color.Green
        Me.Lbl팩스.ForeColor = System.Drawing.Color.White
        Me.Lbl팩스.Location = New System.Drawing.Point(70, 291)
        Me.Lbl팩스.Name = "Lbl팩스"
        Me.Lbl팩스.Size = New System.Drawing.Size(68, 21)
        Me.Lbl팩스.TabIndex = 188
        Me.Lbl팩스.Text = "팩    스"
        Me.Lbl팩스.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl자택전화
        '
        Me.Lbl자택전화.AutoEllipsis = True
        Me.Lbl자택전화.BackColor = System.Drawing.Color.Green
        Me.Lbl자택전화.ForeColor = System.Drawing.Color.White
        Me.Lbl자택전화.Location = New System.Drawing.Point(70, 239)
        Me.Lbl자택전화.Name = "Lbl자택전화"
        Me.Lbl자택전화.Size = New System.Drawing.Size(68, 21)
        Me.Lbl자택전화.TabIndex = 187
        Me.Lbl자택전화.Text = "전화(자택)"
        Me.Lbl자택전화.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl성명
        '
        Me.Lbl성명.AutoEllipsis = True
        Me.Lbl성명.BackColor = System.Drawing.Color.Green
        Me.Lbl성명.ForeColor = System.Drawing.Color.White
        Me.Lbl성명.Location = New System.Drawing.Point(70, 109)
        Me.Lbl성명.Name = "Lbl성명"
        Me.Lbl성명.Size = New System.Drawing.Size(68, 21)
        Me.Lbl성명.TabIndex = 186
        Me.Lbl성명.Text = "성    명"
        Me.Lbl성명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl직책
        '
        Me.Lbl직책.AutoEllipsis = True
        Me.Lbl직책.BackColor = System.Drawing.Color.Green
        Me.Lbl직책.ForeColor = System.Drawing.Color.White
        Me.Lbl직책.Location = New System.Drawing.Point(70, 135)
        Me.Lbl직책.Name = "Lbl직책"
        Me.Lbl직책.Size = New System.Drawing.Size(68, 21)
        Me.Lbl직책.TabIndex = 185
        Me.Lbl직책.Text = "직    책"
        Me.Lbl직책.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사명
        '
        Me.Lbl회사명.AutoEllipsis = True
        Me.Lbl회사명.BackColor = System.Drawing.Color.Green
        Me.Lbl회사명.ForeColor = System.Drawing.Color.White
        Me.Lbl회사명.Location = New System.Drawing.Point(70, 161)
        Me.Lbl회사명.Name = "Lbl회사명"
        Me.Lbl회사명.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사명.TabIndex = 184
        Me.Lbl회사명.Text = "회 사 명"
        Me.Lbl회사명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl부서
        '
        Me.Lbl부서.AutoEllipsis = True
        Me.Lbl부서.BackColor = System.Drawing.Color.Green
        Me.Lbl부서.ForeColor = System.Drawing.Color.White
        Me.Lbl부서.Location = New System.Drawing.Point(70, 187)
        Me.Lbl부서.Name = "Lbl부서"
        Me.Lbl부서.Size = New System.Drawing.Size(68, 21)
        Me.Lbl부서.TabIndex = 183
        Me.Lbl부서.Text = "부    서"
        Me.Lbl부서.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사전화
        '
        Me.Lbl회사전화.AutoEllipsis = True
        Me.Lbl회사전화.BackColor = System.Drawing.Color.Green
        Me.Lbl회사전화.ForeColor = System.Drawing.Color.White
        Me.Lbl회사전화.Location = New System.Drawing.Point(70, L_2)
        Me.Lbl회사전화.Name = "Lbl회사전화"
        Me.Lbl회사전화.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사전화.TabIndex = 182
        Me.Lbl회사전화.Text = "전화(회사)"
        Me.Lbl회사전화.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl휴대폰
        '
        Me.Lbl휴대폰.AutoEllipsis = True
        Me.Lbl휴대폰.BackColor = System.Drawing.Color.Green
        Me.Lbl휴대폰.ForeColor = System.Drawing.Color.White
        Me.Lbl휴대폰.Location = New System.Drawing.Point(70, 265)
        Me.Lbl휴대폰.Name = "Lbl휴대폰"
        Me.Lbl휴대폰.Size = New System.Drawing.Size(68, 21)
        Me.Lbl휴대폰.TabIndex = 181
        Me.Lbl휴대폰.Text = "휴 대 폰"
        Me.Lbl휴대폰.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl홈페이지
        '
        Me.Lbl홈페이지.AutoEllipsis = True
        Me.Lbl홈페이지.BackColor = System.Drawing.Color.Green
        Me.Lbl홈페이지.ForeColor = System.Drawing.Color.White
        Me.Lbl홈페이지.Location = New System.Drawing.Point(70, 317)
        Me.Lbl홈페이지.Name = "Lbl홈페이지"
        Me.Lbl홈페이지.Size = New System.Drawing.Size(68, 21)
        Me.Lbl홈페이지.TabIndex = T_9
        Me.Lbl홈페이지.Text = "홈페이지"
        Me.Lbl홈페이지.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl이메일
        '
        Me.Lbl이메일.AutoEllipsis = True
        Me.Lbl이메일.BackColor = System.Drawing.Color.Green
        Me.Lbl이메일.ForeColor = System.Drawing.Color.White
        Me.Lbl이메일.Location = New System.Drawing.Point(70, 343)
        Me.Lbl이메일.Name = "Lbl이메일"
        Me.Lbl이메일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl이메일.TabIndex = 179
        Me.Lbl이메일.Text = "이 메 일"
        Me.Lbl이메일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl생일
        '
        Me.Lbl생일.AutoEllipsis = True
        Me.Lbl생일.BackColor = System.Drawing.Color.Green
        Me.Lbl생일.ForeColor = System.Drawing.Color.White
        Me.Lbl생일.Location = New System.Drawing.Point(70, 369)
        Me.Lbl생일.Name = "Lbl생일"
        Me.Lbl생일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl생일.TabIndex = 178
        Me.Lbl생일.Text = "생    일"
        Me.Lbl생일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사우편
        '
        Me.Lbl회사우편.AutoEllipsis = True
        Me.Lbl회사우편.BackColor = System.Drawing.Color.Green
        Me.Lbl회사우편.ForeColor = System.Drawing.Color.White
        Me.Lbl회사우편.Location = New System.Drawing.Point(386, 161)
        Me.Lbl회사우편.Name = "Lbl회사우편"
        Me.Lbl회사우편.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사우편.TabIndex = 177
        Me.Lbl회사우편.Text = "회사우편"
        Me.Lbl회사우편.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사주소
        '
        Me.Lbl회사주소.AutoEllipsis = True
        Me.Lbl회사주소.BackColor = System.Drawing.Color.Green
        Me.Lbl회사주소.ForeColor = System.Drawing.Color.White
        Me.Lbl회사주소.Location = New System.Drawing.Point(386, 187)
        Me.Lbl회사주소.Name = "Lbl회사주소"
        Me.Lbl회사주소.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사주소.TabIndex = 176
        Me.Lbl회사주소.Text = "회사주소"
        Me.Lbl회사주소.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자2
        '
        Me.lbl사용자2.AutoEllipsis = True
        Me.lbl사용자2.BackColor = System.Drawing.Color.Green
        Me.lbl사용자2.ForeColor = System.Drawing.Color.White
        Me.lbl사용자2.Location = New System.Drawing.Point(386, 265)
        Me.lbl사용자2.Name = "lbl사용자2"
        Me.lbl사용자2.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자2.TabIndex = 175
        Me.lbl사용자2.Text = "사용자정의"
        Me.lbl사용자2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl라벨인쇄
        '
        Me.lbl라벨인쇄.AutoEllipsis = True
        Me.lbl라벨인쇄.BackColor = System.Drawing.Color.Green
        Me.lbl라벨인쇄.ForeColor = System.Drawing.Color.White
        Me.lbl라벨인쇄.Location = New System.Drawing.Point(386, L_2)
        Me.lbl라벨인쇄.Name = "lbl라벨인쇄"
        Me.lbl라벨인쇄.Size = New System.Drawing.Size(68, 21)
        Me.lbl라벨인쇄.TabIndex = 174
        Me.lbl라벨인쇄.Text = "라벨인쇄"
        Me.lbl라벨인쇄.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자1
        '
        Me.lbl사용자1.AutoEllipsis = True
        Me.lbl사용자1.BackColor = System.Drawing.Color.Green
        Me.lbl사용자1.ForeColor = System.Drawing.Color.White
        Me.lbl사용자1.Location = New System.Drawing.Point(386, 239)
        Me.lbl사용자1.Name = "lbl사용자1"
        Me.lbl사용자1.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자1.TabIndex = 173
        Me.lbl사용자1.Text = "사용자정의"
        Me.lbl사용자1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자3
        '
        Me.lbl사용자3.AutoEllipsis = True
        Me.lbl사용자3.BackColor = System.Drawing.Color.Green
        Me.lbl사용자3.ForeColor = System.Drawing.Color.White
        Me.lbl사용자3.Location = New System.Drawing.Point(386, 291)
        Me.lbl사용자3.Name = "lbl사용자3"
        Me.lbl사용자3.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자3.TabIndex = 172
        Me.lbl사용자3.Text = "사용자정의"
        Me.lbl사용자3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl그룹
        '
        Me.Lbl그룹.AutoEllipsis = True
        Me.Lbl그룹.BackColor = System.Drawing.Color.Green
        Me.Lbl그룹.ForeColor = System.Drawing.Color.White
        Me.Lbl그룹.Location = New System.Drawing.Point(70, 83)
        Me.Lbl그룹.Name = "Lbl그룹"
        Me.Lbl그룹.Size = New System.Drawing.Size(68, 21)
        Me.Lbl그룹.TabIndex = 171
        Me.Lbl그룹.Text = "그    룹"
        Me.Lbl그룹.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl자택주소
        '
        Me.lbl자택주소.AutoEllipsis = True
        Me.lbl자택주소.BackColor = System.Drawing.Color.Blue
        Me.lbl자택주소.ForeColor = System.Drawing.Color.White
        Me.lbl자택주소.Location = New System.Drawing.Point(386, 135)
        Me.lbl자택주소.Name = "lbl자택주소"
        Me.lbl자택주소.Size = New System.Drawing.Size(68, 21)
        Me.lbl자택주소.TabIndex = 193
        Me.lbl자택주소.Text = "자택주소"
        Me.lbl자택주소.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt기념일
        '
        Me.txt기념일.Location = New System.Drawing.Point(458, 81)
        Me.txt기념일.Name = "txt기념일"
        Me.txt기념일.Size = New System.Drawing.Size(68, 21)
        Me.txt기념일.TabIndex = 247
        Me.txt기념일.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl기념일
        '
        Me.Lbl기념일.AutoEllipsis = True
        Me.Lbl기념일.BackColor = System.Drawing.Color.Green
        Me.Lbl기념일.ForeColor = System.Drawing.Color.White
        Me.Lbl기념일.Location = New System.Drawing.Point(386, 82)
        Me.Lbl기념일.Name = "Lbl기념일"
        Me.Lbl기념일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl기념일.TabIndex = 189
        Me.Lbl기념일.Text = "결혼기념일"
        Me.Lbl기념일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl자택우편
        '
        Me.lbl자택우편.AutoEllipsis = True
        Me.lbl자택우편.BackColor = System.Drawing.Color.Blue
        Me.lbl자택우편.ForeColor = System.Drawing.Color.White
        Me.lbl자택우편.Location = New System.Drawing.Point(386, 109)
        Me.lbl자택우편.Name = "lbl자택우편"
        Me.lbl자택우편.Size = New System.Drawing.Size(68, 21)
        Me.lbl자택우편.TabIndex = 194
        Me.lbl자택우편.Text = "자택우편"
        Me.lbl자택우편.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt자택우편
        '
        Me.txt자택우편.Location = New System.Drawing.Point(458, 108)
        Me.txt자택우편.Name = "txt자택우편"
        Me.txt자택우편.Size = New System.Drawing.Size(68, 21)
        Me.txt자택우편.TabIndex = 239
        Me.txt자택우편.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(587, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 282
        Me.Label17.Text = "날짜형"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(271, 374)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 281
        Me.Label16.Text = "날짜형"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(212, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "배경"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(558, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 238
        Me.Label4.Text = "글자"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(468, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 236
        Me.Label6.Text = "새이름"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(394, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 235
        Me.Label7.Text = "기존이름"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(527, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 237
        Me.Label5.Text = "배경"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btn위치초기화)
        Me.Panel2.Controls.Add(Me.btn이동적용)
        Me.Panel2.Controls.Add(Me.btn이동확인)
        Me.Panel2.Controls.Add(Me.btn이동닫기)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Location = New System.Drawing.Point(18, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(753, 441)
        Me.Panel2.TabIndex = 172
        '
        'btn이동확인
        '
        Me.btn이동확인.Location = New System.Drawing.Point(498, 407)
        Me.btn이동확인.Name = "btn이동확인"
        Me.btn이동확인.Size = New System.Drawing.Size(75, 24)
        Me.btn이동확인.TabIndex = 281
        Me.btn이동확인.Text = "확인(&O)"
        Me.btn이동확인.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn이동확인.UseVisualStyleBackColor = True
        '
        'btn이동닫기
        '
        Me.btn이동닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn이동닫기.Location = New System.Drawing.Point(585, 407)
        Me.btn이동닫기.Name = "btn이동닫기"
        Me.btn이동닫기.Size = New System.Drawing.Size(75, 24)
        Me.btn이동닫기.TabIndex = T_14
        Me.btn이동닫기.Text = "닫기"
        Me.btn이동닫기.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoEllipsis = True
        Me.Label58.BackColor = System.Drawing.Color.DarkBlue
        Me.Label58.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Yellow
        Me.Label58.Location = New System.Drawing.Point(192, 4)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(T_17, 24)
        Me.Label58.TabIndex = 276
        Me.Label58.Text = "윈도비스타와 호환문제로 일시 중지한 기능.... 주소록 항목 위치 변경"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl이동사용자6)
        Me.GroupBox1.Controls.Add(Me.Lbl이동사용자4)
        Me.GroupBox1.Controls.Add(Me.Lbl이동사용자2)
        Me.GroupBox1.Controls.Add(Me.Lbl이동기념일)
        Me.GroupBox1.Controls.Add(Me.Lbl이동팩스)
        Me.GroupBox1.Controls.Add(Me.Lbl이동자택전화)
        Me.GroupBox1.Controls.Add(Me.Lbl이동사용자5)
        Me.GroupBox1.Controls.Add(Me.Lbl이동사용자3)
        Me.GroupBox1.Controls.Add(Me.Lbl이동사용자1)
        Me.GroupBox1.Controls.Add(Me.Lbl이동라벨인쇄)
        Me.GroupBox1.Controls.Add(Me.Lbl이동주소b)
        Me.GroupBox1.Controls.Add(Me.Lbl이동주소a)
        Me.GroupBox1.Controls.Add(Me.Lbl이동우편)
        Me.GroupBox1.Controls.Add(Me.Lbl이동생일)
        Me.GroupBox1.Controls.Add(Me.Lbl이동이메일)
        Me.GroupBox1.Controls.Add(Me.Lbl이동홈페이지)
        Me.GroupBox1.Controls.Add(Me.Lbl이동휴대폰)
        Me.GroupBox1.Controls.Add(Me.Lbl이동회사전화)
        Me.GroupBox1.Controls.Add(Me.Lbl이동부서)
        Me.GroupBox1.Controls.Add(Me.Lbl이동회사명)
        Me.GroupBox1.Controls.Add(Me.Lbl이동직책)
        Me.GroupBox1.Controls.Add(Me.Lbl이동성명)
        Me.GroupBox1.Controls.Add(Me.Lbl이동그룹)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.lbl9_1)
        Me.GroupBox1.Controls.Add(Me.lbl8_1)
        Me.GroupBox1.Controls.Add(Me.lbl7_1)
        Me.GroupBox1.Controls.Add(Me.lbl6_1)
        Me.GroupBox1.Controls.Add(Me.lbl5_1)
        Me.GroupBox1.Controls.Add(Me.lbl4_1)
        Me.GroupBox1.Controls.Add(Me.lbl3_1)
        Me.GroupBox1.Controls.Add(Me.lbl2_1)
        Me.GroupBox1.Controls.Add(Me.lbl1_1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(327, 366)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "위치 적용모습"
        '
        'Lbl이동사용자6
        '
        Me.Lbl이동사용자6.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동사용자6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동사용자6.ForeColor = System.Drawing.Color.White
        Me.Lbl이동사용자6.Location = New System.Drawing.Point(L_2, T_17)
        Me.Lbl이동사용자6.Name = "Lbl이동사용자6"
        Me.Lbl이동사용자6.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동사용자6.TabIndex = 261
        Me.Lbl이동사용자6.Text = "그룹"
        Me.Lbl이동사용자6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동사용자4
        '
        Me.Lbl이동사용자4.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동사용자4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동사용자4.ForeColor = System.Drawing.Color.White
        Me.Lbl이동사용자4.Location = New System.Drawing.Point(L_2, T_16)
        Me.Lbl이동사용자4.Name = "Lbl이동사용자4"
        Me.Lbl이동사용자4.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동사용자4.TabIndex = T_13
        Me.Lbl이동사용자4.Text = "그룹"
        Me.Lbl이동사용자4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동사용자2
        '
        Me.Lbl이동사용자2.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동사용자2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동사용자2.ForeColor = System.Drawing.Color.White
        Me.Lbl이동사용자2.Location = New System.Drawing.Point(L_2, T_15)
        Me.Lbl이동사용자2.Name = "Lbl이동사용자2"
        Me.Lbl이동사용자2.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동사용자2.TabIndex = 259
        Me.Lbl이동사용자2.Text = "그룹"
        Me.Lbl이동사용자2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동기념일
        '
        Me.Lbl이동기념일.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동기념일.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동기념일.ForeColor = System.Drawing.Color.White
        Me.Lbl이동기념일.Location = New System.Drawing.Point(L_2, T_10)
        Me.Lbl이동기념일.Name = "Lbl이동기념일"
        Me.Lbl이동기념일.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동기념일.TabIndex = 258
        Me.Lbl이동기념일.Text = "그룹"
        Me.Lbl이동기념일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동팩스
        '
        Me.Lbl이동팩스.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동팩스.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동팩스.ForeColor = System.Drawing.Color.White
        Me.Lbl이동팩스.Location = New System.Drawing.Point(L_2, T_7)
        Me.Lbl이동팩스.Name = "Lbl이동팩스"
        Me.Lbl이동팩스.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동팩스.TabIndex = 257
        Me.Lbl이동팩스.Text = "그룹"
        Me.Lbl이동팩스.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동자택전화
        '
        Me.Lbl이동자택전화.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동자택전화.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동자택전화.ForeColor = System.Drawing.Color.White
        Me.Lbl이동자택전화.Location = New System.Drawing.Point(L_2, T_6)
        Me.Lbl이동자택전화.Name = "Lbl이동자택전화"
        Me.Lbl이동자택전화.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동자택전화.TabIndex = 245
        Me.Lbl이동자택전화.Text = "그룹"
        Me.Lbl이동자택전화.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동사용자5
        '
        Me.Lbl이동사용자5.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동사용자5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동사용자5.ForeColor = System.Drawing.Color.White
        Me.Lbl이동사용자5.Location = New System.Drawing.Point(L_1, T_17)
        Me.Lbl이동사용자5.Name = "Lbl이동사용자5"
        Me.Lbl이동사용자5.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동사용자5.TabIndex = 242
        Me.Lbl이동사용자5.Text = "그룹"
        Me.Lbl이동사용자5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동사용자3
        '
        Me.Lbl이동사용자3.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동사용자3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동사용자3.ForeColor = System.Drawing.Color.White
        Me.Lbl이동사용자3.Location = New System.Drawing.Point(L_1, T_16)
        Me.Lbl이동사용자3.Name = "Lbl이동사용자3"
        Me.Lbl이동사용자3.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동사용자3.TabIndex = T_12
        Me.Lbl이동사용자3.Text = "그룹"
        Me.Lbl이동사용자3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동사용자1
        '
        Me.Lbl이동사용자1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동사용자1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동사용자1.ForeColor = System.Drawing.Color.White
        Me.Lbl이동사용자1.Location = New System.Drawing.Point(L_1, T_15)
        Me.Lbl이동사용자1.Name = "Lbl이동사용자1"
        Me.Lbl이동사용자1.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동사용자1.TabIndex = 238
        Me.Lbl이동사용자1.Text = "그룹"
        Me.Lbl이동사용자1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동라벨인쇄
        '
        Me.Lbl이동라벨인쇄.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동라벨인쇄.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동라벨인쇄.ForeColor = System.Drawing.Color.White
        Me.Lbl이동라벨인쇄.Location = New System.Drawing.Point(L_1, T_14)
        Me.Lbl이동라벨인쇄.Name = "Lbl이동라벨인쇄"
        Me.Lbl이동라벨인쇄.Size = New System.Drawing.Size(W_2, 15)
        Me.Lbl이동라벨인쇄.TabIndex = 236
        Me.Lbl이동라벨인쇄.Text = "그룹"
        Me.Lbl이동라벨인쇄.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동주소b
        '
        Me.Lbl이동주소b.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동주소b.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동주소b.ForeColor = System.Drawing.Color.White
        Me.Lbl이동주소b.Location = New System.Drawing.Point(L_1, T_13)
        Me.Lbl이동주소b.Name = "Lbl이동주소b"
        Me.Lbl이동주소b.Size = New System.Drawing.Size(W_2, 15)
        Me.Lbl이동주소b.TabIndex = 234
        Me.Lbl이동주소b.Text = "그룹"
        Me.Lbl이동주소b.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동주소a
        '
        Me.Lbl이동주소a.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동주소a.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동주소a.ForeColor = System.Drawing.Color.White
        Me.Lbl이동주소a.Location = New System.Drawing.Point(L_1, T_12)
        Me.Lbl이동주소a.Name = "Lbl이동주소a"
        Me.Lbl이동주소a.Size = New System.Drawing.Size(W_2, 15)
        Me.Lbl이동주소a.TabIndex = 232
        Me.Lbl이동주소a.Text = "그룹"
        Me.Lbl이동주소a.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동우편
        '
        Me.Lbl이동우편.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동우편.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동우편.ForeColor = System.Drawing.Color.White
        Me.Lbl이동우편.Location = New System.Drawing.Point(L_1, T_11)
        Me.Lbl이동우편.Name = "Lbl이동우편"
        Me.Lbl이동우편.Size = New System.Drawing.Size(W_2, 15)
        Me.Lbl이동우편.TabIndex = 230
        Me.Lbl이동우편.Text = "그룹"
        Me.Lbl이동우편.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동생일
        '
        Me.Lbl이동생일.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동생일.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동생일.ForeColor = System.Drawing.Color.White
        Me.Lbl이동생일.Location = New System.Drawing.Point(L_1, T_10)
        Me.Lbl이동생일.Name = "Lbl이동생일"
        Me.Lbl이동생일.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동생일.TabIndex = 228
        Me.Lbl이동생일.Text = "그룹"
        Me.Lbl이동생일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동이메일
        '
        Me.Lbl이동이메일.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동이메일.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동이메일.ForeColor = System.Drawing.Color.White
        Me.Lbl이동이메일.Location = New System.Drawing.Point(L_1, T_9)
        Me.Lbl이동이메일.Name = "Lbl이동이메일"
        Me.Lbl이동이메일.Size = New System.Drawing.Size(W_2, 15)
        Me.Lbl이동이메일.TabIndex = 226
        Me.Lbl이동이메일.Text = "그룹"
        Me.Lbl이동이메일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동홈페이지
        '
        Me.Lbl이동홈페이지.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동홈페이지.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동홈페이지.ForeColor = System.Drawing.Color.White
        Me.Lbl이동홈페이지.Location = New System.Drawing.Point(L_1, T_8)
        Me.Lbl이동홈페이지.Name = "Lbl이동홈페이지"
        Me.Lbl이동홈페이지.Size = New System.Drawing.Size(W_2, 15)
        Me.Lbl이동홈페이지.TabIndex = 224
        Me.Lbl이동홈페이지.Text = "그룹"
        Me.Lbl이동홈페이지.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동휴대폰
        '
        Me.Lbl이동휴대폰.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동휴대폰.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동휴대폰.ForeColor = System.Drawing.Color.White
        Me.Lbl이동휴대폰.Location = New System.Drawing.Point(L_1, T_7)
        Me.Lbl이동휴대폰.Name = "Lbl이동휴대폰"
        Me.Lbl이동휴대폰.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동휴대폰.TabIndex = 222
        Me.Lbl이동휴대폰.Text = "그룹"
        Me.Lbl이동휴대폰.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동회사전화
        '
        Me.Lbl이동회사전화.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동회사전화.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동회사전화.ForeColor = System.Drawing.Color.White
        Me.Lbl이동회사전화.Location = New System.Drawing.Point(L_1, T_6)
        Me.Lbl이동회사전화.Name = "Lbl이동회사전화"
        Me.Lbl이동회사전화.Size = New System.Drawing.Size(W_1, 15)
        Me.Lbl이동회사전화.TabIndex = T_11
        Me.Lbl이동회사전화.Text = "그룹"
        Me.Lbl이동회사전화.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동부서
        '
        Me.Lbl이동부서.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동부서.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동부서.ForeColor = System.Drawing.Color.White
        Me.Lbl이동부서.Location = New System.Drawing.Point(L_1, T_5)
        Me.Lbl이동부서.Name = "Lbl이동부서"
        Me.Lbl이동부서.Size = New System.Drawing.Size(W_3, 15)
        Me.Lbl이동부서.TabIndex = 218
        Me.Lbl이동부서.Text = "부서"
        Me.Lbl이동부서.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동회사명
        '
        Me.Lbl이동회사명.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동회사명.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동회사명.ForeColor = System.Drawing.Color.White
        Me.Lbl이동회사명.Location = New System.Drawing.Point(L_1, T_4)
        Me.Lbl이동회사명.Name = "Lbl이동회사명"
        Me.Lbl이동회사명.Size = New System.Drawing.Size(W_3, 15)
        Me.Lbl이동회사명.TabIndex = 216
        Me.Lbl이동회사명.Text = "회사명"
        Me.Lbl이동회사명.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동직책
        '
        Me.Lbl이동직책.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동직책.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동직책.ForeColor = System.Drawing.Color.White
        Me.Lbl이동직책.Location = New System.Drawing.Point(L_1, T_3)
        Me.Lbl이동직책.Name = "Lbl이동직책"
        Me.Lbl이동직책.Size = New System.Drawing.Size(W_3, 15)
        Me.Lbl이동직책.TabIndex = 214
        Me.Lbl이동직책.Text = "직책"
        Me.Lbl이동직책.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동성명
        '
        Me.Lbl이동성명.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동성명.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동성명.ForeColor = System.Drawing.Color.White
        Me.Lbl이동성명.Location = New System.Drawing.Point(L_1, T_2)
        Me.Lbl이동성명.Name = "Lbl이동성명"
        Me.Lbl이동성명.Size = New System.Drawing.Size(W_3, 15)
        Me.Lbl이동성명.TabIndex = 212
        Me.Lbl이동성명.Text = "성명"
        Me.Lbl이동성명.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl이동그룹
        '
        Me.Lbl이동그룹.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Lbl이동그룹.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이동그룹.ForeColor = System.Drawing.Color.White
        Me.Lbl이동그룹.Location = New System.Drawing.Point(L_1, T_1)
        Me.Lbl이동그룹.Name = "Lbl이동그룹"
        Me.Lbl이동그룹.Size = New System.Drawing.Size(W_3, 15)
        Me.Lbl이동그룹.TabIndex = 209
        Me.Lbl이동그룹.Text = "그룹"
        Me.Lbl이동그룹.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(237, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 103)
        Me.Label9.TabIndex = 211
        Me.Label9.Text = "사진"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label57.Location = New System.Drawing.Point(171, T_17)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(36, 15)
        Me.Label57.TabIndex = 256
        Me.Label57.Text = "17-2"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label56.Location = New System.Drawing.Point(171, T_16)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(36, 15)
        Me.Label56.TabIndex = 255
        Me.Label56.Text = "16-2"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label55.Location = New System.Drawing.Point(171, T_15)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(36, 15)
        Me.Label55.TabIndex = 254
        Me.Label55.Text = "15-2"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label54.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label54.Location = New System.Drawing.Point(171, T_14)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(36, 15)
        Me.Label54.TabIndex = 253
        Me.Label54.Text = "14-2"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label53.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label53.Location = New System.Drawing.Point(171, T_7)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 15)
        Me.Label53.TabIndex = 252
        Me.Label53.Text = "7-2"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label52.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label52.Location = New System.Drawing.Point(171, T_8)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(36, 15)
        Me.Label52.TabIndex = 251
        Me.Label52.Text = "8-2"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label51.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label51.Location = New System.Drawing.Point(171, T_9)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 15)
        Me.Label51.TabIndex = 250
        Me.Label51.Text = "9-2"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label50.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label50.Location = New System.Drawing.Point(171, T_13)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 15)
        Me.Label50.TabIndex = 249
        Me.Label50.Text = "13-2"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label49.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label49.Location = New System.Drawing.Point(171, T_12)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(36, 15)
        Me.Label49.TabIndex = 248
        Me.Label49.Text = "12-2"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label48.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label48.Location = New System.Drawing.Point(171, T_11)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(36, 15)
        Me.Label48.TabIndex = 247
        Me.Label48.Text = "11-2"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label47.Location = New System.Drawing.Point(171, T_10)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(36, 15)
        Me.Label47.TabIndex = 246
        Me.Label47.Text = "10-2"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label45.Location = New System.Drawing.Point(171, T_6)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 15)
        Me.Label45.TabIndex = 244
        Me.Label45.Text = "6-2"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label43.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label43.Location = New System.Drawing.Point(9, T_17)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(36, 15)
        Me.Label43.TabIndex = 243
        Me.Label43.Text = "17-1"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label41.Location = New System.Drawing.Point(9, T_16)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(36, 15)
        Me.Label41.TabIndex = 241
        Me.Label41.Text = "16-1"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label39.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label39.Location = New System.Drawing.Point(9, T_15)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(36, 15)
        Me.Label39.TabIndex = 239
        Me.Label39.Text = "15-1"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label37.Location = New System.Drawing.Point(9, T_14)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 15)
        Me.Label37.TabIndex = 237
        Me.Label37.Text = "14-1"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label35.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label35.Location = New System.Drawing.Point(9, T_13)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(36, 15)
        Me.Label35.TabIndex = 235
        Me.Label35.Text = "13-1"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.Location = New System.Drawing.Point(9, T_12)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 15)
        Me.Label33.TabIndex = 233
        Me.Label33.Text = "12-1"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label31.Location = New System.Drawing.Point(9, T_11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(36, 15)
        Me.Label31.TabIndex = 231
        Me.Label31.Text = "11-1"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label29.Location = New System.Drawing.Point(9, T_10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 15)
        Me.Label29.TabIndex = 229
        Me.Label29.Text = "10-1"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl9_1
        '
        Me.lbl9_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl9_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl9_1.Location = New System.Drawing.Point(9, T_9)
        Me.lbl9_1.Name = "lbl9_1"
        Me.lbl9_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl9_1.TabIndex = 227
        Me.lbl9_1.Text = "9-1"
        Me.lbl9_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl8_1
        '
        Me.lbl8_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl8_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl8_1.Location = New System.Drawing.Point(9, T_8)
        Me.lbl8_1.Name = "lbl8_1"
        Me.lbl8_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl8_1.TabIndex = 225
        Me.lbl8_1.Text = "8-1"
        Me.lbl8_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl7_1
        '
        Me.lbl7_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl7_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl7_1.Location = New System.Drawing.Point(9, T_7)
        Me.lbl7_1.Name = "lbl7_1"
        Me.lbl7_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl7_1.TabIndex = 223
        Me.lbl7_1.Text = "7-1"
        Me.lbl7_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6_1
        '
        Me.lbl6_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl6_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl6_1.Location = New System.Drawing.Point(9, T_6)
        Me.lbl6_1.Name = "lbl6_1"
        Me.lbl6_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl6_1.TabIndex = 221
        Me.lbl6_1.Text = "6-1"
        Me.lbl6_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5_1
        '
        Me.lbl5_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl5_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl5_1.Location = New System.Drawing.Point(9, T_5)
        Me.lbl5_1.Name = "lbl5_1"
        Me.lbl5_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl5_1.TabIndex = 219
        Me.lbl5_1.Text = "5-1"
        Me.lbl5_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4_1
        '
        Me.lbl4_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl4_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl4_1.Location = New System.Drawing.Point(9, T_4)
        Me.lbl4_1.Name = "lbl4_1"
        Me.lbl4_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl4_1.TabIndex = 217
        Me.lbl4_1.Text = "4-1"
        Me.lbl4_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3_1
        '
        Me.lbl3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl3_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl3_1.Location = New System.Drawing.Point(9, T_3)
        Me.lbl3_1.Name = "lbl3_1"
        Me.lbl3_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl3_1.TabIndex = 215
        Me.lbl3_1.Text = "3-1"
        Me.lbl3_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2_1
        '
        Me.lbl2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl2_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl2_1.Location = New System.Drawing.Point(9, T_2)
        Me.lbl2_1.Name = "lbl2_1"
        Me.lbl2_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl2_1.TabIndex = L_2
        Me.lbl2_1.Text = "2-1"
        Me.lbl2_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1_1
        '
        Me.lbl1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl1_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl1_1.Location = New System.Drawing.Point(9, T_1)
        Me.lbl1_1.Name = "lbl1_1"
        Me.lbl1_1.Size = New System.Drawing.Size(36, 15)
        Me.lbl1_1.TabIndex = 210
        Me.lbl1_1.Text = "1-1"
        Me.lbl1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmb주소b)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.chk짧게사용자6)
        Me.GroupBox2.Controls.Add(Me.cmb사용자6)
        Me.GroupBox2.Controls.Add(Me.chk짧게이메일)
        Me.GroupBox2.Controls.Add(Me.cmb이메일)
        Me.GroupBox2.Controls.Add(Me.chk짧게사용자5)
        Me.GroupBox2.Controls.Add(Me.cmb사용자5)
        Me.GroupBox2.Controls.Add(Me.chk짧게홈페이지)
        Me.GroupBox2.Controls.Add(Me.cmb홈페이지)
        Me.GroupBox2.Controls.Add(Me.chk짧게사용자4)
        Me.GroupBox2.Controls.Add(Me.cmb사용자4)
        Me.GroupBox2.Controls.Add(Me.chk짧게팩스)
        Me.GroupBox2.Controls.Add(Me.cmb팩스)
        Me.GroupBox2.Controls.Add(Me.chk짧게사용자3)
        Me.GroupBox2.Controls.Add(Me.cmb사용자3)
        Me.GroupBox2.Controls.Add(Me.chk짧게휴대폰)
        Me.GroupBox2.Controls.Add(Me.cmb휴대폰)
        Me.GroupBox2.Controls.Add(Me.chk짧게사용자2)
        Me.GroupBox2.Controls.Add(Me.cmb사용자2)
        Me.GroupBox2.Controls.Add(Me.chk짧게자택전화)
        Me.GroupBox2.Controls.Add(Me.cmb자택전화)
        Me.GroupBox2.Controls.Add(Me.chk짧게사용자1)
        Me.GroupBox2.Controls.Add(Me.cmb사용자1)
        Me.GroupBox2.Controls.Add(Me.chk짧게회사전화)
        Me.GroupBox2.Controls.Add(Me.cmb회사전화)
        Me.GroupBox2.Controls.Add(Me.chk짧게라벨인쇄)
        Me.GroupBox2.Controls.Add(Me.cmb라벨인쇄)
        Me.GroupBox2.Controls.Add(Me.chk짧게부서)
        Me.GroupBox2.Controls.Add(Me.cmb부서)
        Me.GroupBox2.Controls.Add(Me.chk짧게주소)
        Me.GroupBox2.Controls.Add(Me.cmb주소)
        Me.GroupBox2.Controls.Add(Me.chk짧게회사명)
        Me.GroupBox2.Controls.Add(Me.cmb회사명)
        Me.GroupBox2.Controls.Add(Me.chk짧게우편)
        Me.GroupBox2.Controls.Add(Me.cmb우편)
        Me.GroupBox2.Controls.Add(Me.chk짧게직책)
        Me.GroupBox2.Controls.Add(Me.cmb직책)
        Me.GroupBox2.Controls.Add(Me.chk짧게기념일)
        Me.GroupBox2.Controls.Add(Me.cmb기념일)
        Me.GroupBox2.Controls.Add(Me.chk짧게성명)
        Me.GroupBox2.Controls.Add(Me.cmb성명)
        Me.GroupBox2.Controls.Add(Me.chk짧게생일)
        Me.GroupBox2.Controls.Add(Me.cmb생일)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.chk짧게그룹)
        Me.GroupBox2.Controls.Add(Me.cmb그룹)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.lbl이동사용자52)
        Me.GroupBox2.Controls.Add(Me.lbl이동사용자62)
        Me.GroupBox2.Controls.Add(Me.lbl이동사용자32)
        Me.GroupBox2.Controls.Add(Me.lbl이동팩스2)
        Me.GroupBox2.Controls.Add(Me.lbl이동자택전화2)
        Me.GroupBox2.Controls.Add(Me.lbl이동성명2)
        Me.GroupBox2.Controls.Add(Me.lbl이동직책2)
        Me.GroupBox2.Controls.Add(Me.lbl이동회사명2)
        Me.GroupBox2.Controls.Add(Me.lbl이동부서2)
        Me.GroupBox2.Controls.Add(Me.lbl이동회사전화2)
        Me.GroupBox2.Controls.Add(Me.lbl이동휴대폰2)
        Me.GroupBox2.Controls.Add(Me.lbl이동홈페이지2)
        Me.GroupBox2.Controls.Add(Me.lbl이동이메일2)
        Me.GroupBox2.Controls.Add(Me.lbl이동생일2)
        Me.GroupBox2.Controls.Add(Me.lbl이동우편2)
        Me.GroupBox2.Controls.Add(Me.lbl이동주소2)
        Me.GroupBox2.Controls.Add(Me.lbl이동사용자42)
        Me.GroupBox2.Controls.Add(Me.lbl이동라벨인쇄2)
        Me.GroupBox2.Controls.Add(Me.lbl이동사용자12)
        Me.GroupBox2.Controls.Add(Me.lbl이동사용자22)
        Me.GroupBox2.Controls.Add(Me.lbl이동그룹2)
        Me.GroupBox2.Controls.Add(Me.lbl이동기념일2)
        Me.GroupBox2.Location = New System.Drawing.Point(336, 39)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(411, 363)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "설정"
        '
        'cmb주소b
        '
        Me.cmb주소b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb주소b.FormattingEnabled = True
        Me.cmb주소b.Location = New System.Drawing.Point(44, 344)
        Me.cmb주소b.Name = "cmb주소b"
        Me.cmb주소b.Size = New System.Drawing.Size(69, T_1)
        Me.cmb주소b.TabIndex = 364
        Me.cmb주소b.Tag = "로드시필요해그냥만듬"
        Me.cmb주소b.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(225, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 363
        Me.Label13.Text = "항목명"
        '
        'chk짧게사용자6
        '
        Me.chk짧게사용자6.AutoSize = True
        Me.chk짧게사용자6.Location = New System.Drawing.Point(357, 327)
        Me.chk짧게사용자6.Name = "chk짧게사용자6"
        Me.chk짧게사용자6.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게사용자6.TabIndex = 362
        Me.chk짧게사용자6.Text = "짧게"
        Me.chk짧게사용자6.UseVisualStyleBackColor = True
        '
        'cmb사용자6
        '
        Me.cmb사용자6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb사용자6.FormattingEnabled = True
        Me.cmb사용자6.Location = New System.Drawing.Point(282, 326)
        Me.cmb사용자6.Name = "cmb사용자6"
        Me.cmb사용자6.Size = New System.Drawing.Size(69, T_1)
        Me.cmb사용자6.TabIndex = 361
        '
        'chk짧게이메일
        '
        Me.chk짧게이메일.AutoSize = True
        Me.chk짧게이메일.Location = New System.Drawing.Point(153, 328)
        Me.chk짧게이메일.Name = "chk짧게이메일"
        Me.chk짧게이메일.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게이메일.TabIndex = 360
        Me.chk짧게이메일.Text = "짧게"
        Me.chk짧게이메일.UseVisualStyleBackColor = True
        '
        'cmb이메일
        '
        Me.cmb이메일.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb이메일.FormattingEnabled = True
        Me.cmb이메일.Location = New System.Drawing.Point(78, 326)
        Me.cmb이메일.Name = "cmb이메일"
        Me.cmb이메일.Size = New System.Drawing.Size(69, T_1)
        Me.cmb이메일.TabIndex = 359
        '
        'chk짧게사용자5
        '
        Me.chk짧게사용자5.AutoSize = True
        Me.chk짧게사용자5.Location = New System.Drawing.Point(357, 301)
        Me.chk짧게사용자5.Name = "chk짧게사용자5"
        Me.chk짧게사용자5.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게사용자5.TabIndex = 358
        Me.chk짧게사용자5.Text = "짧게"
        Me.chk짧게사용자5.UseVisualStyleBackColor = True
        '
        'cmb사용자5
        '
        Me.cmb사용자5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb사용자5.FormattingEnabled = True
        Me.cmb사용자5.Location = New System.Drawing.Point(282, T_15)
        Me.cmb사용자5.Name = "cmb사용자5"
        Me.cmb사용자5.Size = New System.Drawing.Size(69, T_1)
        Me.cmb사용자5.TabIndex = 357
        '
        'chk짧게홈페이지
        '
        Me.chk짧게홈페이지.AutoSize = True
        Me.chk짧게홈페이지.Location = New System.Drawing.Point(153, 302)
        Me.chk짧게홈페이지.Name = "chk짧게홈페이지"
        Me.chk짧게홈페이지.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게홈페이지.TabIndex = 356
        Me.chk짧게홈페이지.Text = "짧게"
        Me.chk짧게홈페이지.UseVisualStyleBackColor = True
        '
        'cmb홈페이지
        '
        Me.cmb홈페이지.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb홈페이지.FormattingEnabled = True
        Me.cmb홈페이지.Location = New System.Drawing.Point(78, T_15)
        Me.cmb홈페이지.Name = "cmb홈페이지"
        Me.cmb홈페이지.Size = New System.Drawing.Size(69, T_1)
        Me.cmb홈페이지.TabIndex = 355
        '
        'chk짧게사용자4
        '
        Me.chk짧게사용자4.AutoSize = True
        Me.chk짧게사용자4.Location = New System.Drawing.Point(357, 265)
        Me.chk짧게사용자4.Name = "chk짧게사용자4"
        Me.chk짧게사용자4.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게사용자4.TabIndex = 354
        Me.chk짧게사용자4.Text = "짧게"
        Me.chk짧게사용자4.UseVisualStyleBackColor = True
        '
        'cmb사용자4
        '
        Me.cmb사용자4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb사용자4.FormattingEnabled = True
        Me.cmb사용자4.Location = New System.Drawing.Point(282, 264)
        Me.cmb사용자4.Name = "cmb사용자4"
        Me.cmb사용자4.Size = New System.Drawing.Size(69, T_1)
        Me.cmb사용자4.TabIndex = 353
        '
        'chk짧게팩스
        '
        Me.chk짧게팩스.AutoSize = True
        Me.chk짧게팩스.Location = New System.Drawing.Point(153, 266)
        Me.chk짧게팩스.Name = "chk짧게팩스"
        Me.chk짧게팩스.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게팩스.TabIndex = 352
        Me.chk짧게팩스.Text = "짧게"
        Me.chk짧게팩스.UseVisualStyleBackColor = True
        '
        'cmb팩스
        '
        Me.cmb팩스.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb팩스.FormattingEnabled = True
        Me.cmb팩스.Location = New System.Drawing.Point(78, 264)
        Me.cmb팩스.Name = "cmb팩스"
        Me.cmb팩스.Size = New System.Drawing.Size(69, T_1)
        Me.cmb팩스.TabIndex = 351
        '
        'chk짧게사용자3
        '
        Me.chk짧게사용자3.AutoSize = True
        Me.chk짧게사용자3.Location = New System.Drawing.Point(357, T_12)
        Me.chk짧게사용자3.Name = "chk짧게사용자3"
        Me.chk짧게사용자3.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게사용자3.TabIndex = 350
        Me.chk짧게사용자3.Text = "짧게"
        Me.chk짧게사용자3.UseVisualStyleBackColor = True
        '
        'cmb사용자3
        '
        Me.cmb사용자3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb사용자3.FormattingEnabled = True
        Me.cmb사용자3.Location = New System.Drawing.Point(282, 239)
        Me.cmb사용자3.Name = "cmb사용자3"
        Me.cmb사용자3.Size = New System.Drawing.Size(69, T_1)
        Me.cmb사용자3.TabIndex = 349
        '
        'chk짧게휴대폰
        '
        Me.chk짧게휴대폰.AutoSize = True
        Me.chk짧게휴대폰.Location = New System.Drawing.Point(153, 241)
        Me.chk짧게휴대폰.Name = "chk짧게휴대폰"
        Me.chk짧게휴대폰.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게휴대폰.TabIndex = 348
        Me.chk짧게휴대폰.Text = "짧게"
        Me.chk짧게휴대폰.UseVisualStyleBackColor = True
        '
        'cmb휴대폰
        '
        Me.cmb휴대폰.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb휴대폰.FormattingEnabled = True
        Me.cmb휴대폰.Location = New System.Drawing.Point(78, 239)
        Me.cmb휴대폰.Name = "cmb휴대폰"
        Me.cmb휴대폰.Size = New System.Drawing.Size(69, T_1)
        Me.cmb휴대폰.TabIndex = 347
        '
        'chk짧게사용자2
        '
        Me.chk짧게사용자2.AutoSize = True
        Me.chk짧게사용자2.Location = New System.Drawing.Point(357, 214)
        Me.chk짧게사용자2.Name = "chk짧게사용자2"
        Me.chk짧게사용자2.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게사용자2.TabIndex = 346
        Me.chk짧게사용자2.Text = "짧게"
        Me.chk짧게사용자2.UseVisualStyleBackColor = True
        '
        'cmb사용자2
        '
        Me.cmb사용자2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb사용자2.FormattingEnabled = True
        Me.cmb사용자2.Location = New System.Drawing.Point(282, L_2)
        Me.cmb사용자2.Name = "cmb사용자2"
        Me.cmb사용자2.Size = New System.Drawing.Size(69, T_1)
        Me.cmb사용자2.TabIndex = 345
        '
        'chk짧게자택전화
        '
        Me.chk짧게자택전화.AutoSize = True
        Me.chk짧게자택전화.Location = New System.Drawing.Point(153, 215)
        Me.chk짧게자택전화.Name = "chk짧게자택전화"
        Me.chk짧게자택전화.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게자택전화.TabIndex = 344
        Me.chk짧게자택전화.Text = "짧게"
        Me.chk짧게자택전화.UseVisualStyleBackColor = True
        '
        'cmb자택전화
        '
        Me.cmb자택전화.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb자택전화.FormattingEnabled = True
        Me.cmb자택전화.Location = New System.Drawing.Point(78, L_2)
        Me.cmb자택전화.Name = "cmb자택전화"
        Me.cmb자택전화.Size = New System.Drawing.Size(69, T_1)
        Me.cmb자택전화.TabIndex = 343
        '
        'chk짧게사용자1
        '
        Me.chk짧게사용자1.AutoSize = True
        Me.chk짧게사용자1.Location = New System.Drawing.Point(357, 178)
        Me.chk짧게사용자1.Name = "chk짧게사용자1"
        Me.chk짧게사용자1.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게사용자1.TabIndex = 342
        Me.chk짧게사용자1.Text = "짧게"
        Me.chk짧게사용자1.UseVisualStyleBackColor = True
        '
        'cmb사용자1
        '
        Me.cmb사용자1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb사용자1.FormattingEnabled = True
        Me.cmb사용자1.Location = New System.Drawing.Point(282, 177)
        Me.cmb사용자1.Name = "cmb사용자1"
        Me.cmb사용자1.Size = New System.Drawing.Size(69, T_1)
        Me.cmb사용자1.TabIndex = 341
        '
        'chk짧게회사전화
        '
        Me.chk짧게회사전화.AutoSize = True
        Me.chk짧게회사전화.Location = New System.Drawing.Point(153, 179)
        Me.chk짧게회사전화.Name = "chk짧게회사전화"
        Me.chk짧게회사전화.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게회사전화.TabIndex = T_17
        Me.chk짧게회사전화.Text = "짧게"
        Me.chk짧게회사전화.UseVisualStyleBackColor = True
        '
        'cmb회사전화
        '
        Me.cmb회사전화.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb회사전화.FormattingEnabled = True
        Me.cmb회사전화.Location = New System.Drawing.Point(78, 177)
        Me.cmb회사전화.Name = "cmb회사전화"
        Me.cmb회사전화.Size = New System.Drawing.Size(69, T_1)
        Me.cmb회사전화.TabIndex = 339
        '
        'chk짧게라벨인쇄
        '
        Me.chk짧게라벨인쇄.AutoSize = True
        Me.chk짧게라벨인쇄.Enabled = False
        Me.chk짧게라벨인쇄.Location = New System.Drawing.Point(357, 153)
        Me.chk짧게라벨인쇄.Name = "chk짧게라벨인쇄"
        Me.chk짧게라벨인쇄.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게라벨인쇄.TabIndex = 338
        Me.chk짧게라벨인쇄.Text = "짧게"
        Me.chk짧게라벨인쇄.UseVisualStyleBackColor = True
        '
        'cmb라벨인쇄
        '
        Me.cmb라벨인쇄.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb라벨인쇄.FormattingEnabled = True
        Me.cmb라벨인쇄.Location = New System.Drawing.Point(282, 152)
        Me.cmb라벨인쇄.Name = "cmb라벨인쇄"
        Me.cmb라벨인쇄.Size = New System.Drawing.Size(69, T_1)
        Me.cmb라벨인쇄.TabIndex = 337
        '
        'chk짧게부서
        '
        Me.chk짧게부서.AutoSize = True
        Me.chk짧게부서.Location = New System.Drawing.Point(153, 154)
        Me.chk짧게부서.Name = "chk짧게부서"
        Me.chk짧게부서.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게부서.TabIndex = 336
        Me.chk짧게부서.Text = "짧게"
        Me.chk짧게부서.UseVisualStyleBackColor = True
        '
        'cmb부서
        '
        Me.cmb부서.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb부서.FormattingEnabled = True
        Me.cmb부서.Location = New System.Drawing.Point(78, 152)
        Me.cmb부서.Name = "cmb부서"
        Me.cmb부서.Size = New System.Drawing.Size(69, T_1)
        Me.cmb부서.TabIndex = 335
        '
        'chk짧게주소
        '
        Me.chk짧게주소.AutoSize = True
        Me.chk짧게주소.Enabled = False
        Me.chk짧게주소.Location = New System.Drawing.Point(357, 126)
        Me.chk짧게주소.Name = "chk짧게주소"
        Me.chk짧게주소.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게주소.TabIndex = 334
        Me.chk짧게주소.Text = "짧게"
        Me.chk짧게주소.UseVisualStyleBackColor = True
        '
        'cmb주소
        '
        Me.cmb주소.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb주소.FormattingEnabled = True
        Me.cmb주소.Location = New System.Drawing.Point(282, 125)
        Me.cmb주소.Name = "cmb주소"
        Me.cmb주소.Size = New System.Drawing.Size(69, T_1)
        Me.cmb주소.TabIndex = 333
        '
        'chk짧게회사명
        '
        Me.chk짧게회사명.AutoSize = True
        Me.chk짧게회사명.Location = New System.Drawing.Point(153, 127)
        Me.chk짧게회사명.Name = "chk짧게회사명"
        Me.chk짧게회사명.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게회사명.TabIndex = 332
        Me.chk짧게회사명.Text = "짧게"
        Me.chk짧게회사명.UseVisualStyleBackColor = True
        '
        'cmb회사명
        '
        Me.cmb회사명.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb회사명.FormattingEnabled = True
        Me.cmb회사명.Location = New System.Drawing.Point(78, 125)
        Me.cmb회사명.Name = "cmb회사명"
        Me.cmb회사명.Size = New System.Drawing.Size(69, T_1)
        Me.cmb회사명.TabIndex = 331
        '
        'chk짧게우편
        '
        Me.chk짧게우편.AutoSize = True
        Me.chk짧게우편.Enabled = False
        Me.chk짧게우편.Location = New System.Drawing.Point(357, 93)
        Me.chk짧게우편.Name = "chk짧게우편"
        Me.chk짧게우편.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게우편.TabIndex = 330
        Me.chk짧게우편.Text = "짧게"
        Me.chk짧게우편.UseVisualStyleBackColor = True
        '
        'cmb우편
        '
        Me.cmb우편.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb우편.FormattingEnabled = True
        Me.cmb우편.Location = New System.Drawing.Point(282, 92)
        Me.cmb우편.Name = "cmb우편"
        Me.cmb우편.Size = New System.Drawing.Size(69, T_1)
        Me.cmb우편.TabIndex = 329
        '
        'chk짧게직책
        '
        Me.chk짧게직책.AutoSize = True
        Me.chk짧게직책.Location = New System.Drawing.Point(153, 94)
        Me.chk짧게직책.Name = "chk짧게직책"
        Me.chk짧게직책.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게직책.TabIndex = 328
        Me.chk짧게직책.Text = "짧게"
        Me.chk짧게직책.UseVisualStyleBackColor = True
        '
        'cmb직책
        '
        Me.cmb직책.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb직책.FormattingEnabled = True
        Me.cmb직책.Location = New System.Drawing.Point(78, 92)
        Me.cmb직책.Name = "cmb직책"
        Me.cmb직책.Size = New System.Drawing.Size(69, T_1)
        Me.cmb직책.TabIndex = 327
        '
        'chk짧게기념일
        '
        Me.chk짧게기념일.AutoSize = True
        Me.chk짧게기념일.Checked = True
        Me.chk짧게기념일.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk짧게기념일.Enabled = False
        Me.chk짧게기념일.Location = New System.Drawing.Point(357, 66)
        Me.chk짧게기념일.Name = "chk짧게기념일"
        Me.chk짧게기념일.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게기념일.TabIndex = 326
        Me.chk짧게기념일.Text = "짧게"
        Me.chk짧게기념일.UseVisualStyleBackColor = True
        '
        'cmb기념일
        '
        Me.cmb기념일.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb기념일.FormattingEnabled = True
        Me.cmb기념일.Location = New System.Drawing.Point(282, 65)
        Me.cmb기념일.Name = "cmb기념일"
        Me.cmb기념일.Size = New System.Drawing.Size(69, T_1)
        Me.cmb기념일.TabIndex = 325
        '
        'chk짧게성명
        '
        Me.chk짧게성명.AutoSize = True
        Me.chk짧게성명.Location = New System.Drawing.Point(153, 67)
        Me.chk짧게성명.Name = "chk짧게성명"
        Me.chk짧게성명.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게성명.TabIndex = 324
        Me.chk짧게성명.Text = "짧게"
        Me.chk짧게성명.UseVisualStyleBackColor = True
        '
        'cmb성명
        '
        Me.cmb성명.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb성명.FormattingEnabled = True
        Me.cmb성명.Location = New System.Drawing.Point(78, 65)
        Me.cmb성명.Name = "cmb성명"
        Me.cmb성명.Size = New System.Drawing.Size(69, T_1)
        Me.cmb성명.TabIndex = 323
        '
        'chk짧게생일
        '
        Me.chk짧게생일.AutoSize = True
        Me.chk짧게생일.Checked = True
        Me.chk짧게생일.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk짧게생일.Enabled = False
        Me.chk짧게생일.Location = New System.Drawing.Point(357, 41)
        Me.chk짧게생일.Name = "chk짧게생일"
        Me.chk짧게생일.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게생일.TabIndex = 322
        Me.chk짧게생일.Text = "짧게"
        Me.chk짧게생일.UseVisualStyleBackColor = True
        '
        'cmb생일
        '
        Me.cmb생일.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb생일.FormattingEnabled = True
        Me.cmb생일.Location = New System.Drawing.Point(282, T_2)
        Me.cmb생일.Name = "cmb생일"
        Me.cmb생일.Size = New System.Drawing.Size(69, T_1)
        Me.cmb생일.TabIndex = 321
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(360, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = T_16
        Me.Label11.Text = "길이"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(T_15, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 12)
        Me.Label12.TabIndex = 319
        Me.Label12.Text = "위 치"
        '
        'chk짧게그룹
        '
        Me.chk짧게그룹.AutoSize = True
        Me.chk짧게그룹.Location = New System.Drawing.Point(153, 42)
        Me.chk짧게그룹.Name = "chk짧게그룹"
        Me.chk짧게그룹.Size = New System.Drawing.Size(48, 16)
        Me.chk짧게그룹.TabIndex = 318
        Me.chk짧게그룹.Text = "짧게"
        Me.chk짧게그룹.UseVisualStyleBackColor = True
        '
        'cmb그룹
        '
        Me.cmb그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb그룹.FormattingEnabled = True
        Me.cmb그룹.Location = New System.Drawing.Point(78, T_2)
        Me.cmb그룹.Name = "cmb그룹"
        Me.cmb그룹.Size = New System.Drawing.Size(69, T_1)
        Me.cmb그룹.TabIndex = 317
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(W_3, T_1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 316
        Me.Label10.Text = "길이"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(96, T_1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 12)
        Me.Label14.TabIndex = 288
        Me.Label14.Text = "위 치"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(21, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 287
        Me.Label15.Text = "항목명"
        '
        'lbl이동사용자52
        '
        Me.lbl이동사용자52.BackColor = System.Drawing.Color.Green
        Me.lbl이동사용자52.ForeColor = System.Drawing.Color.White
        Me.lbl이동사용자52.Location = New System.Drawing.Point(211, 301)
        Me.lbl이동사용자52.Name = "lbl이동사용자52"
        Me.lbl이동사용자52.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동사용자52.TabIndex = 272
        Me.lbl이동사용자52.Text = "사용자정의"
        Me.lbl이동사용자52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동사용자62
        '
        Me.lbl이동사용자62.BackColor = System.Drawing.Color.Green
        Me.lbl이동사용자62.ForeColor = System.Drawing.Color.White
        Me.lbl이동사용자62.Location = New System.Drawing.Point(211, 327)
        Me.lbl이동사용자62.Name = "lbl이동사용자62"
        Me.lbl이동사용자62.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동사용자62.TabIndex = 271
        Me.lbl이동사용자62.Text = "사용자정의"
        Me.lbl이동사용자62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동사용자32
        '
        Me.lbl이동사용자32.BackColor = System.Drawing.Color.Green
        Me.lbl이동사용자32.ForeColor = System.Drawing.Color.White
        Me.lbl이동사용자32.Location = New System.Drawing.Point(211, T_12)
        Me.lbl이동사용자32.Name = "lbl이동사용자32"
        Me.lbl이동사용자32.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동사용자32.TabIndex = 270
        Me.lbl이동사용자32.Text = "사용자정의"
        Me.lbl이동사용자32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동팩스2
        '
        Me.lbl이동팩스2.BackColor = System.Drawing.Color.Green
        Me.lbl이동팩스2.ForeColor = System.Drawing.Color.White
        Me.lbl이동팩스2.Location = New System.Drawing.Point(6, 265)
        Me.lbl이동팩스2.Name = "lbl이동팩스2"
        Me.lbl이동팩스2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동팩스2.TabIndex = 268
        Me.lbl이동팩스2.Text = "팩    스"
        Me.lbl이동팩스2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동자택전화2
        '
        Me.lbl이동자택전화2.BackColor = System.Drawing.Color.Green
        Me.lbl이동자택전화2.ForeColor = System.Drawing.Color.White
        Me.lbl이동자택전화2.Location = New System.Drawing.Point(6, L_2)
        Me.lbl이동자택전화2.Name = "lbl이동자택전화2"
        Me.lbl이동자택전화2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동자택전화2.TabIndex = W_2
        Me.lbl이동자택전화2.Text = "전화(자택)"
        Me.lbl이동자택전화2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동성명2
        '
        Me.lbl이동성명2.BackColor = System.Drawing.Color.Green
        Me.lbl이동성명2.ForeColor = System.Drawing.Color.White
        Me.lbl이동성명2.Location = New System.Drawing.Point(6, 65)
        Me.lbl이동성명2.Name = "lbl이동성명2"
        Me.lbl이동성명2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동성명2.TabIndex = 266
        Me.lbl이동성명2.Text = "성    명"
        Me.lbl이동성명2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동직책2
        '
        Me.lbl이동직책2.BackColor = System.Drawing.Color.Green
        Me.lbl이동직책2.ForeColor = System.Drawing.Color.White
        Me.lbl이동직책2.Location = New System.Drawing.Point(6, 91)
        Me.lbl이동직책2.Name = "lbl이동직책2"
        Me.lbl이동직책2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동직책2.TabIndex = 265
        Me.lbl이동직책2.Text = "직    책"
        Me.lbl이동직책2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동회사명2
        '
        Me.lbl이동회사명2.BackColor = System.Drawing.Color.Green
        Me.lbl이동회사명2.ForeColor = System.Drawing.Color.White
        Me.lbl이동회사명2.Location = New System.Drawing.Point(6, 126)
        Me.lbl이동회사명2.Name = "lbl이동회사명2"
        Me.lbl이동회사명2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동회사명2.TabIndex = 264
        Me.lbl이동회사명2.Text = "회 사 명"
        Me.lbl이동회사명2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동부서2
        '
        Me.lbl이동부서2.BackColor = System.Drawing.Color.Green
        Me.lbl이동부서2.ForeColor = System.Drawing.Color.White
        Me.lbl이동부서2.Location = New System.Drawing.Point(6, 152)
        Me.lbl이동부서2.Name = "lbl이동부서2"
        Me.lbl이동부서2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동부서2.TabIndex = 263
        Me.lbl이동부서2.Text = "부    서"
        Me.lbl이동부서2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동회사전화2
        '
        Me.lbl이동회사전화2.BackColor = System.Drawing.Color.Green
        Me.lbl이동회사전화2.ForeColor = System.Drawing.Color.White
        Me.lbl이동회사전화2.Location = New System.Drawing.Point(6, 178)
        Me.lbl이동회사전화2.Name = "lbl이동회사전화2"
        Me.lbl이동회사전화2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동회사전화2.TabIndex = 262
        Me.lbl이동회사전화2.Text = "전화(회사)"
        Me.lbl이동회사전화2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동휴대폰2
        '
        Me.lbl이동휴대폰2.BackColor = System.Drawing.Color.Green
        Me.lbl이동휴대폰2.ForeColor = System.Drawing.Color.White
        Me.lbl이동휴대폰2.Location = New System.Drawing.Point(6, 239)
        Me.lbl이동휴대폰2.Name = "lbl이동휴대폰2"
        Me.lbl이동휴대폰2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동휴대폰2.TabIndex = 261
        Me.lbl이동휴대폰2.Text = "휴 대 폰"
        Me.lbl이동휴대폰2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동홈페이지2
        '
        Me.lbl이동홈페이지2.BackColor = System.Drawing.Color.Green
        Me.lbl이동홈페이지2.ForeColor = System.Drawing.Color.White
        Me.lbl이동홈페이지2.Location = New System.Drawing.Point(6, T_15)
        Me.lbl이동홈페이지2.Name = "lbl이동홈페이지2"
        Me.lbl이동홈페이지2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동홈페이지2.TabIndex = T_13
        Me.lbl이동홈페이지2.Text = "홈페이지"
        Me.lbl이동홈페이지2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동이메일2
        '
        Me.lbl이동이메일2.BackColor = System.Drawing.Color.Green
        Me.lbl이동이메일2.ForeColor = System.Drawing.Color.White
        Me.lbl이동이메일2.Location = New System.Drawing.Point(6, 326)
        Me.lbl이동이메일2.Name = "lbl이동이메일2"
        Me.lbl이동이메일2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동이메일2.TabIndex = 259
        Me.lbl이동이메일2.Text = "이 메 일"
        Me.lbl이동이메일2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동생일2
        '
        Me.lbl이동생일2.BackColor = System.Drawing.Color.Green
        Me.lbl이동생일2.ForeColor = System.Drawing.Color.White
        Me.lbl이동생일2.Location = New System.Drawing.Point(210, T_2)
        Me.lbl이동생일2.Name = "lbl이동생일2"
        Me.lbl이동생일2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동생일2.TabIndex = 258
        Me.lbl이동생일2.Text = "생    일"
        Me.lbl이동생일2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동우편2
        '
        Me.lbl이동우편2.BackColor = System.Drawing.Color.Green
        Me.lbl이동우편2.ForeColor = System.Drawing.Color.White
        Me.lbl이동우편2.Location = New System.Drawing.Point(211, 92)
        Me.lbl이동우편2.Name = "lbl이동우편2"
        Me.lbl이동우편2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동우편2.TabIndex = 257
        Me.lbl이동우편2.Text = "회사우편"
        Me.lbl이동우편2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동주소2
        '
        Me.lbl이동주소2.BackColor = System.Drawing.Color.Green
        Me.lbl이동주소2.ForeColor = System.Drawing.Color.White
        Me.lbl이동주소2.Location = New System.Drawing.Point(211, 127)
        Me.lbl이동주소2.Name = "lbl이동주소2"
        Me.lbl이동주소2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동주소2.TabIndex = 256
        Me.lbl이동주소2.Text = "회사주소"
        Me.lbl이동주소2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동사용자42
        '
        Me.lbl이동사용자42.BackColor = System.Drawing.Color.Green
        Me.lbl이동사용자42.ForeColor = System.Drawing.Color.White
        Me.lbl이동사용자42.Location = New System.Drawing.Point(211, 266)
        Me.lbl이동사용자42.Name = "lbl이동사용자42"
        Me.lbl이동사용자42.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동사용자42.TabIndex = 255
        Me.lbl이동사용자42.Text = "사용자정의"
        Me.lbl이동사용자42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동라벨인쇄2
        '
        Me.lbl이동라벨인쇄2.BackColor = System.Drawing.Color.Green
        Me.lbl이동라벨인쇄2.ForeColor = System.Drawing.Color.White
        Me.lbl이동라벨인쇄2.Location = New System.Drawing.Point(211, 153)
        Me.lbl이동라벨인쇄2.Name = "lbl이동라벨인쇄2"
        Me.lbl이동라벨인쇄2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동라벨인쇄2.TabIndex = 254
        Me.lbl이동라벨인쇄2.Text = "라벨인쇄"
        Me.lbl이동라벨인쇄2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동사용자12
        '
        Me.lbl이동사용자12.BackColor = System.Drawing.Color.Green
        Me.lbl이동사용자12.ForeColor = System.Drawing.Color.White
        Me.lbl이동사용자12.Location = New System.Drawing.Point(211, 179)
        Me.lbl이동사용자12.Name = "lbl이동사용자12"
        Me.lbl이동사용자12.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동사용자12.TabIndex = 253
        Me.lbl이동사용자12.Text = "사용자정의"
        Me.lbl이동사용자12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동사용자22
        '
        Me.lbl이동사용자22.BackColor = System.Drawing.Color.Green
        Me.lbl이동사용자22.ForeColor = System.Drawing.Color.White
        Me.lbl이동사용자22.Location = New System.Drawing.Point(211, 214)
        Me.lbl이동사용자22.Name = "lbl이동사용자22"
        Me.lbl이동사용자22.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동사용자22.TabIndex = 252
        Me.lbl이동사용자22.Text = "사용자정의"
        Me.lbl이동사용자22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동그룹2
        '
        Me.lbl이동그룹2.BackColor = System.Drawing.Color.Green
        Me.lbl이동그룹2.ForeColor = System.Drawing.Color.White
        Me.lbl이동그룹2.Location = New System.Drawing.Point(6, T_2)
        Me.lbl이동그룹2.Name = "lbl이동그룹2"
        Me.lbl이동그룹2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동그룹2.TabIndex = 251
        Me.lbl이동그룹2.Text = "그    룹"
        Me.lbl이동그룹2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl이동기념일2
        '
        Me.lbl이동기념일2.BackColor = System.Drawing.Color.Green
        Me.lbl이동기념일2.ForeColor = System.Drawing.Color.White
        Me.lbl이동기념일2.Location = New System.Drawing.Point(210, 66)
        Me.lbl이동기념일2.Name = "lbl이동기념일2"
        Me.lbl이동기념일2.Size = New System.Drawing.Size(68, T_1)
        Me.lbl이동기념일2.TabIndex = 269
        Me.lbl이동기념일2.Text = "결혼기념일"
        Me.lbl이동기념일2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(19, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 283
        Me.Label18.Text = "초기값"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(3, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 12)
        Me.Label19.TabIndex = 207
        Me.Label19.Text = "그   룹"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(3, 113)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 12)
        Me.Label20.TabIndex = 207
        Me.Label20.Text = "성   명"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(3, T_7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 12)
        Me.Label21.TabIndex = 207
        Me.Label21.Text = "직   책"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(3, 166)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 12)
        Me.Label23.TabIndex = 207
        Me.Label23.Text = "회 사 명"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(3, 192)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 12)
        Me.Label24.TabIndex = 207
        Me.Label24.Text = "부   서"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(3, 218)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 12)
        Me.Label25.TabIndex = 207
        Me.Label25.Text = "전화(회사)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(3, 241)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 12)
        Me.Label26.TabIndex = 207
        Me.Label26.Text = "전화(자택)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(3, 322)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 12)
        Me.Label27.TabIndex = 207
        Me.Label27.Text = "홈페이지"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(3, 269)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 12)
        Me.Label28.TabIndex = 207
        Me.Label28.Text = "휴 대 폰"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(3, 295)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 12)
        Me.Label30.TabIndex = 207
        Me.Label30.Text = "팩   스"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(3, 374)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(71, 12)
        Me.Label32.TabIndex = 207
        Me.Label32.Text = "생   일"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(3, 348)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 12)
        Me.Label34.TabIndex = 207
        Me.Label34.Text = "이 메 일"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(315, 294)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 12)
        Me.Label36.TabIndex = 292
        Me.Label36.Text = "사용자정의"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(315, 347)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 12)
        Me.Label38.TabIndex = 291
        Me.Label38.Text = "사용자정의"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(315, 373)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 12)
        Me.Label40.TabIndex = 290
        Me.Label40.Text = "메   모"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(315, 321)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 12)
        Me.Label42.TabIndex = 295
        Me.Label42.Text = "사용자정의"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(315, 268)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(72, 12)
        Me.Label44.TabIndex = 294
        Me.Label44.Text = "사용자정의"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(315, T_12)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(72, 12)
        Me.Label46.TabIndex = 293
        Me.Label46.Text = "사용자정의"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(315, 217)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(72, 12)
        Me.Label59.TabIndex = 286
        Me.Label59.Text = "라벨인쇄"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(315, 191)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(72, 12)
        Me.Label60.TabIndex = 285
        Me.Label60.Text = "회사주소"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(315, 165)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(72, 12)
        Me.Label61.TabIndex = 284
        Me.Label61.Text = "회사우편"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(315, 139)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(72, 12)
        Me.Label62.TabIndex = 289
        Me.Label62.Text = "자택주소"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(315, 112)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(72, 12)
        Me.Label63.TabIndex = 288
        Me.Label63.Text = "자택우편"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(315, 86)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(72, 12)
        Me.Label64.TabIndex = 287
        Me.Label64.Text = "결혼기념일"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(328, 64)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(41, 12)
        Me.Label65.TabIndex = 283
        Me.Label65.Text = "초기값"
        '
        'frmJusoname
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(668, 499)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmJusoname"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "주소록 항목 이름 및 색깔 변경"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
