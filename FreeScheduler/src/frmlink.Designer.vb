<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLink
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
        Me.components = New System.ComponentModel.Container()
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        Me.PnlLink = New System.Windows.Forms.Panel()
        Me.btnDel5 = New System.Windows.Forms.Button()
        Me.btnDel4 = New System.Windows.Forms.Button()
        Me.btnDel2 = New System.Windows.Forms.Button()
        Me.btnDel3 = New System.Windows.Forms.Button()
        Me.btnDel1 = New System.Windows.Forms.Button()
        Me.btnTxt5 = New System.Windows.Forms.Button()
        Me.btnTxt4 = New System.Windows.Forms.Button()
        Me.btnTxt2 = New System.Windows.Forms.Button()
        Me.btnTxt3 = New System.Windows.Forms.Button()
        Me.btnTxt1 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLink5 = New System.Windows.Forms.TextBox()
        Me.btnLink5 = New System.Windows.Forms.Button()
        Me.txtLink4 = New System.Windows.Forms.TextBox()
        Me.btnLink4 = New System.Windows.Forms.Button()
        Me.txtLink2 = New System.Windows.Forms.TextBox()
        Me.btnLink2 = New System.Windows.Forms.Button()
        Me.txtLink3 = New System.Windows.Forms.TextBox()
        Me.btnLink3 = New System.Windows.Forms.Button()
        Me.txtLink1 = New System.Windows.Forms.TextBox()
        Me.btnLink1 = New System.Windows.Forms.Button()
        Me.ttp1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.PnlBell = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chk반복 = New System.Windows.Forms.CheckBox()
        Me.lblCurPos = New System.Windows.Forms.Label()
        Me.picTrackBar = New System.Windows.Forms.PictureBox()
        Me.btnBellCancel = New System.Windows.Forms.Button()
        Me.btnBellOk = New System.Windows.Forms.Button()
        Me.btnUserBell = New System.Windows.Forms.Button()
        Me.btnBasicBell = New System.Windows.Forms.Button()
        Me.txtAlarm = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.btnLinkOpen1 = New System.Windows.Forms.Button()
        Me.btnLinkOpen2 = New System.Windows.Forms.Button()
        Me.btnLinkOpen3 = New System.Windows.Forms.Button()
        Me.btnLinkOpen4 = New System.Windows.Forms.Button()
        Me.btnLinkOpen5 = New System.Windows.Forms.Button()
        Me.PnlLink.SuspendLayout()
        Me.PnlBell.SuspendLayout()
        CType(Me.picTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'PnlLink
        '
        Me.PnlLink.Controls.Add(Me.btnLinkOpen5)
        Me.PnlLink.Controls.Add(Me.btnLinkOpen4)
        Me.PnlLink.Controls.Add(Me.btnLinkOpen3)
        Me.PnlLink.Controls.Add(Me.btnLinkOpen2)
        Me.PnlLink.Controls.Add(Me.btnLinkOpen1)
        Me.PnlLink.Controls.Add(Me.btnDel5)
        Me.PnlLink.Controls.Add(Me.btnDel4)
        Me.PnlLink.Controls.Add(Me.btnDel2)
        Me.PnlLink.Controls.Add(Me.btnDel3)
        Me.PnlLink.Controls.Add(Me.btnDel1)
        Me.PnlLink.Controls.Add(Me.btnTxt5)
        Me.PnlLink.Controls.Add(Me.btnTxt4)
        Me.PnlLink.Controls.Add(Me.btnTxt2)
        Me.PnlLink.Controls.Add(Me.btnTxt3)
        Me.PnlLink.Controls.Add(Me.btnTxt1)
        Me.PnlLink.Controls.Add(Me.btnCancel)
        Me.PnlLink.Controls.Add(Me.btnOk)
        Me.PnlLink.Controls.Add(Me.Label1)
        Me.PnlLink.Controls.Add(Me.txtLink5)
        Me.PnlLink.Controls.Add(Me.btnLink5)
        Me.PnlLink.Controls.Add(Me.txtLink4)
        Me.PnlLink.Controls.Add(Me.btnLink4)
        Me.PnlLink.Controls.Add(Me.txtLink2)
        Me.PnlLink.Controls.Add(Me.btnLink2)
        Me.PnlLink.Controls.Add(Me.txtLink3)
        Me.PnlLink.Controls.Add(Me.btnLink3)
        Me.PnlLink.Controls.Add(Me.txtLink1)
        Me.PnlLink.Controls.Add(Me.btnLink1)
        Me.PnlLink.Location = New System.Drawing.Point(12, 9)
        Me.PnlLink.Name = "PnlLink"
        Me.PnlLink.Size = New System.Drawing.Size(690, 246)
        Me.PnlLink.TabIndex = 23
        Me.PnlLink.Visible = False
        '
        'btnDel5
        '
        Me.btnDel5.Image = My.Resources.Resources.delete
        Me.btnDel5.Location = New System.Drawing.Point(600, 165)
        Me.btnDel5.Name = "btnDel5"
        Me.btnDel5.Size = New System.Drawing.Size(27, 24)
        Me.btnDel5.TabIndex = 45
        Me.ttp1.SetToolTip(Me.btnDel5, "링크파일 지우기")
        Me.btnDel5.UseVisualStyleBackColor = True
        '
        'btnDel4
        '
        Me.btnDel4.Image = My.Resources.Resources.delete
        Me.btnDel4.Location = New System.Drawing.Point(600, 135)
        Me.btnDel4.Name = "btnDel4"
        Me.btnDel4.Size = New System.Drawing.Size(27, 24)
        Me.btnDel4.TabIndex = 44
        Me.ttp1.SetToolTip(Me.btnDel4, "링크파일 지우기")
        Me.btnDel4.UseVisualStyleBackColor = True
        '
        'btnDel2
        '
        Me.btnDel2.Image = My.Resources.Resources.delete
        Me.btnDel2.Location = New System.Drawing.Point(600, 72)
        Me.btnDel2.Name = "btnDel2"
        Me.btnDel2.Size = New System.Drawing.Size(27, 24)
        Me.btnDel2.TabIndex = 43
        Me.ttp1.SetToolTip(Me.btnDel2, "링크파일 지우기")
        Me.btnDel2.UseVisualStyleBackColor = True
        '
        'btnDel3
        '
        Me.btnDel3.Image = My.Resources.Resources.delete
        Me.btnDel3.Location = New System.Drawing.Point(600, 104)
        Me.btnDel3.Name = "btnDel3"
        Me.btnDel3.Size = New System.Drawing.Size(27, 23)
        Me.btnDel3.TabIndex = 42
        Me.ttp1.SetToolTip(Me.btnDel3, "링크파일 지우기")
        Me.btnDel3.UseVisualStyleBackColor = True
        '
        'btnDel1
        '
        Me.btnDel1.Image = My.Resources.Resources.delete
        Me.btnDel1.Location = New System.Drawing.Point(598, 43)
        Me.btnDel1.Name = "btnDel1"
        Me.btnDel1.Size = New System.Drawing.Size(27, 24)
        Me.btnDel1.TabIndex = 41
        Me.ttp1.SetToolTip(Me.btnDel1, "링크파일 지우기")
        Me.btnDel1.UseVisualStyleBackColor = True
        '
        'btnTxt5
        '
        Me.btnTxt5.Image = My.Resources.Resources.mem3
        Me.btnTxt5.Location = New System.Drawing.Point(630, 165)
        Me.btnTxt5.Name = "btnTxt5"
        Me.btnTxt5.Size = New System.Drawing.Size(27, 24)
        Me.btnTxt5.TabIndex = 40
        Me.ttp1.SetToolTip(Me.btnTxt5, "메모장을 열어 내용을 바로 입력해 링크함")
        Me.btnTxt5.UseVisualStyleBackColor = True
        '
        'btnTxt4
        '
        Me.btnTxt4.Image = My.Resources.Resources.mem3
        Me.btnTxt4.Location = New System.Drawing.Point(630, 135)
        Me.btnTxt4.Name = "btnTxt4"
        Me.btnTxt4.Size = New System.Drawing.Size(27, 24)
        Me.btnTxt4.TabIndex = 39
        Me.ttp1.SetToolTip(Me.btnTxt4, "메모장을 열어 내용을 바로 입력해 링크함")
        Me.btnTxt4.UseVisualStyleBackColor = True
        '
        'btnTxt2
        '
        Me.btnTxt2.Image = My.Resources.Resources.mem3
        Me.btnTxt2.Location = New System.Drawing.Point(630, 72)
        Me.btnTxt2.Name = "btnTxt2"
        Me.btnTxt2.Size = New System.Drawing.Size(27, 24)
        Me.btnTxt2.TabIndex = 38
        Me.ttp1.SetToolTip(Me.btnTxt2, "메모장을 열어 내용을 바로 입력해 링크함")
        Me.btnTxt2.UseVisualStyleBackColor = True
        '
        'btnTxt3
        '
        Me.btnTxt3.Image = My.Resources.Resources.mem3
        Me.btnTxt3.Location = New System.Drawing.Point(630, 104)
        Me.btnTxt3.Name = "btnTxt3"
        Me.btnTxt3.Size = New System.Drawing.Size(27, 23)
        Me.btnTxt3.TabIndex = 37
        Me.ttp1.SetToolTip(Me.btnTxt3, "메모장을 열어 내용을 바로 입력해 링크함")
        Me.btnTxt3.UseVisualStyleBackColor = True
        '
        'btnTxt1
        '
        Me.btnTxt1.Image = My.Resources.Resources.mem3
        Me.btnTxt1.Location = New System.Drawing.Point(628, 43)
        Me.btnTxt1.Name = "btnTxt1"
        Me.btnTxt1.Size = New System.Drawing.Size(27, 24)
        Me.btnTxt1.TabIndex = 36
        Me.ttp1.SetToolTip(Me.btnTxt1, "메모장을 열어 내용을 바로 입력해 링크함")
        Me.btnTxt1.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(561, 204)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(114, 24)
        Me.btnCancel.TabIndex = 35
        Me.btnCancel.Text = "취소"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Image = My.Resources.Resources.Chk
        Me.btnOk.Location = New System.Drawing.Point(432, 204)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(115, 24)
        Me.btnOk.TabIndex = 34
        Me.btnOk.Text = "확인(&O)"
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gulim", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(257, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "파일 및 URL 링크"
        '
        'txtLink5
        '
        Me.txtLink5.Location = New System.Drawing.Point(6, 167)
        Me.txtLink5.Name = "txtLink5"
        Me.txtLink5.Size = New System.Drawing.Size(559, 21)
        Me.txtLink5.TabIndex = 32
        '
        'btnLink5
        '
        Me.btnLink5.Location = New System.Drawing.Point(570, 165)
        Me.btnLink5.Name = "btnLink5"
        Me.btnLink5.Size = New System.Drawing.Size(27, 24)
        Me.btnLink5.TabIndex = 31
        Me.btnLink5.Text = "..."
        Me.btnLink5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttp1.SetToolTip(Me.btnLink5, "링크파일을 지정합니다.")
        Me.btnLink5.UseVisualStyleBackColor = True
        '
        'txtLink4
        '
        Me.txtLink4.Location = New System.Drawing.Point(6, 137)
        Me.txtLink4.Name = "txtLink4"
        Me.txtLink4.Size = New System.Drawing.Size(559, 21)
        Me.txtLink4.TabIndex = 30
        '
        'btnLink4
        '
        Me.btnLink4.Location = New System.Drawing.Point(570, 135)
        Me.btnLink4.Name = "btnLink4"
        Me.btnLink4.Size = New System.Drawing.Size(27, 24)
        Me.btnLink4.TabIndex = 29
        Me.btnLink4.Text = "..."
        Me.btnLink4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttp1.SetToolTip(Me.btnLink4, "링크파일을 지정합니다.")
        Me.btnLink4.UseVisualStyleBackColor = True
        '
        'txtLink2
        '
        Me.txtLink2.Location = New System.Drawing.Point(6, 74)
        Me.txtLink2.Name = "txtLink2"
        Me.txtLink2.Size = New System.Drawing.Size(559, 21)
        Me.txtLink2.TabIndex = 28
        '
        'btnLink2
        '
        Me.btnLink2.Location = New System.Drawing.Point(570, 72)
        Me.btnLink2.Name = "btnLink2"
        Me.btnLink2.Size = New System.Drawing.Size(27, 24)
        Me.btnLink2.TabIndex = 27
        Me.btnLink2.Text = "..."
        Me.btnLink2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttp1.SetToolTip(Me.btnLink2, "링크파일을 지정합니다.")
        Me.btnLink2.UseVisualStyleBackColor = True
        '
        'txtLink3
        '
        Me.txtLink3.Location = New System.Drawing.Point(6, 106)
        Me.txtLink3.Name = "txtLink3"
        Me.txtLink3.Size = New System.Drawing.Size(559, 21)
        Me.txtLink3.TabIndex = 26
        '
        'btnLink3
        '
        Me.btnLink3.Location = New System.Drawing.Point(570, 104)
        Me.btnLink3.Name = "btnLink3"
        Me.btnLink3.Size = New System.Drawing.Size(27, 23)
        Me.btnLink3.TabIndex = 25
        Me.btnLink3.Text = "..."
        Me.btnLink3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttp1.SetToolTip(Me.btnLink3, "링크파일을 지정합니다.")
        Me.btnLink3.UseVisualStyleBackColor = True
        '
        'txtLink1
        '
        Me.txtLink1.Location = New System.Drawing.Point(6, 45)
        Me.txtLink1.Name = "txtLink1"
        Me.txtLink1.Size = New System.Drawing.Size(559, 21)
        Me.txtLink1.TabIndex = 24
        '
        'btnLink1
        '
        Me.btnLink1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLink1.Location = New System.Drawing.Point(568, 43)
        Me.btnLink1.Name = "btnLink1"
        Me.btnLink1.Size = New System.Drawing.Size(27, 24)
        Me.btnLink1.TabIndex = 23
        Me.btnLink1.Text = "..."
        Me.btnLink1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttp1.SetToolTip(Me.btnLink1, "링크파일을 지정합니다.")
        Me.btnLink1.UseVisualStyleBackColor = True
        '
        'btnPause
        '
        Me.btnPause.Image = My.Resources.Resources.pause
        Me.btnPause.Location = New System.Drawing.Point(516, 4)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(24, 20)
        Me.btnPause.TabIndex = 49
        Me.ttp1.SetToolTip(Me.btnPause, "음악 일시 멈춤")
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Image = My.Resources.Resources.play2
        Me.btnStop.Location = New System.Drawing.Point(541, 4)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(24, 20)
        Me.btnStop.TabIndex = 46
        Me.ttp1.SetToolTip(Me.btnStop, "음악정지")
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.Image = My.Resources.Resources.play1
        Me.btnPlay.Location = New System.Drawing.Point(490, 4)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(24, 20)
        Me.btnPlay.TabIndex = 45
        Me.ttp1.SetToolTip(Me.btnPlay, "음악 재생")
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'PnlBell
        '
        Me.PnlBell.Controls.Add(Me.Label2)
        Me.PnlBell.Controls.Add(Me.Chk반복)
        Me.PnlBell.Controls.Add(Me.btnPause)
        Me.PnlBell.Controls.Add(Me.lblCurPos)
        Me.PnlBell.Controls.Add(Me.picTrackBar)
        Me.PnlBell.Controls.Add(Me.btnStop)
        Me.PnlBell.Controls.Add(Me.btnPlay)
        Me.PnlBell.Controls.Add(Me.btnBellCancel)
        Me.PnlBell.Controls.Add(Me.btnBellOk)
        Me.PnlBell.Controls.Add(Me.btnUserBell)
        Me.PnlBell.Controls.Add(Me.btnBasicBell)
        Me.PnlBell.Controls.Add(Me.txtAlarm)
        Me.PnlBell.Location = New System.Drawing.Point(12, 15)
        Me.PnlBell.Name = "PnlBell"
        Me.PnlBell.Size = New System.Drawing.Size(687, 99)
        Me.PnlBell.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 12)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "wav, mp3 등 모든 음악파일 가능"
        '
        'Chk반복
        '
        Me.Chk반복.AutoSize = True
        Me.Chk반복.Location = New System.Drawing.Point(428, 7)
        Me.Chk반복.Name = "Chk반복"
        Me.Chk반복.Size = New System.Drawing.Size(48, 16)
        Me.Chk반복.TabIndex = 50
        Me.Chk반복.Text = "반복"
        Me.Chk반복.UseVisualStyleBackColor = True
        '
        'lblCurPos
        '
        Me.lblCurPos.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblCurPos.ForeColor = System.Drawing.Color.White
        Me.lblCurPos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCurPos.Location = New System.Drawing.Point(300, 7)
        Me.lblCurPos.Name = "lblCurPos"
        Me.lblCurPos.Size = New System.Drawing.Size(99, 14)
        Me.lblCurPos.TabIndex = 48
        Me.lblCurPos.Text = "00:00:00/00:00:00"
        Me.lblCurPos.Visible = False
        '
        'picTrackBar
        '
        Me.picTrackBar.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.picTrackBar.Location = New System.Drawing.Point(285, 7)
        Me.picTrackBar.Name = "picTrackBar"
        Me.picTrackBar.Size = New System.Drawing.Size(9, 13)
        Me.picTrackBar.TabIndex = 47
        Me.picTrackBar.TabStop = False
        Me.picTrackBar.Tag = "반복재생시필요"
        Me.picTrackBar.Visible = False
        '
        'btnBellCancel
        '
        Me.btnBellCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBellCancel.Location = New System.Drawing.Point(576, 64)
        Me.btnBellCancel.Name = "btnBellCancel"
        Me.btnBellCancel.Size = New System.Drawing.Size(105, 24)
        Me.btnBellCancel.TabIndex = 38
        Me.btnBellCancel.Text = "취소"
        Me.btnBellCancel.UseVisualStyleBackColor = True
        '
        'btnBellOk
        '
        Me.btnBellOk.Image = My.Resources.Resources.Chk
        Me.btnBellOk.Location = New System.Drawing.Point(459, 64)
        Me.btnBellOk.Name = "btnBellOk"
        Me.btnBellOk.Size = New System.Drawing.Size(105, 24)
        Me.btnBellOk.TabIndex = 37
        Me.btnBellOk.Text = "확인(&O)"
        Me.btnBellOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBellOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBellOk.UseVisualStyleBackColor = True
        '
        'btnUserBell
        '
        Me.btnUserBell.AutoEllipsis = True
        Me.btnUserBell.Location = New System.Drawing.Point(624, 28)
        Me.btnUserBell.Name = "btnUserBell"
        Me.btnUserBell.Size = New System.Drawing.Size(55, 24)
        Me.btnUserBell.TabIndex = 36
        Me.btnUserBell.Text = "찾기..."
        Me.btnUserBell.UseVisualStyleBackColor = True
        '
        'btnBasicBell
        '
        Me.btnBasicBell.AutoEllipsis = True
        Me.btnBasicBell.Location = New System.Drawing.Point(564, 28)
        Me.btnBasicBell.Name = "btnBasicBell"
        Me.btnBasicBell.Size = New System.Drawing.Size(55, 24)
        Me.btnBasicBell.TabIndex = 35
        Me.btnBasicBell.Text = "기본"
        Me.btnBasicBell.UseVisualStyleBackColor = True
        '
        'txtAlarm
        '
        Me.txtAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarm.Location = New System.Drawing.Point(15, 28)
        Me.txtAlarm.Name = "txtAlarm"
        Me.txtAlarm.ReadOnly = True
        Me.txtAlarm.Size = New System.Drawing.Size(545, 21)
        Me.txtAlarm.TabIndex = 0
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'btnLinkOpen1
        '
        Me.btnLinkOpen1.Image = My.Resources.Resources.arrowlink
        Me.btnLinkOpen1.Location = New System.Drawing.Point(657, 43)
        Me.btnLinkOpen1.Name = "btnLinkOpen1"
        Me.btnLinkOpen1.Size = New System.Drawing.Size(27, 24)
        Me.btnLinkOpen1.TabIndex = 168
        Me.ttp1.SetToolTip(Me.btnLinkOpen1, "지정된 링크를 실행합니다")
        Me.btnLinkOpen1.UseVisualStyleBackColor = True
        '
        'btnLinkOpen2
        '
        Me.btnLinkOpen2.Image = My.Resources.Resources.arrowlink
        Me.btnLinkOpen2.Location = New System.Drawing.Point(657, 72)
        Me.btnLinkOpen2.Name = "btnLinkOpen2"
        Me.btnLinkOpen2.Size = New System.Drawing.Size(27, 24)
        Me.btnLinkOpen2.TabIndex = 169
        Me.ttp1.SetToolTip(Me.btnLinkOpen2, "지정된 링크를 실행합니다")
        Me.btnLinkOpen2.UseVisualStyleBackColor = True
        '
        'btnLinkOpen3
        '
        Me.btnLinkOpen3.Image = My.Resources.Resources.arrowlink
        Me.btnLinkOpen3.Location = New System.Drawing.Point(657, 103)
        Me.btnLinkOpen3.Name = "btnLinkOpen3"
        Me.btnLinkOpen3.Size = New System.Drawing.Size(27, 24)
        Me.btnLinkOpen3.TabIndex = 170
        Me.ttp1.SetToolTip(Me.btnLinkOpen3, "지정된 링크를 실행합니다")
        Me.btnLinkOpen3.UseVisualStyleBackColor = True
        '
        'btnLinkOpen4
        '
        Me.btnLinkOpen4.Image = My.Resources.Resources.arrowlink
        Me.btnLinkOpen4.Location = New System.Drawing.Point(657, 135)
        Me.btnLinkOpen4.Name = "btnLinkOpen4"
        Me.btnLinkOpen4.Size = New System.Drawing.Size(27, 24)
        Me.btnLinkOpen4.TabIndex = 171
        Me.ttp1.SetToolTip(Me.btnLinkOpen4, "지정된 링크를 실행합니다")
        Me.btnLinkOpen4.UseVisualStyleBackColor = True
        '
        'btnLinkOpen5
        '
        Me.btnLinkOpen5.Image = My.Resources.Resources.arrowlink
        Me.btnLinkOpen5.Location = New System.Drawing.Point(657, 164)
        Me.btnLinkOpen5.Name = "btnLinkOpen5"
        Me.btnLinkOpen5.Size = New System.Drawing.Size(27, 24)
        Me.btnLinkOpen5.TabIndex = 172
        Me.ttp1.SetToolTip(Me.btnLinkOpen5, "지정된 링크를 실행합니다")
        Me.btnLinkOpen5.UseVisualStyleBackColor = True
        '
        'frmLink
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 276)
        Me.Controls.Add(Me.PnlLink)
        Me.Controls.Add(Me.PnlBell)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLink"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "링크"
        Me.PnlLink.ResumeLayout(False)
        Me.PnlLink.PerformLayout()
        Me.PnlBell.ResumeLayout(False)
        Me.PnlBell.PerformLayout()
        CType(Me.picTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OFDial As OpenFileDialog
    Friend WithEvents PnlLink As Panel
    Friend WithEvents btnDel5 As Button
    Friend WithEvents btnDel4 As Button
    Friend WithEvents btnDel2 As Button
    Friend WithEvents btnDel3 As Button
    Friend WithEvents btnDel1 As Button
    Friend WithEvents btnTxt5 As Button
    Friend WithEvents btnTxt4 As Button
    Friend WithEvents btnTxt2 As Button
    Friend WithEvents btnTxt3 As Button
    Friend WithEvents btnTxt1 As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOk As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtLink5 As TextBox
    Friend WithEvents btnLink5 As Button
    Friend WithEvents txtLink4 As TextBox
    Friend WithEvents btnLink4 As Button
    Friend WithEvents txtLink2 As TextBox
    Friend WithEvents btnLink2 As Button
    Friend WithEvents txtLink3 As TextBox
    Friend WithEvents btnLink3 As Button
    Friend WithEvents txtLink1 As TextBox
    Friend WithEvents btnLink1 As Button
    Friend WithEvents ttp1 As ToolTip
    Friend WithEvents PnlBell As Panel
    Friend WithEvents btnBellCancel As Button
    Friend WithEvents btnBellOk As Button
    Friend WithEvents btnUserBell As Button
    Friend WithEvents btnBasicBell As Button
    Friend WithEvents txtAlarm As TextBox
    Friend WithEvents btnPause As Button
    Friend WithEvents lblCurPos As Label
    Friend WithEvents picTrackBar As PictureBox
    Friend WithEvents btnStop As Button
    Friend WithEvents btnPlay As Button
    Friend WithEvents Chk반복 As CheckBox
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Label2 As Label
    Friend WithEvents btnLinkOpen5 As Button
    Friend WithEvents btnLinkOpen4 As Button
    Friend WithEvents btnLinkOpen3 As Button
    Friend WithEvents btnLinkOpen2 As Button
    Friend WithEvents btnLinkOpen1 As Button
End Class
