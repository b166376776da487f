<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAlarm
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdAlarm = New System.Windows.Forms.DataGridView()
        Me.Lbl내용 = New System.Windows.Forms.Label()
        Me.Lbl설정시간 = New System.Windows.Forms.Label()
        Me.btnOneOk = New System.Windows.Forms.Button()
        Me.btnAllOk = New System.Windows.Forms.Button()
        Me.btn연기확인 = New System.Windows.Forms.Button()
        Me.cmbAlarmDelay = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.lblCurTime = New System.Windows.Forms.Label()
        Me.lblCurPos = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.picTrackBar = New System.Windows.Forms.PictureBox()
        Me.Dtp알람계산 = New System.Windows.Forms.DateTimePicker()
        CType(Me.grdAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdAlarm
        '
        Me.grdAlarm.AllowUserToAddRows = False
        Me.grdAlarm.AllowUserToDeleteRows = False
        Me.grdAlarm.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.grdAlarm.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdAlarm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAlarm.Location = New System.Drawing.Point(20, 69)
        Me.grdAlarm.Name = "grdAlarm"
        Me.grdAlarm.ReadOnly = True
        Me.grdAlarm.RowTemplate.Height = 23
        Me.grdAlarm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdAlarm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAlarm.ShowEditingIcon = False
        Me.grdAlarm.Size = New System.Drawing.Size(562, 120)
        Me.grdAlarm.TabIndex = 0
        '
        'Lbl내용
        '
        Me.Lbl내용.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl내용.Location = New System.Drawing.Point(27, 23)
        Me.Lbl내용.Name = "Lbl내용"
        Me.Lbl내용.Size = New System.Drawing.Size(547, 12)
        Me.Lbl내용.TabIndex = 1
        Me.Lbl내용.Text = "Label1"
        '
        'Lbl설정시간
        '
        Me.Lbl설정시간.AutoSize = True
        Me.Lbl설정시간.Location = New System.Drawing.Point(27, 44)
        Me.Lbl설정시간.Name = "Lbl설정시간"
        Me.Lbl설정시간.Size = New System.Drawing.Size(42, 12)
        Me.Lbl설정시간.TabIndex = 2
        Me.Lbl설정시간.Text = "Label2"
        '
        'btnOneOk
        '
        Me.btnOneOk.Location = New System.Drawing.Point(442, 212)
        Me.btnOneOk.Name = "btnOneOk"
        Me.btnOneOk.Size = New System.Drawing.Size(144, 24)
        Me.btnOneOk.TabIndex = 3
        Me.btnOneOk.Text = "선택 알람 확인(&C)"
        Me.btnOneOk.UseVisualStyleBackColor = True
        '
        'btnAllOk
        '
        Me.btnAllOk.Location = New System.Drawing.Point(290, 212)
        Me.btnAllOk.Name = "btnAllOk"
        Me.btnAllOk.Size = New System.Drawing.Size(144, 24)
        Me.btnAllOk.TabIndex = 5
        Me.btnAllOk.Text = "모든 알람 확인(&A)"
        Me.btnAllOk.UseVisualStyleBackColor = True
        '
        'btn연기확인
        '
        Me.btn연기확인.Location = New System.Drawing.Point(146, 212)
        Me.btn연기확인.Name = "btn연기확인"
        Me.btn연기확인.Size = New System.Drawing.Size(114, 24)
        Me.btn연기확인.TabIndex = 6
        Me.btn연기확인.Text = "알람 연기(&N)"
        Me.ToolTip1.SetToolTip(Me.btn연기확인, "선택된 알람 연기 (좌측 시간에 숫자직접입력 가능(분으로 계산)")
        Me.btn연기확인.UseVisualStyleBackColor = True
        '
        'cmbAlarmDelay
        '
        Me.cmbAlarmDelay.FormattingEnabled = True
        Me.cmbAlarmDelay.Location = New System.Drawing.Point(20, 213)
        Me.cmbAlarmDelay.Name = "cmbAlarmDelay"
        Me.cmbAlarmDelay.Size = New System.Drawing.Size(123, 20)
        Me.cmbAlarmDelay.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cmbAlarmDelay, "직접입력시 ""분""으로 입력. 예를 들어 3시간 뒤는 : 180")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "알람 연기할 시간(&T)"
        Me.ToolTip1.SetToolTip(Me.Label3, "직접입력시 ""분""으로 입력. 예를 들어 3시간 뒤는 : 180")
        '
        'Timer1
        '
        Me.Timer1.Interval = 50000
        '
        'btnPause
        '
        Me.btnPause.Image = My.Resources.Resources.pause
        Me.btnPause.Location = New System.Drawing.Point(529, 45)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(24, 20)
        Me.btnPause.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.btnPause, "알람 일시 중지")
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Image = My.Resources.Resources.play2
        Me.btnStop.Location = New System.Drawing.Point(554, 45)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(24, 20)
        Me.btnStop.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnStop, "재생중인 알람 정지")
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.Image = My.Resources.Resources.play1
        Me.btnPlay.Location = New System.Drawing.Point(503, 45)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(24, 20)
        Me.btnPlay.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnPlay, "선택한 알람 재생")
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'lblCurTime
        '
        Me.lblCurTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblCurTime.ForeColor = System.Drawing.Color.Black
        Me.lblCurTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCurTime.Location = New System.Drawing.Point(388, 5)
        Me.lblCurTime.Name = "lblCurTime"
        Me.lblCurTime.Size = New System.Drawing.Size(189, 13)
        Me.lblCurTime.TabIndex = 43
        Me.lblCurTime.Text = "00:00:00"
        Me.lblCurTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurPos
        '
        Me.lblCurPos.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblCurPos.ForeColor = System.Drawing.Color.White
        Me.lblCurPos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCurPos.Location = New System.Drawing.Point(380, 48)
        Me.lblCurPos.Name = "lblCurPos"
        Me.lblCurPos.Size = New System.Drawing.Size(99, 14)
        Me.lblCurPos.TabIndex = 42
        Me.lblCurPos.Text = "00:00:00/00:00:00"
        Me.lblCurPos.Visible = False
        '
        'Timer2
        '
        '
        'picTrackBar
        '
        Me.picTrackBar.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.picTrackBar.Location = New System.Drawing.Point(360, 48)
        Me.picTrackBar.Name = "picTrackBar"
        Me.picTrackBar.Size = New System.Drawing.Size(9, 13)
        Me.picTrackBar.TabIndex = 41
        Me.picTrackBar.TabStop = False
        Me.picTrackBar.Tag = "반복재생시필요"
        Me.picTrackBar.Visible = False
        '
        'Dtp알람계산
        '
        Me.Dtp알람계산.Location = New System.Drawing.Point(500, 24)
        Me.Dtp알람계산.Name = "Dtp알람계산"
        Me.Dtp알람계산.Size = New System.Drawing.Size(81, 21)
        Me.Dtp알람계산.TabIndex = 45
        Me.Dtp알람계산.Visible = False
        '
        'frmAlarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 254)
        Me.Controls.Add(Me.Dtp알람계산)
        Me.Controls.Add(Me.btnPause)
        Me.Controls.Add(Me.lblCurTime)
        Me.Controls.Add(Me.lblCurPos)
        Me.Controls.Add(Me.picTrackBar)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.cmbAlarmDelay)
        Me.Controls.Add(Me.btn연기확인)
        Me.Controls.Add(Me.btnAllOk)
        Me.Controls.Add(Me.btnOneOk)
        Me.Controls.Add(Me.Lbl설정시간)
        Me.Controls.Add(Me.Lbl내용)
        Me.Controls.Add(Me.grdAlarm)
        Me.Controls.Add(Me.Label3)
        Me.MaximizeBox = False
        Me.Name = "frmAlarm"
        Me.Text = "프리스케줄러 알람"
        CType(Me.grdAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdAlarm As DataGridView
    Friend WithEvents Lbl내용 As Label
    Friend WithEvents Lbl설정시간 As Label
    Friend WithEvents btnOneOk As Button
    Friend WithEvents btnAllOk As Button
    Friend WithEvents btn연기확인 As Button
    Friend WithEvents cmbAlarmDelay As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnPlay As Button
    Friend WithEvents btnStop As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnPause As Button
    Friend WithEvents lblCurTime As Label
    Friend WithEvents lblCurPos As Label
    Friend WithEvents picTrackBar As PictureBox
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Dtp알람계산 As DateTimePicker
End Class
