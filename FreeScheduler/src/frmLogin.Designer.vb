<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl안내 = New System.Windows.Forms.Label()
        Me.txt비밀번호 = New System.Windows.Forms.TextBox()
        Me.btn확인 = New System.Windows.Forms.Button()
        Me.btn취소 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl안내
        '
        Me.lbl안내.AutoSize = True
        Me.lbl안내.Location = New System.Drawing.Point(14, 16)
        Me.lbl안내.Name = "lbl안내"
        Me.lbl안내.Size = New System.Drawing.Size(145, 12)
        Me.lbl안내.TabIndex = 0
        Me.lbl안내.Text = "비밀번호를 입력하십시오."
        '
        'txt비밀번호
        '
        Me.txt비밀번호.Location = New System.Drawing.Point(16, 40)
        Me.txt비밀번호.Name = "txt비밀번호"
        Me.txt비밀번호.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt비밀번호.Size = New System.Drawing.Size(246, 21)
        Me.txt비밀번호.TabIndex = 1
        '
        'btn확인
        '
        Me.btn확인.Location = New System.Drawing.Point(106, 74)
        Me.btn확인.Name = "btn확인"
        Me.btn확인.Size = New System.Drawing.Size(75, 25)
        Me.btn확인.TabIndex = 2
        Me.btn확인.Text = "확인"
        Me.btn확인.UseVisualStyleBackColor = True
        '
        'btn취소
        '
        Me.btn취소.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn취소.Location = New System.Drawing.Point(187, 74)
        Me.btn취소.Name = "btn취소"
        Me.btn취소.Size = New System.Drawing.Size(75, 25)
        Me.btn취소.TabIndex = 3
        Me.btn취소.Text = "취소"
        Me.btn취소.UseVisualStyleBackColor = True
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btn확인
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn취소
        Me.ClientSize = New System.Drawing.Size(278, 112)
        Me.Controls.Add(Me.btn취소)
        Me.Controls.Add(Me.btn확인)
        Me.Controls.Add(Me.txt비밀번호)
        Me.Controls.Add(Me.lbl안내)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "프리스케줄러 로그인"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl안내 As System.Windows.Forms.Label
    Friend WithEvents txt비밀번호 As System.Windows.Forms.TextBox
    Friend WithEvents btn확인 As System.Windows.Forms.Button
    Friend WithEvents btn취소 As System.Windows.Forms.Button
End Class
