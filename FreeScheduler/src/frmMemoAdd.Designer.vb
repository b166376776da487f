<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemoAdd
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
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.btn날짜 = New System.Windows.Forms.Button()
        Me.chk루트 = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblMemo
        '
        Me.lblMemo.AutoSize = True
        Me.lblMemo.Location = New System.Drawing.Point(12, 20)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(57, 12)
        Me.lblMemo.TabIndex = 0
        Me.lblMemo.Text = "폴더 이름"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(84, 16)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(268, 21)
        Me.txtMemo.TabIndex = 1
        '
        'btn날짜
        '
        Me.btn날짜.Location = New System.Drawing.Point(14, 51)
        Me.btn날짜.Name = "btn날짜"
        Me.btn날짜.Size = New System.Drawing.Size(108, 24)
        Me.btn날짜.TabIndex = 2
        Me.btn날짜.Text = "날짜넣기(&D)"
        Me.btn날짜.UseVisualStyleBackColor = True
        '
        'chk루트
        '
        Me.chk루트.AutoSize = True
        Me.chk루트.Location = New System.Drawing.Point(16, 84)
        Me.chk루트.Name = "chk루트"
        Me.chk루트.Size = New System.Drawing.Size(134, 16)
        Me.chk루트.TabIndex = 3
        Me.chk루트.Text = "루트(최상위)에 생성"
        Me.chk루트.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(260, 51)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "취 소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(156, 51)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 24)
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "추가(&O)"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'frmMemoAdd
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(365, 107)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chk루트)
        Me.Controls.Add(Me.btn날짜)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.lblMemo)
        Me.Name = "frmMemoAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmMemoAdd"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents btn날짜 As System.Windows.Forms.Button
    Friend WithEvents chk루트 As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
End Class
