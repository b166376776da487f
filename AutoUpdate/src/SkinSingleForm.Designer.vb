<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SkinSingleForm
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정하십시오.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SkinSingleForm))
        Me.PanelMenu = New System.Windows.Forms.Panel()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanelControlBox = New System.Windows.Forms.FlowLayoutPanel()
        Me.PictureBoxCls = New System.Windows.Forms.PictureBox()
        Me.PictureBoxMax = New System.Windows.Forms.PictureBox()
        Me.PictureBoxMdi = New System.Windows.Forms.PictureBox()
        Me.PictureBoxMin = New System.Windows.Forms.PictureBox()
        Me.LabelCaption = New System.Windows.Forms.Label()
        Me.PictureBoxTitle = New System.Windows.Forms.PictureBox()
        Me.PanelRight = New System.Windows.Forms.Panel()
        Me.PanelRightTop = New System.Windows.Forms.Panel()
        Me.PanelLeft = New System.Windows.Forms.Panel()
        Me.PanelLeftTop = New System.Windows.Forms.Panel()
        Me.PanelTop.SuspendLayout()
        Me.FlowLayoutPanelControlBox.SuspendLayout()
        CType(Me.PictureBoxCls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.SuspendLayout()
        Me.PanelLeft.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMenu
        '
        Me.PanelMenu.BackColor = System.Drawing.Color.White
        Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMenu.Location = New System.Drawing.Point(4, 26)
        Me.PanelMenu.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(754, 423)
        Me.PanelMenu.TabIndex = 5
        '
        'PanelBottom
        '
        Me.PanelBottom.BackgroundImage = CType(resources.GetObject("PanelBottom.BackgroundImage"), System.Drawing.Image)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(4, 449)
        Me.PanelBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(754, 4)
        Me.PanelBottom.TabIndex = 4
        '
        'PanelTop
        '
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.Controls.Add(Me.FlowLayoutPanelControlBox)
        Me.PanelTop.Controls.Add(Me.LabelCaption)
        Me.PanelTop.Controls.Add(Me.PictureBoxTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(4, 0)
        Me.PanelTop.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(754, 26)
        Me.PanelTop.TabIndex = 3
        '
        'FlowLayoutPanelControlBox
        '
        Me.FlowLayoutPanelControlBox.Controls.Add(Me.PictureBoxCls)
        Me.FlowLayoutPanelControlBox.Controls.Add(Me.PictureBoxMax)
        Me.FlowLayoutPanelControlBox.Controls.Add(Me.PictureBoxMdi)
        Me.FlowLayoutPanelControlBox.Controls.Add(Me.PictureBoxMin)
        Me.FlowLayoutPanelControlBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanelControlBox.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanelControlBox.Location = New System.Drawing.Point(649, 0)
        Me.FlowLayoutPanelControlBox.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanelControlBox.Name = "FlowLayoutPanelControlBox"
        Me.FlowLayoutPanelControlBox.Size = New System.Drawing.Size(105, 26)
        Me.FlowLayoutPanelControlBox.TabIndex = 1
        '
        'PictureBoxCls
        '
        Me.PictureBoxCls.Image = My.Resources.Resources.ClsActive
        Me.PictureBoxCls.Location = New System.Drawing.Point(83, 4)
        Me.PictureBoxCls.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxCls.Name = "PictureBoxCls"
        Me.PictureBoxCls.Size = New System.Drawing.Size(18, 18)
        Me.PictureBoxCls.TabIndex = 4
        Me.PictureBoxCls.TabStop = False
        '
        'PictureBoxMax
        '
        Me.PictureBoxMax.Image = My.Resources.Resources.MaxActive
        Me.PictureBoxMax.Location = New System.Drawing.Point(57, 4)
        Me.PictureBoxMax.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxMax.Name = "PictureBoxMax"
        Me.PictureBoxMax.Size = New System.Drawing.Size(18, 18)
        Me.PictureBoxMax.TabIndex = 3
        Me.PictureBoxMax.TabStop = False
        '
        'PictureBoxMdi
        '
        Me.PictureBoxMdi.Image = My.Resources.Resources.MdiActive
        Me.PictureBoxMdi.Location = New System.Drawing.Point(31, 4)
        Me.PictureBoxMdi.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxMdi.Name = "PictureBoxMdi"
        Me.PictureBoxMdi.Size = New System.Drawing.Size(18, 18)
        Me.PictureBoxMdi.TabIndex = 2
        Me.PictureBoxMdi.TabStop = False
        '
        'PictureBoxMin
        '
        Me.PictureBoxMin.Image = My.Resources.Resources.MinActive
        Me.PictureBoxMin.Location = New System.Drawing.Point(5, 4)
        Me.PictureBoxMin.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxMin.Name = "PictureBoxMin"
        Me.PictureBoxMin.Size = New System.Drawing.Size(18, 18)
        Me.PictureBoxMin.TabIndex = 1
        Me.PictureBoxMin.TabStop = False
        '
        'LabelCaption
        '
        Me.LabelCaption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCaption.AutoSize = True
        Me.LabelCaption.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelCaption.ForeColor = System.Drawing.Color.White
        Me.LabelCaption.Location = New System.Drawing.Point(9, 7)
        Me.LabelCaption.Name = "LabelCaption"
        Me.LabelCaption.Size = New System.Drawing.Size(44, 12)
        Me.LabelCaption.TabIndex = 2
        Me.LabelCaption.Text = "폼이름"
        '
        'PictureBoxTitle
        '
        Me.PictureBoxTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxTitle.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxTitle.Name = "PictureBoxTitle"
        Me.PictureBoxTitle.Size = New System.Drawing.Size(561, 26)
        Me.PictureBoxTitle.TabIndex = 0
        Me.PictureBoxTitle.TabStop = False
        '
        'PanelRight
        '
        Me.PanelRight.BackgroundImage = CType(resources.GetObject("PanelRight.BackgroundImage"), System.Drawing.Image)
        Me.PanelRight.Controls.Add(Me.PanelRightTop)
        Me.PanelRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelRight.Location = New System.Drawing.Point(758, 0)
        Me.PanelRight.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelRight.Name = "PanelRight"
        Me.PanelRight.Size = New System.Drawing.Size(4, 453)
        Me.PanelRight.TabIndex = 1
        '
        'PanelRightTop
        '
        Me.PanelRightTop.BackgroundImage = CType(resources.GetObject("PanelRightTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelRightTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRightTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelRightTop.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelRightTop.Name = "PanelRightTop"
        Me.PanelRightTop.Size = New System.Drawing.Size(4, 26)
        Me.PanelRightTop.TabIndex = 1
        '
        'PanelLeft
        '
        Me.PanelLeft.BackgroundImage = CType(resources.GetObject("PanelLeft.BackgroundImage"), System.Drawing.Image)
        Me.PanelLeft.Controls.Add(Me.PanelLeftTop)
        Me.PanelLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLeft.Location = New System.Drawing.Point(0, 0)
        Me.PanelLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(4, 453)
        Me.PanelLeft.TabIndex = 0
        '
        'PanelLeftTop
        '
        Me.PanelLeftTop.BackgroundImage = CType(resources.GetObject("PanelLeftTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelLeftTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLeftTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelLeftTop.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLeftTop.Name = "PanelLeftTop"
        Me.PanelLeftTop.Size = New System.Drawing.Size(4, 26)
        Me.PanelLeftTop.TabIndex = 0
        '
        'SkinSingleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 453)
        Me.Controls.Add(Me.PanelMenu)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.PanelRight)
        Me.Controls.Add(Me.PanelLeft)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SkinSingleForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SkinForm2"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.FlowLayoutPanelControlBox.ResumeLayout(False)
        CType(Me.PictureBoxCls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMdi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ResumeLayout(False)
        Me.PanelLeft.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelLeft As System.Windows.Forms.Panel
    Friend WithEvents PanelRight As System.Windows.Forms.Panel
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PanelLeftTop As System.Windows.Forms.Panel
    Friend WithEvents PanelRightTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxTitle As System.Windows.Forms.PictureBox
    Friend WithEvents FlowLayoutPanelControlBox As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PictureBoxMin As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMdi As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMax As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCls As System.Windows.Forms.PictureBox
    Protected WithEvents PanelMenu As System.Windows.Forms.Panel
    Public WithEvents LabelCaption As System.Windows.Forms.Label
End Class
