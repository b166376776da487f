<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackup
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
        Me.FBDial = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtbackup = New System.Windows.Forms.TextBox()
        Me.Lbl제목 = New System.Windows.Forms.Label()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.btn백업 = New System.Windows.Forms.Button()
        Me.lbl최근백업위치 = New System.Windows.Forms.Label()
        Me.lbl최근백업일 = New System.Windows.Forms.Label()
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        Me.Lbl제목2 = New System.Windows.Forms.Label()
        Me.lbl복구안내 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtbackup
        '
        Me.txtbackup.Location = New System.Drawing.Point(12, 44)
        Me.txtbackup.Name = "txtbackup"
        Me.txtbackup.Size = New System.Drawing.Size(628, 21)
        Me.txtbackup.TabIndex = 1
        '
        'Lbl제목
        '
        Me.Lbl제목.AutoSize = True
        Me.Lbl제목.Location = New System.Drawing.Point(16, 24)
        Me.Lbl제목.Name = "Lbl제목"
        Me.Lbl제목.Size = New System.Drawing.Size(69, 12)
        Me.Lbl제목.TabIndex = 1
        Me.Lbl제목.Text = "백업할 위치"
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(644, 44)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(36, 20)
        Me.btnFind.TabIndex = 2
        Me.btnFind.Text = "..."
        Me.btnFind.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(548, 84)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(100, 23)
        Me.btn닫기.TabIndex = 4
        Me.btn닫기.Text = "취소"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'btn백업
        '
        Me.btn백업.Location = New System.Drawing.Point(432, 84)
        Me.btn백업.Name = "btn백업"
        Me.btn백업.Size = New System.Drawing.Size(100, 23)
        Me.btn백업.TabIndex = 0
        Me.btn백업.Text = "백업(&O)"
        Me.btn백업.UseVisualStyleBackColor = True
        '
        'lbl최근백업위치
        '
        Me.lbl최근백업위치.Location = New System.Drawing.Point(16, 112)
        Me.lbl최근백업위치.Name = "lbl최근백업위치"
        Me.lbl최근백업위치.Size = New System.Drawing.Size(664, 12)
        Me.lbl최근백업위치.TabIndex = 6
        Me.lbl최근백업위치.Text = "최근 백업위치"
        '
        'lbl최근백업일
        '
        Me.lbl최근백업일.Location = New System.Drawing.Point(16, 93)
        Me.lbl최근백업일.Name = "lbl최근백업일"
        Me.lbl최근백업일.Size = New System.Drawing.Size(216, 12)
        Me.lbl최근백업일.TabIndex = 7
        Me.lbl최근백업일.Text = "최근 백업날짜"
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'Lbl제목2
        '
        Me.Lbl제목2.AutoSize = True
        Me.Lbl제목2.BackColor = System.Drawing.Color.Navy
        Me.Lbl제목2.ForeColor = System.Drawing.Color.Yellow
        Me.Lbl제목2.Location = New System.Drawing.Point(18, 24)
        Me.Lbl제목2.Name = "Lbl제목2"
        Me.Lbl제목2.Size = New System.Drawing.Size(149, 12)
        Me.Lbl제목2.TabIndex = 8
        Me.Lbl제목2.Text = "복구할 파일을 선택하세요."
        '
        'lbl복구안내
        '
        Me.lbl복구안내.Location = New System.Drawing.Point(15, 69)
        Me.lbl복구안내.Name = "lbl복구안내"
        Me.lbl복구안내.Size = New System.Drawing.Size(435, 12)
        Me.lbl복구안내.TabIndex = 9
        Me.lbl복구안내.Text = "복구를 하시면 이 파일이 백업된 이후의 자료는 덮어쓰게됩니다."
        Me.lbl복구안내.Visible = False
        '
        'frmBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(685, 132)
        Me.Controls.Add(Me.txtbackup)
        Me.Controls.Add(Me.lbl복구안내)
        Me.Controls.Add(Me.lbl최근백업일)
        Me.Controls.Add(Me.lbl최근백업위치)
        Me.Controls.Add(Me.btn백업)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.Lbl제목)
        Me.Controls.Add(Me.Lbl제목2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사용자 백업"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FBDial As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtbackup As System.Windows.Forms.TextBox
    Friend WithEvents Lbl제목 As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
    Friend WithEvents btn백업 As System.Windows.Forms.Button
    Friend WithEvents lbl최근백업위치 As System.Windows.Forms.Label
    Friend WithEvents lbl최근백업일 As System.Windows.Forms.Label
    Friend WithEvents OFDial As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Lbl제목2 As System.Windows.Forms.Label
    Friend WithEvents lbl복구안내 As System.Windows.Forms.Label
End Class
