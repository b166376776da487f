<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDateMove
    Inherits System.Windows.Forms.Form

    'Form에서 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.DtpDateMove = New System.Windows.Forms.DateTimePicker()
        Me.btn이동 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DtpDateMove
        '
        Me.DtpDateMove.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DtpDateMove.Location = New System.Drawing.Point(36, 33)
        Me.DtpDateMove.Name = "DtpDateMove"
        Me.DtpDateMove.Size = New System.Drawing.Size(288, 25)
        Me.DtpDateMove.TabIndex = 0
        '
        'btn이동
        '
        Me.btn이동.Location = New System.Drawing.Point(102, 78)
        Me.btn이동.Name = "btn이동"
        Me.btn이동.Size = New System.Drawing.Size(105, 24)
        Me.btn이동.TabIndex = 1
        Me.btn이동.Text = "이 동(&O)"
        Me.btn이동.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(222, 78)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(105, 24)
        Me.btn닫기.TabIndex = 2
        Me.btn닫기.Text = "취 소"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'frmDateMove
        '
        Me.AcceptButton = Me.btn이동
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(359, 124)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn이동)
        Me.Controls.Add(Me.DtpDateMove)
        Me.Name = "frmDateMove"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "빠른 날짜 이동"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DtpDateMove As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn이동 As System.Windows.Forms.Button
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
End Class
