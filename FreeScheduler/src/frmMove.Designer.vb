<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMove
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl날짜상태 = New System.Windows.Forms.Label()
        Me.dtp이동일자 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt머리글 = New System.Windows.Forms.TextBox()
        Me.rbtnMove = New System.Windows.Forms.RadioButton()
        Me.rbtnCopy2 = New System.Windows.Forms.RadioButton()
        Me.rbtnCopy1 = New System.Windows.Forms.RadioButton()
        Me.lbl설명 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkBlue
        Me.Label8.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(21, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(335, 32)
        Me.Label8.TabIndex = 277
        Me.Label8.Text = "일정 이동 및 복사"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl날짜상태)
        Me.GroupBox1.Controls.Add(Me.dtp이동일자)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(335, 64)
        Me.GroupBox1.TabIndex = 278
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "이동 및 복사할 날짜"
        '
        'lbl날짜상태
        '
        Me.lbl날짜상태.AutoSize = True
        Me.lbl날짜상태.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl날짜상태.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl날짜상태.Location = New System.Drawing.Point(174, 29)
        Me.lbl날짜상태.Name = "lbl날짜상태"
        Me.lbl날짜상태.Size = New System.Drawing.Size(47, 15)
        Me.lbl날짜상태.TabIndex = 281
        Me.lbl날짜상태.Text = "00 전"
        '
        'dtp이동일자
        '
        Me.dtp이동일자.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtp이동일자.Location = New System.Drawing.Point(22, 24)
        Me.dtp이동일자.Name = "dtp이동일자"
        Me.dtp이동일자.Size = New System.Drawing.Size(148, 26)
        Me.dtp이동일자.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txt머리글)
        Me.GroupBox2.Controls.Add(Me.rbtnMove)
        Me.GroupBox2.Controls.Add(Me.rbtnCopy2)
        Me.GroupBox2.Controls.Add(Me.rbtnCopy1)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 228)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(335, 116)
        Me.GroupBox2.TabIndex = 279
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "이동 및 복사 선택"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "머리글 삽입"
        '
        'txt머리글
        '
        Me.txt머리글.Location = New System.Drawing.Point(104, 84)
        Me.txt머리글.Name = "txt머리글"
        Me.txt머리글.Size = New System.Drawing.Size(180, 21)
        Me.txt머리글.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txt머리글, "기존일정 앞에 입력된 내용을 추가하여 줍니다.")
        '
        'rbtnMove
        '
        Me.rbtnMove.AutoSize = True
        Me.rbtnMove.Checked = True
        Me.rbtnMove.Location = New System.Drawing.Point(16, 20)
        Me.rbtnMove.Name = "rbtnMove"
        Me.rbtnMove.Size = New System.Drawing.Size(158, 16)
        Me.rbtnMove.TabIndex = 2
        Me.rbtnMove.TabStop = True
        Me.rbtnMove.Text = "이동 (기존일정 삭제)(&M)"
        Me.rbtnMove.UseVisualStyleBackColor = True
        '
        'rbtnCopy2
        '
        Me.rbtnCopy2.AutoSize = True
        Me.rbtnCopy2.Location = New System.Drawing.Point(16, 68)
        Me.rbtnCopy2.Name = "rbtnCopy2"
        Me.rbtnCopy2.Size = New System.Drawing.Size(307, 16)
        Me.rbtnCopy2.TabIndex = 3
        Me.rbtnCopy2.Text = "복사 (기존일정 머리글 삽입 후 보존, 완료표시됨)(&D)"
        Me.rbtnCopy2.UseVisualStyleBackColor = True
        '
        'rbtnCopy1
        '
        Me.rbtnCopy1.AutoSize = True
        Me.rbtnCopy1.Location = New System.Drawing.Point(16, 44)
        Me.rbtnCopy1.Name = "rbtnCopy1"
        Me.rbtnCopy1.Size = New System.Drawing.Size(156, 16)
        Me.rbtnCopy1.TabIndex = 2
        Me.rbtnCopy1.Text = "복사 (기존일정 보존)(&C)"
        Me.rbtnCopy1.UseVisualStyleBackColor = True
        '
        'lbl설명
        '
        Me.lbl설명.AutoSize = True
        Me.lbl설명.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl설명.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl설명.Location = New System.Drawing.Point(35, 70)
        Me.lbl설명.Name = "lbl설명"
        Me.lbl설명.Size = New System.Drawing.Size(113, 12)
        Me.lbl설명.TabIndex = 280
        Me.lbl설명.Text = "선택한 일정 총 00건"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(276, 361)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 281
        Me.btnCancel.Text = "취소(Esc)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(176, 361)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 28)
        Me.btnOk.TabIndex = 282
        Me.btnOk.Text = "확인(&O)"
        Me.ToolTip1.SetToolTip(Me.btnOk, "실행(Alt + O 혹은 Enter)")
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'frmMove
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(378, 413)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lbl설명)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label8)
        Me.Name = "frmMove"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "일정 이동 및 복사"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents dtp이동일자 As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents txt머리글 As TextBox
    Friend WithEvents rbtnMove As RadioButton
    Friend WithEvents rbtnCopy2 As RadioButton
    Friend WithEvents rbtnCopy1 As RadioButton
    Friend WithEvents lbl설명 As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOk As Button
    Friend WithEvents lbl날짜상태 As Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
