<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabelPrint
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Cmb그룹 = New System.Windows.Forms.ComboBox()
        Me.rbtn그룹별출력 = New System.Windows.Forms.RadioButton()
        Me.rbtn선택영역출력 = New System.Windows.Forms.RadioButton()
        Me.btn출력 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Cmb그룹)
        Me.GroupBox1.Controls.Add(Me.rbtn그룹별출력)
        Me.GroupBox1.Controls.Add(Me.rbtn선택영역출력)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "라벨 인쇄 대상"
        '
        'rbtn선택영역출력
        '
        Me.rbtn선택영역출력.AutoSize = True
        Me.rbtn선택영역출력.Checked = True
        Me.rbtn선택영역출력.Location = New System.Drawing.Point(16, 26)
        Me.rbtn선택영역출력.Name = "rbtn선택영역출력"
        Me.rbtn선택영역출력.Size = New System.Drawing.Size(135, 16)
        Me.rbtn선택영역출력.TabIndex = 0
        Me.rbtn선택영역출력.TabStop = True
        Me.rbtn선택영역출력.Text = "선택한 주소록 출력"
        Me.rbtn선택영역출력.UseVisualStyleBackColor = True
        '
        'rbtn그룹별출력
        '
        Me.rbtn그룹별출력.AutoSize = True
        Me.rbtn그룹별출력.Location = New System.Drawing.Point(16, 58)
        Me.rbtn그룹별출력.Name = "rbtn그룹별출력"
        Me.rbtn그룹별출력.Size = New System.Drawing.Size(87, 16)
        Me.rbtn그룹별출력.TabIndex = 1
        Me.rbtn그룹별출력.Text = "그룹별 출력"
        Me.rbtn그룹별출력.UseVisualStyleBackColor = True
        '
        'Cmb그룹
        '
        Me.Cmb그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb그룹.Enabled = False
        Me.Cmb그룹.FormattingEnabled = True
        Me.Cmb그룹.Location = New System.Drawing.Point(120, 56)
        Me.Cmb그룹.Name = "Cmb그룹"
        Me.Cmb그룹.Size = New System.Drawing.Size(164, 20)
        Me.Cmb그룹.TabIndex = 2
        '
        'btn출력
        '
        Me.btn출력.Location = New System.Drawing.Point(104, 120)
        Me.btn출력.Name = "btn출력"
        Me.btn출력.Size = New System.Drawing.Size(100, 22)
        Me.btn출력.TabIndex = 1
        Me.btn출력.Text = "출력(&O)"
        Me.btn출력.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(212, 120)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(100, 22)
        Me.btn닫기.TabIndex = 2
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'frmLabelPrint
        '
        Me.AcceptButton = Me.btn출력
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(326, 156)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn출력)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLabelPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "라벨 인쇄"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents rbtn그룹별출력 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn선택영역출력 As System.Windows.Forms.RadioButton
    Friend WithEvents btn출력 As System.Windows.Forms.Button
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
End Class
