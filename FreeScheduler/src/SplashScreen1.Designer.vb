<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen1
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
        Me.lbl제목 = New System.Windows.Forms.Label()
        Me.lbl버전 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl제목
        '
        Me.lbl제목.Font = New System.Drawing.Font("굴림", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lbl제목.ForeColor = System.Drawing.Color.White
        Me.lbl제목.Location = New System.Drawing.Point(12, 40)
        Me.lbl제목.Name = "lbl제목"
        Me.lbl제목.Size = New System.Drawing.Size(376, 40)
        Me.lbl제목.TabIndex = 0
        Me.lbl제목.Text = "프리스케줄러"
        Me.lbl제목.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl버전
        '
        Me.lbl버전.ForeColor = System.Drawing.Color.White
        Me.lbl버전.Location = New System.Drawing.Point(12, 100)
        Me.lbl버전.Name = "lbl버전"
        Me.lbl버전.Size = New System.Drawing.Size(376, 20)
        Me.lbl버전.TabIndex = 1
        Me.lbl버전.Text = "자료를 읽고 있습니다..."
        Me.lbl버전.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(400, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl버전)
        Me.Controls.Add(Me.lbl제목)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl제목 As System.Windows.Forms.Label
    Friend WithEvents lbl버전 As System.Windows.Forms.Label
End Class
