<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHoliday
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
        Me.LstCategori = New System.Windows.Forms.ListBox()
        Me.Grd특기사항 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn인쇄 = New System.Windows.Forms.Button()
        Me.btn추가 = New System.Windows.Forms.Button()
        Me.btn수정 = New System.Windows.Forms.Button()
        Me.btn삭제 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.dtp기준년도 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl건수 = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.gboxHolidaySel = New System.Windows.Forms.GroupBox()
        Me.rbtnUserSel = New System.Windows.Forms.RadioButton()
        Me.rbtnKorea = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Grd특기사항, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.gboxHolidaySel.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstCategori
        '
        Me.LstCategori.BackColor = System.Drawing.Color.Azure
        Me.LstCategori.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstCategori.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.LstCategori.FormattingEnabled = True
        Me.LstCategori.ItemHeight = 25
        Me.LstCategori.Location = New System.Drawing.Point(8, 26)
        Me.LstCategori.Name = "LstCategori"
        Me.LstCategori.Size = New System.Drawing.Size(132, 402)
        Me.LstCategori.TabIndex = 1
        '
        'Grd특기사항
        '
        Me.Grd특기사항.AllowUserToAddRows = False
        Me.Grd특기사항.AllowUserToDeleteRows = False
        Me.Grd특기사항.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grd특기사항.Location = New System.Drawing.Point(144, 26)
        Me.Grd특기사항.Name = "Grd특기사항"
        Me.Grd특기사항.ReadOnly = True
        Me.Grd특기사항.RowTemplate.Height = 23
        Me.Grd특기사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grd특기사항.Size = New System.Drawing.Size(588, 434)
        Me.Grd특기사항.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel1.Controls.Add(Me.btn인쇄)
        Me.Panel1.Controls.Add(Me.btn추가)
        Me.Panel1.Controls.Add(Me.btn수정)
        Me.Panel1.Controls.Add(Me.btn삭제)
        Me.Panel1.Controls.Add(Me.btn닫기)
        Me.Panel1.Location = New System.Drawing.Point(287, 468)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(443, 44)
        Me.Panel1.TabIndex = 3
        '
        'btn인쇄
        '
        Me.btn인쇄.Location = New System.Drawing.Point(9, 10)
        Me.btn인쇄.Name = "btn인쇄"
        Me.btn인쇄.Size = New System.Drawing.Size(67, 24)
        Me.btn인쇄.TabIndex = 55
        Me.btn인쇄.Text = "인쇄(&P)"
        Me.btn인쇄.UseVisualStyleBackColor = True
        '
        'btn추가
        '
        Me.btn추가.Location = New System.Drawing.Point(85, 10)
        Me.btn추가.Name = "btn추가"
        Me.btn추가.Size = New System.Drawing.Size(67, 24)
        Me.btn추가.TabIndex = 54
        Me.btn추가.Text = "추가(&A)"
        Me.btn추가.UseVisualStyleBackColor = True
        '
        'btn수정
        '
        Me.btn수정.Location = New System.Drawing.Point(162, 10)
        Me.btn수정.Name = "btn수정"
        Me.btn수정.Size = New System.Drawing.Size(67, 24)
        Me.btn수정.TabIndex = 53
        Me.btn수정.Text = "수정(&E)"
        Me.btn수정.UseVisualStyleBackColor = True
        '
        'btn삭제
        '
        Me.btn삭제.Location = New System.Drawing.Point(238, 10)
        Me.btn삭제.Name = "btn삭제"
        Me.btn삭제.Size = New System.Drawing.Size(67, 24)
        Me.btn삭제.TabIndex = 52
        Me.btn삭제.Text = "삭제(&D)"
        Me.btn삭제.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(362, 10)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(67, 24)
        Me.btn닫기.TabIndex = 51
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'dtp기준년도
        '
        Me.dtp기준년도.Location = New System.Drawing.Point(536, 4)
        Me.dtp기준년도.Name = "dtp기준년도"
        Me.dtp기준년도.Size = New System.Drawing.Size(60, 21)
        Me.dtp기준년도.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(448, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "기준연도"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl건수
        '
        Me.Lbl건수.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Lbl건수.AutoSize = True
        Me.Lbl건수.Location = New System.Drawing.Point(668, 5)
        Me.Lbl건수.Name = "Lbl건수"
        Me.Lbl건수.Size = New System.Drawing.Size(113, 12)
        Me.Lbl건수.TabIndex = 37
        Me.Lbl건수.Text = "현위치/총건수 : 0/0"
        Me.Lbl건수.Visible = False
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(144, 2)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(100, 21)
        Me.txtFind.TabIndex = 0
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(246, 2)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(39, 23)
        Me.btnFind.TabIndex = 39
        Me.btnFind.Text = "검색"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'gboxHolidaySel
        '
        Me.gboxHolidaySel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.gboxHolidaySel.Controls.Add(Me.rbtnUserSel)
        Me.gboxHolidaySel.Controls.Add(Me.rbtnKorea)
        Me.gboxHolidaySel.Location = New System.Drawing.Point(8, 469)
        Me.gboxHolidaySel.Name = "gboxHolidaySel"
        Me.gboxHolidaySel.Size = New System.Drawing.Size(224, 40)
        Me.gboxHolidaySel.TabIndex = 40
        Me.gboxHolidaySel.TabStop = False
        Me.gboxHolidaySel.Text = "공휴일 선택"
        '
        'rbtnUserSel
        '
        Me.rbtnUserSel.AutoSize = True
        Me.rbtnUserSel.Location = New System.Drawing.Point(130, 17)
        Me.rbtnUserSel.Name = "rbtnUserSel"
        Me.rbtnUserSel.Size = New System.Drawing.Size(87, 16)
        Me.rbtnUserSel.TabIndex = 2
        Me.rbtnUserSel.TabStop = True
        Me.rbtnUserSel.Text = "사용자 지정"
        Me.ToolTip1.SetToolTip(Me.rbtnUserSel, "선택시 대한민국법정공휴일은 무시하고 사용자가 특기사항관리에서 지정한 공휴일을 표시합니다.")
        Me.rbtnUserSel.UseVisualStyleBackColor = True
        '
        'rbtnKorea
        '
        Me.rbtnKorea.AutoSize = True
        Me.rbtnKorea.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtnKorea.Location = New System.Drawing.Point(12, 17)
        Me.rbtnKorea.Name = "rbtnKorea"
        Me.rbtnKorea.Size = New System.Drawing.Size(111, 16)
        Me.rbtnKorea.TabIndex = 1
        Me.rbtnKorea.TabStop = True
        Me.rbtnKorea.Text = "대한민국 공휴일"
        Me.ToolTip1.SetToolTip(Me.rbtnKorea, "선택시 대한민국 법정공휴일을 표시합니다.")
        Me.rbtnKorea.UseVisualStyleBackColor = True
        '
        'frmHoliday
        '
        Me.AcceptButton = Me.btnFind
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(741, 513)
        Me.Controls.Add(Me.gboxHolidaySel)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.Lbl건수)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtp기준년도)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Grd특기사항)
        Me.Controls.Add(Me.LstCategori)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(760, 2000)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(698, 200)
        Me.Name = "frmHoliday"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "특기사항 관리"
        CType(Me.Grd특기사항, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.gboxHolidaySel.ResumeLayout(False)
        Me.gboxHolidaySel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LstCategori As ListBox
    Friend WithEvents Grd특기사항 As DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btn닫기 As Button
    Friend WithEvents btn인쇄 As Button
    Friend WithEvents btn추가 As Button
    Friend WithEvents btn수정 As Button
    Friend WithEvents btn삭제 As Button
    Friend WithEvents dtp기준년도 As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents Lbl건수 As Label
    Friend WithEvents txtFind As TextBox
    Friend WithEvents btnFind As Button
    Friend WithEvents gboxHolidaySel As GroupBox
    Friend WithEvents rbtnUserSel As RadioButton
    Friend WithEvents rbtnKorea As RadioButton
    Friend WithEvents ToolTip1 As ToolTip
End Class
