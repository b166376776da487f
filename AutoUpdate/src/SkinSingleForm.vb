''' <summary>
''' A skinned window shell. Its title-bar controls pass left-button drags to the window through
''' ReleaseCapture and SendMessage. Four picture boxes act as buttons: they minimize, restore saved
''' bounds, fill the screen's working area, or close the form. The visibility of PictureBoxMax and
''' PictureBoxMdi serves as the fill/restore state flag. FormSize and FormLocation keep the bounds
''' saved before filling, so they can be put back later. The double-click handler and
''' ProCommandCtlBox both follow that flag, and neither does anything while PictureBoxMin is hidden.
''' </summary>
Public Class SkinSingleForm
    ''' <summary>
    ''' Set only just before the form fills the working area; until then both hold their default
    ''' values.
    ''' </summary>
    Private FormSize As Size
    Private FormLocation As Point

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' Lets the title-bar children below be transparent, so they draw over the form's
        ' background instead of a solid colour.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.PictureBoxTitle.BackColor = Color.Transparent
        Me.FlowLayoutPanelControlBox.BackColor = Color.Transparent
        Me.LabelCaption.BackColor = Color.Transparent
        '초기 설정
        Me.PictureBoxMax.Visible = False
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.


    End Sub
    ''' <summary>
    ''' Any of these title-bar controls starts the drag while the left button is held.
    ''' </summary>
    Private Sub PanelTop_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTop.MouseMove, LabelCaption.MouseMove, PictureBoxTitle.MouseMove, FlowLayoutPanelControlBox.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ReleaseCapture()
            SendMessage(Me.Handle.ToInt32, &HA1&, &H2&, 0)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the title-bar drag, but with a different second argument.
    ''' </summary>
    Private Sub PanelBottomMove_MouseMove(sender As Object, e As MouseEventArgs)
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ReleaseCapture()
            SendMessage(Me.Handle.ToInt32, &HA1&, 17&, 0)
        End If
    End Sub
    ''' <summary>
    ''' ProCommandCtlBox is Overridable, so a derived form can change what each button name does.
    ''' </summary>
    Private Sub PictureBoxCtlBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxCls.MouseClick, PictureBoxMax.MouseClick, PictureBoxMdi.MouseClick, PictureBoxMin.MouseClick
        Call ProCommandCtlBox(sender.name)
    End Sub

    ''' <summary>
    ''' The hover image is the DeActive resource, and MouseLeave puts back the Active one.
    ''' </summary>
    Private Sub PictureBoxCtlBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxCls.MouseEnter, PictureBoxMax.MouseEnter, PictureBoxMdi.MouseEnter, PictureBoxMin.MouseEnter
        Select Case sender.name
            Case "PictureBoxMin"
                Me.PictureBoxMin.Image = My.Resources.MinDeActive
            Case "PictureBoxMax"
                Me.PictureBoxMax.Image = My.Resources.MaxDeActive
            Case "PictureBoxMdi"
                Me.PictureBoxMdi.Image = My.Resources.MdiDeActive
            Case "PictureBoxCls"
                Me.PictureBoxCls.Image = My.Resources.ClsDeActive
        End Select
    End Sub
    Private Sub PictureBoxCtlBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxCls.MouseLeave, PictureBoxMax.MouseLeave, PictureBoxMdi.MouseLeave, PictureBoxMin.MouseLeave
        Select Case sender.name
            Case "PictureBoxMin"
                Me.PictureBoxMin.Image = My.Resources.MinActive
            Case "PictureBoxMax"
                Me.PictureBoxMax.Image = My.Resources.MaxActive
            Case "PictureBoxMdi"
                Me.PictureBoxMdi.Image = My.Resources.MdiActive

            Case "PictureBoxCls"
                Me.PictureBoxCls.Image = My.Resources.ClsActive
        End Select
    End Sub

    ''' <summary>
    ''' Example: a 400x300 form at (50,50) with PictureBoxMax hidden saves those bounds and fills
    ''' the working area. The next double-click puts it back to 400x300 at (50,50).
    ''' </summary>
    Private Sub PanelTop_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PanelTop.MouseDoubleClick, LabelCaption.MouseDoubleClick, PictureBoxTitle.MouseDoubleClick, FlowLayoutPanelControlBox.MouseDoubleClick
        If Me.PictureBoxMax.Visible = True Then
            If Me.PictureBoxMin.Visible = True Then
                Me.PictureBoxMax.Visible = False
                Me.PictureBoxMdi.Visible = True
                Me.Size = FormSize
                Me.Location = FormLocation
            End If
        Else
            If Me.PictureBoxMin.Visible = True Then
                Me.PictureBoxMax.Visible = True
                Me.PictureBoxMdi.Visible = False
                Me.FormSize = Me.Size
                Me.FormLocation = Me.Location
                ' Uses the working area of the screen holding the form, so the filled form stays
                ' on that monitor.
                Me.Size = Screen.GetWorkingArea(Me).Size
                Me.Location = Screen.GetWorkingArea(Me).Location
            End If
        End If
    End Sub

    Private Sub SkinSingleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs again at Load, so a PictureBoxMaxVisible value set before the form loads is
        ' overwritten here.
        Me.PictureBoxMax.Visible = False
    End Sub

    Private Sub SkinForm_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Keeps the title image at 70% of the form width, for example 700 pixels for a 1000-pixel
        ' form. The Double result is rounded to Integer.
        Me.PictureBoxTitle.Size = New System.Drawing.Size(Me.Size.Width * 0.7, Me.PictureBoxTitle.Height)
    End Sub

    ''' <summary>
    ''' Min minimizes through WindowState, and the Max and Mdi cases mirror the double-click toggle.
    ''' Unknown names are ignored.
    ''' </summary>
    Public Overridable Sub ProCommandCtlBox(ByVal strGubun As String)
        Select Case strGubun
            Case "PictureBoxMin"
                Me.WindowState = FormWindowState.Minimized
            Case "PictureBoxMax"
                If Me.PictureBoxMin.Visible = True Then
                    Me.PictureBoxMax.Visible = False
                    Me.PictureBoxMdi.Visible = True

                    Me.Size = FormSize
                    Me.Location = FormLocation
                End If
            Case "PictureBoxMdi"
                If Me.PictureBoxMin.Visible = True Then
                    Me.PictureBoxMax.Visible = True
                    Me.PictureBoxMdi.Visible = False
                    Me.FormSize = Me.Size
                    Me.FormLocation = Me.Location

                    Me.Size = Screen.GetWorkingArea(Me).Size
                    Me.Location = Screen.GetWorkingArea(Me).Location
                End If
            Case "PictureBoxCls"
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Declared without a type, so this property and the ones below carry Object values and convert
    ''' them late.
    ''' </summary>
    Public Property ParentCaption()
        Get
            ParentCaption = Me.LabelCaption.Text
        End Get
        Set(val)
            Me.LabelCaption.Text = val
        End Set
    End Property

    ''' <summary>
    ''' Hiding PictureBoxMin also disables the restore and fill actions in both the double-click
    ''' handler and ProCommandCtlBox.
    ''' </summary>
    Public Property PictureBoxMinVisible()
        Get
            PictureBoxMinVisible = Me.PictureBoxMin.Visible
        End Get
        Set(val)
            Me.PictureBoxMin.Visible = val
        End Set
    End Property

    Public Property PictureBoxMaxVisible()
        Get
            PictureBoxMaxVisible = Me.PictureBoxMax.Visible
        End Get
        Set(val)
            Me.PictureBoxMax.Visible = val
        End Set
    End Property

    Public Property PictureBoxMdiVisible()
        Get
            PictureBoxMdiVisible = Me.PictureBoxMdi.Visible
        End Get
        Set(val)
            Me.PictureBoxMdi.Visible = val
        End Set
    End Property
End Class
