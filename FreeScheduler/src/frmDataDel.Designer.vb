<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataDel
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Dtp기준일자 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn이전일정삭제 = New System.Windows.Forms.Button()
        Me.btn이후일정삭제 = New System.Windows.Forms.Button()
        Me.btn모든일정삭제 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn모든일메모삭제 = New System.Windows.Forms.Button()
        Me.btn이후일메모삭제 = New System.Windows.Forms.Button()
        Me.btn이전일메모삭제 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn모든월메모삭제 = New System.Windows.Forms.Button()
        Me.btn이후월메모삭제 = New System.Windows.Forms.Button()
        Me.btn이전월메모삭제 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btn이전추진삭제 = New System.Windows.Forms.Button()
        Me.btn이후추진삭제 = New System.Windows.Forms.Button()
        Me.btn모든추진삭제 = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn모든일정삭제)
        Me.GroupBox1.Controls.Add(Me.btn이후일정삭제)
        Me.GroupBox1.Controls.Add(Me.btn이전일정삭제)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 102)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "일정"
        '
        'Dtp기준일자
        '
        Me.Dtp기준일자.CalendarFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Dtp기준일자.Location = New System.Drawing.Point(72, 12)
        Me.Dtp기준일자.Name = "Dtp기준일자"
        Me.Dtp기준일자.Size = New System.Drawing.Size(207, 21)
        Me.Dtp기준일자.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "기준일자"
        '
        'btn이전일정삭제
        '
        Me.btn이전일정삭제.Location = New System.Drawing.Point(30, 17)
        Me.btn이전일정삭제.Name = "btn이전일정삭제"
        Me.btn이전일정삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn이전일정삭제.TabIndex = 0
        Me.btn이전일정삭제.Text = "기준일 이전 모든 일정 삭제"
        Me.btn이전일정삭제.UseVisualStyleBackColor = True
        '
        'btn이후일정삭제
        '
        Me.btn이후일정삭제.Location = New System.Drawing.Point(30, 45)
        Me.btn이후일정삭제.Name = "btn이후일정삭제"
        Me.btn이후일정삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn이후일정삭제.TabIndex = 1
        Me.btn이후일정삭제.Text = "기준일 이후 모든 일정 삭제"
        Me.btn이후일정삭제.UseVisualStyleBackColor = True
        '
        'btn모든일정삭제
        '
        Me.btn모든일정삭제.Location = New System.Drawing.Point(30, 72)
        Me.btn모든일정삭제.Name = "btn모든일정삭제"
        Me.btn모든일정삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn모든일정삭제.TabIndex = 2
        Me.btn모든일정삭제.Text = "모든 일정 삭제"
        Me.btn모든일정삭제.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn모든일메모삭제)
        Me.GroupBox2.Controls.Add(Me.btn이후일메모삭제)
        Me.GroupBox2.Controls.Add(Me.btn이전일메모삭제)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 159)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 105)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "일별 메모"
        '
        'btn모든일메모삭제
        '
        Me.btn모든일메모삭제.Location = New System.Drawing.Point(30, 72)
        Me.btn모든일메모삭제.Name = "btn모든일메모삭제"
        Me.btn모든일메모삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn모든일메모삭제.TabIndex = 2
        Me.btn모든일메모삭제.Text = "모든 일별메모 삭제"
        Me.btn모든일메모삭제.UseVisualStyleBackColor = True
        '
        'btn이후일메모삭제
        '
        Me.btn이후일메모삭제.Location = New System.Drawing.Point(30, 45)
        Me.btn이후일메모삭제.Name = "btn이후일메모삭제"
        Me.btn이후일메모삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn이후일메모삭제.TabIndex = 1
        Me.btn이후일메모삭제.Text = "기준일 이후 모든 일별메모 삭제"
        Me.btn이후일메모삭제.UseVisualStyleBackColor = True
        '
        'btn이전일메모삭제
        '
        Me.btn이전일메모삭제.Location = New System.Drawing.Point(30, 17)
        Me.btn이전일메모삭제.Name = "btn이전일메모삭제"
        Me.btn이전일메모삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn이전일메모삭제.TabIndex = 0
        Me.btn이전일메모삭제.Text = "기준일 이전 모든 일별메모 삭제"
        Me.btn이전일메모삭제.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn모든월메모삭제)
        Me.GroupBox3.Controls.Add(Me.btn이후월메모삭제)
        Me.GroupBox3.Controls.Add(Me.btn이전월메모삭제)
        Me.GroupBox3.Location = New System.Drawing.Point(297, 42)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(279, 105)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "월별 메모"
        '
        'btn모든월메모삭제
        '
        Me.btn모든월메모삭제.Location = New System.Drawing.Point(38, 72)
        Me.btn모든월메모삭제.Name = "btn모든월메모삭제"
        Me.btn모든월메모삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn모든월메모삭제.TabIndex = 2
        Me.btn모든월메모삭제.Text = "모든 월별메모 삭제"
        Me.btn모든월메모삭제.UseVisualStyleBackColor = True
        '
        'btn이후월메모삭제
        '
        Me.btn이후월메모삭제.Location = New System.Drawing.Point(38, 45)
        Me.btn이후월메모삭제.Name = "btn이후월메모삭제"
        Me.btn이후월메모삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn이후월메모삭제.TabIndex = 1
        Me.btn이후월메모삭제.Text = "기준일 이후 모든 월별메모 삭제"
        Me.btn이후월메모삭제.UseVisualStyleBackColor = True
        '
        'btn이전월메모삭제
        '
        Me.btn이전월메모삭제.Location = New System.Drawing.Point(38, 17)
        Me.btn이전월메모삭제.Name = "btn이전월메모삭제"
        Me.btn이전월메모삭제.Size = New System.Drawing.Size(204, 24)
        Me.btn이전월메모삭제.TabIndex = 0
        Me.btn이전월메모삭제.Text = "기준일 이전 모든 월별메모 삭제"
        Me.btn이전월메모삭제.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn모든추진삭제)
        Me.GroupBox4.Controls.Add(Me.btn이후추진삭제)
        Me.GroupBox4.Controls.Add(Me.btn이전추진삭제)
        Me.GroupBox4.Location = New System.Drawing.Point(297, 156)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(282, 105)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "추진사항"
        '
        'btn이전추진삭제
        '
        Me.btn이전추진삭제.Location = New System.Drawing.Point(3, 17)
        Me.btn이전추진삭제.Name = "btn이전추진삭제"
        Me.btn이전추진삭제.Size = New System.Drawing.Size(276, 24)
        Me.btn이전추진삭제.TabIndex = 0
        Me.btn이전추진삭제.Text = "시작일자가 기준일 이전인 모든 추진사항 삭제"
        Me.btn이전추진삭제.UseVisualStyleBackColor = True
        '
        'btn이후추진삭제
        '
        Me.btn이후추진삭제.Location = New System.Drawing.Point(3, 45)
        Me.btn이후추진삭제.Name = "btn이후추진삭제"
        Me.btn이후추진삭제.Size = New System.Drawing.Size(276, 24)
        Me.btn이후추진삭제.TabIndex = 1
        Me.btn이후추진삭제.Text = "시작일자가 기준일 이후인 모든 추진사항 삭제"
        Me.btn이후추진삭제.UseVisualStyleBackColor = True
        '
        'btn모든추진삭제
        '
        Me.btn모든추진삭제.Location = New System.Drawing.Point(3, 72)
        Me.btn모든추진삭제.Name = "btn모든추진삭제"
        Me.btn모든추진삭제.Size = New System.Drawing.Size(276, 24)
        Me.btn모든추진삭제.TabIndex = 2
        Me.btn모든추진삭제.Text = "모든 추진사항 삭제"
        Me.btn모든추진삭제.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(459, 282)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(114, 24)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "닫 기"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmDataDel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(591, 321)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Dtp기준일자)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmDataDel"
        Me.Text = "자료삭제"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn모든일정삭제 As System.Windows.Forms.Button
    Friend WithEvents btn이후일정삭제 As System.Windows.Forms.Button
    Friend WithEvents btn이전일정삭제 As System.Windows.Forms.Button
    Friend WithEvents Dtp기준일자 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn모든일메모삭제 As System.Windows.Forms.Button
    Friend WithEvents btn이후일메모삭제 As System.Windows.Forms.Button
    Friend WithEvents btn이전일메모삭제 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn모든월메모삭제 As System.Windows.Forms.Button
    Friend WithEvents btn이후월메모삭제 As System.Windows.Forms.Button
    Friend WithEvents btn이전월메모삭제 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn모든추진삭제 As System.Windows.Forms.Button
    Friend WithEvents btn이후추진삭제 As System.Windows.Forms.Button
    Friend WithEvents btn이전추진삭제 As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
