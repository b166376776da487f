<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGiho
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GrdGiho1 = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GrdGiho2 = New System.Windows.Forms.DataGridView()
        Me.txt선택 = New System.Windows.Forms.TextBox()
        Me.btn선택 = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.lbl미리 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.GrdGiho1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.GrdGiho2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(260, 200)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GrdGiho1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(252, 175)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "기호 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GrdGiho1
        '
        Me.GrdGiho1.AllowUserToAddRows = False
        Me.GrdGiho1.AllowUserToDeleteRows = False
        Me.GrdGiho1.AllowUserToResizeColumns = False
        Me.GrdGiho1.AllowUserToResizeRows = False
        Me.GrdGiho1.BackgroundColor = System.Drawing.Color.White
        Me.GrdGiho1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdGiho1.ColumnHeadersVisible = False
        Me.GrdGiho1.Location = New System.Drawing.Point(4, 4)
        Me.GrdGiho1.MultiSelect = False
        Me.GrdGiho1.Name = "GrdGiho1"
        Me.GrdGiho1.ReadOnly = True
        Me.GrdGiho1.RowHeadersVisible = False
        Me.GrdGiho1.RowTemplate.Height = 23
        Me.GrdGiho1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GrdGiho1.ShowCellToolTips = False
        Me.GrdGiho1.Size = New System.Drawing.Size(244, 166)
        Me.GrdGiho1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GrdGiho2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(252, 175)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "기호 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GrdGiho2
        '
        Me.GrdGiho2.AllowUserToAddRows = False
        Me.GrdGiho2.AllowUserToDeleteRows = False
        Me.GrdGiho2.AllowUserToResizeColumns = False
        Me.GrdGiho2.AllowUserToResizeRows = False
        Me.GrdGiho2.BackgroundColor = System.Drawing.Color.White
        Me.GrdGiho2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdGiho2.ColumnHeadersVisible = False
        Me.GrdGiho2.Location = New System.Drawing.Point(4, 4)
        Me.GrdGiho2.MultiSelect = False
        Me.GrdGiho2.Name = "GrdGiho2"
        Me.GrdGiho2.ReadOnly = True
        Me.GrdGiho2.RowHeadersVisible = False
        Me.GrdGiho2.RowTemplate.Height = 23
        Me.GrdGiho2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GrdGiho2.ShowCellToolTips = False
        Me.GrdGiho2.Size = New System.Drawing.Size(244, 166)
        Me.GrdGiho2.TabIndex = 1
        '
        'txt선택
        '
        Me.txt선택.Location = New System.Drawing.Point(12, 216)
        Me.txt선택.Name = "txt선택"
        Me.txt선택.Size = New System.Drawing.Size(256, 21)
        Me.txt선택.TabIndex = 1
        '
        'btn선택
        '
        Me.btn선택.Location = New System.Drawing.Point(286, 215)
        Me.btn선택.Name = "btn선택"
        Me.btn선택.Size = New System.Drawing.Size(82, 24)
        Me.btn선택.TabIndex = 3
        Me.btn선택.Text = "선택(&P)"
        Me.btn선택.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(286, 184)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(82, 24)
        Me.btnCopy.TabIndex = 4
        Me.btnCopy.Text = "복사(&C)"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(286, 60)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(82, 24)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "닫기"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(286, 32)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(82, 24)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "넣기(&O)"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'lbl미리
        '
        Me.lbl미리.BackColor = System.Drawing.Color.White
        Me.lbl미리.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl미리.Font = New System.Drawing.Font("굴림", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl미리.Location = New System.Drawing.Point(288, 100)
        Me.lbl미리.Name = "lbl미리"
        Me.lbl미리.Size = New System.Drawing.Size(80, 68)
        Me.lbl미리.TabIndex = 7
        Me.lbl미리.Text = "T"
        Me.lbl미리.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGiho
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(381, 253)
        Me.Controls.Add(Me.lbl미리)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btn선택)
        Me.Controls.Add(Me.txt선택)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmGiho"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "기호넣기"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.GrdGiho1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.GrdGiho2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GrdGiho1 As DataGridView
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GrdGiho2 As DataGridView
    Friend WithEvents txt선택 As TextBox
    Friend WithEvents btn선택 As Button
    Friend WithEvents btnCopy As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnOk As Button
    Friend WithEvents lbl미리 As Label
End Class
