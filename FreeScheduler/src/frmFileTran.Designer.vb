<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFileTran
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFileTran))
        Me.Lbl진행 = New System.Windows.Forms.Label()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.rbtn27 = New System.Windows.Forms.RadioButton()
        Me.rbtn282 = New System.Windows.Forms.RadioButton()
        Me.btn변환 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFileName2 = New System.Windows.Forms.TextBox()
        Me.btnFind2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rtxtMemo = New System.Windows.Forms.RichTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Lbl진행
        '
        Me.Lbl진행.Location = New System.Drawing.Point(117, 186)
        Me.Lbl진행.Name = "Lbl진행"
        Me.Lbl진행.Size = New System.Drawing.Size(525, 12)
        Me.Lbl진행.TabIndex = 0
        Me.Lbl진행.Text = "상태 : 작업 대기중"
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(648, 128)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(28, 20)
        Me.btnFind.TabIndex = 4
        Me.btnFind.Text = "..."
        Me.btnFind.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(120, 128)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(524, 21)
        Me.txtFileName.TabIndex = 3
        '
        'rbtn27
        '
        Me.rbtn27.AutoSize = True
        Me.rbtn27.Location = New System.Drawing.Point(116, 68)
        Me.rbtn27.Name = "rbtn27"
        Me.rbtn27.Size = New System.Drawing.Size(241, 16)
        Me.rbtn27.TabIndex = 6
        Me.rbtn27.Text = "프리스케줄러 v2.7 -> 프리스케줄러 v3.0"
        Me.rbtn27.UseVisualStyleBackColor = True
        '
        'rbtn282
        '
        Me.rbtn282.AutoSize = True
        Me.rbtn282.Checked = True
        Me.rbtn282.Location = New System.Drawing.Point(116, 88)
        Me.rbtn282.Name = "rbtn282"
        Me.rbtn282.Size = New System.Drawing.Size(247, 16)
        Me.rbtn282.TabIndex = 7
        Me.rbtn282.TabStop = True
        Me.rbtn282.Text = "프리스케줄러 v2.82 -> 프리스케줄러 v3.0"
        Me.rbtn282.UseVisualStyleBackColor = True
        '
        'btn변환
        '
        Me.btn변환.Location = New System.Drawing.Point(388, 213)
        Me.btn변환.Name = "btn변환"
        Me.btn변환.Size = New System.Drawing.Size(136, 23)
        Me.btn변환.TabIndex = 8
        Me.btn변환.Text = "가져오기(&O)"
        Me.btn변환.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(540, 213)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(136, 23)
        Me.btn닫기.TabIndex = 9
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkBlue
        Me.Label8.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(80, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(548, 24)
        Me.Label8.TabIndex = 276
        Me.Label8.Text = "2.7이나 2.82버전의 데이타를 3.x.x버전으로 가져옵니다."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 12)
        Me.Label2.TabIndex = 277
        Me.Label2.Text = "schedule.mdb"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 12)
        Me.Label3.TabIndex = 279
        Me.Label3.Text = "schedmem.mdb"
        '
        'txtFileName2
        '
        Me.txtFileName2.Location = New System.Drawing.Point(120, 152)
        Me.txtFileName2.Name = "txtFileName2"
        Me.txtFileName2.Size = New System.Drawing.Size(524, 21)
        Me.txtFileName2.TabIndex = 278
        '
        'btnFind2
        '
        Me.btnFind2.Location = New System.Drawing.Point(648, 152)
        Me.btnFind2.Name = "btnFind2"
        Me.btnFind2.Size = New System.Drawing.Size(28, 20)
        Me.btnFind2.TabIndex = 280
        Me.btnFind2.Text = "..."
        Me.btnFind2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFind2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 256)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(640, 132)
        Me.Label4.TabIndex = 281
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'rtxtMemo
        '
        Me.rtxtMemo.Location = New System.Drawing.Point(592, 40)
        Me.rtxtMemo.Name = "rtxtMemo"
        Me.rtxtMemo.Size = New System.Drawing.Size(102, 57)
        Me.rtxtMemo.TabIndex = 282
        Me.rtxtMemo.Text = ""
        Me.rtxtMemo.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(116, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(425, 12)
        Me.Label5.TabIndex = 283
        Me.Label5.Text = "자료를 가져올 프리스케줄러 2.7 이나 2.82 버전의 자료파일 2개를 선택하세요."
        '
        'frmFileTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(702, 393)
        Me.Controls.Add(Me.rtxtMemo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnFind2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFileName2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btn변환)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.rbtn282)
        Me.Controls.Add(Me.rbtn27)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.Lbl진행)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frmFileTran"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "v2.7 이나 v2.82버전의 데이타를 가져옵니다."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl진행 As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents rbtn27 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn282 As System.Windows.Forms.RadioButton
    Friend WithEvents btn변환 As System.Windows.Forms.Button
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents OFDial As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFileName2 As System.Windows.Forms.TextBox
    Friend WithEvents btnFind2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rtxtMemo As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
