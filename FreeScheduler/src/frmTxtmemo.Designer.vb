<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTxtmemo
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
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.mnu종료후링크1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.MenuItem22 = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.MenuItem26 = New System.Windows.Forms.MenuItem()
        Me.MenuItem27 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem28 = New System.Windows.Forms.MenuItem()
        Me.MenuItem29 = New System.Windows.Forms.MenuItem()
        Me.mnu종료후링크2 = New System.Windows.Forms.MenuItem()
        Me.fd = New System.Windows.Forms.FontDialog()
        Me.of1 = New System.Windows.Forms.OpenFileDialog()
        Me.sf1 = New System.Windows.Forms.SaveFileDialog()
        Me.ps = New System.Windows.Forms.PageSetupDialog()
        Me.pd2 = New System.Drawing.Printing.PrintDocument()
        Me.tool = New System.Windows.Forms.ImageList(Me.components)
        Me.pd1 = New System.Windows.Forms.PrintDialog()
        Me.TextBox1 = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.mnu종료후링크2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, Me.mnu종료후링크1})
        Me.MenuItem1.Text = "파일(&F)"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.MenuItem5.Text = "새로만들기    "
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuItem6.Text = "열기                "
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuItem7.Text = "저장               "
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.Text = "다른이름으로 저장(&A)"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 4
        Me.MenuItem9.Text = "-"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 5
        Me.MenuItem10.Text = "페이지 설정(&U)"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 6
        Me.MenuItem11.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.MenuItem11.Text = "인쇄(&P)         "
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 7
        Me.MenuItem12.Text = "-"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 8
        Me.MenuItem13.Text = "종료(&X)"
        '
        'mnu종료후링크1
        '
        Me.mnu종료후링크1.Index = 9
        Me.mnu종료후링크1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftL
        Me.mnu종료후링크1.Text = "종류 후 링크 걸기(&L)"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21, Me.MenuItem22, Me.MenuItem25, Me.MenuItem26, Me.MenuItem27})
        Me.MenuItem2.Text = "편집(&E)"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 0
        Me.MenuItem14.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.MenuItem14.Text = "실행취소     "
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 1
        Me.MenuItem15.Text = "-"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.MenuItem16.Text = "잘라내기     "
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 3
        Me.MenuItem17.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.MenuItem17.Text = "복사             "
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 4
        Me.MenuItem18.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.MenuItem18.Text = "붙여넣기     "
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 5
        Me.MenuItem19.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.MenuItem19.Text = "삭제           "
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 6
        Me.MenuItem20.Text = "-"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 7
        Me.MenuItem21.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.MenuItem21.Text = "찾기            "
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 8
        Me.MenuItem22.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.MenuItem22.Text = "다음찾기   "
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 9
        Me.MenuItem25.Text = "-"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 10
        Me.MenuItem26.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.MenuItem26.Text = "모두선택     "
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 11
        Me.MenuItem27.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MenuItem27.Text = "시간/날짜    "
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem28, Me.MenuItem29})
        Me.MenuItem3.Text = "서식(&O)"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 0
        Me.MenuItem28.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.MenuItem28.Text = "자동줄바꿈"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 1
        Me.MenuItem29.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.MenuItem29.Text = "글꼴"
        '
        'mnu종료후링크2
        '
        Me.mnu종료후링크2.Index = 3
        Me.mnu종료후링크2.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftL
        Me.mnu종료후링크2.Text = "종료 후 링크 걸기(&L)"
        '
        'ps
        '
        Me.ps.Document = Me.pd2
        '
        'tool
        '
        Me.tool.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.tool.ImageSize = New System.Drawing.Size(16, 16)
        Me.tool.TransparentColor = System.Drawing.Color.Transparent
        '
        'pd1
        '
        Me.pd1.Document = Me.pd2
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.HideSelection = False
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(752, 427)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = ""
        '
        'frmTxtmemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 427)
        Me.Controls.Add(Me.TextBox1)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmTxtmemo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmTxtmemo"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainMenu1 As MainMenu
    Friend WithEvents MenuItem1 As MenuItem
    Friend WithEvents MenuItem5 As MenuItem
    Friend WithEvents MenuItem6 As MenuItem
    Friend WithEvents MenuItem7 As MenuItem
    Friend WithEvents MenuItem8 As MenuItem
    Friend WithEvents MenuItem9 As MenuItem
    Friend WithEvents MenuItem10 As MenuItem
    Friend WithEvents MenuItem11 As MenuItem
    Friend WithEvents MenuItem12 As MenuItem
    Friend WithEvents MenuItem13 As MenuItem
    Friend WithEvents MenuItem2 As MenuItem
    Friend WithEvents MenuItem14 As MenuItem
    Friend WithEvents MenuItem15 As MenuItem
    Friend WithEvents MenuItem16 As MenuItem
    Friend WithEvents MenuItem17 As MenuItem
    Friend WithEvents MenuItem18 As MenuItem
    Friend WithEvents MenuItem19 As MenuItem
    Friend WithEvents MenuItem20 As MenuItem
    Friend WithEvents MenuItem21 As MenuItem
    Friend WithEvents MenuItem22 As MenuItem
    Friend WithEvents MenuItem25 As MenuItem
    Friend WithEvents MenuItem26 As MenuItem
    Friend WithEvents MenuItem27 As MenuItem
    Friend WithEvents MenuItem3 As MenuItem
    Friend WithEvents MenuItem28 As MenuItem
    Friend WithEvents MenuItem29 As MenuItem
    Friend WithEvents mnu종료후링크2 As System.Windows.Forms.MenuItem
    Friend WithEvents fd As System.Windows.Forms.FontDialog
    Friend WithEvents of1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sf1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ps As System.Windows.Forms.PageSetupDialog
    Friend WithEvents pd2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents tool As System.Windows.Forms.ImageList
    Friend WithEvents pd1 As System.Windows.Forms.PrintDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents mnu종료후링크1 As System.Windows.Forms.MenuItem
End Class
