''' <summary>
''' Control array of the weekday heading labels for the weekly and monthly views: AddNewLabel makes
''' the next label, and the default Item gives the label at an index (0 first).
''' </summary>
Public Class clsLabelArray
    Inherits System.Collections.CollectionBase

    ' The callers pass their form; the array keeps nothing of it.
    Public Sub New(ByVal host As System.Windows.Forms.Form)
    End Sub

    Public Function AddNewLabel() As GradientLabel
        Dim aLabel As New GradientLabel
        Me.List.Add(aLabel)
        Return aLabel
    End Function

    Default Public ReadOnly Property Item(ByVal Index As Integer) As GradientLabel
        Get
            Return CType(Me.List.Item(Index), GradientLabel)
        End Get
    End Property

    ''' <summary>
    ''' A label whose background is a gradient from GradientColorOne to GradientColorTwo.
    ''' </summary>
    Public Class GradientLabel
        Inherits Label

        Private mMode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical
        Private mColorOne As Color = Color.White
        Private mColorTwo As Color = Color.LightGray

        Public Property GradientMode() As Drawing2D.LinearGradientMode
            Get
                Return mMode
            End Get
            Set(ByVal value As Drawing2D.LinearGradientMode)
                mMode = value
                Me.Invalidate()
            End Set
        End Property

        Public Property GradientColorOne() As Color
            Get
                Return mColorOne
            End Get
            Set(ByVal value As Color)
                mColorOne = value
                Me.Invalidate()
            End Set
        End Property

        Public Property GradientColorTwo() As Color
            Get
                Return mColorTwo
            End Get
            Set(ByVal value As Color)
                mColorTwo = value
                Me.Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If Me.ClientRectangle.Width <= 0 OrElse Me.ClientRectangle.Height <= 0 Then
                MyBase.OnPaintBackground(e)
                Exit Sub
            End If
            Using aBrush As New Drawing2D.LinearGradientBrush(Me.ClientRectangle, mColorOne, mColorTwo, mMode)
                e.Graphics.FillRectangle(aBrush, Me.ClientRectangle)
            End Using
        End Sub
    End Class
End Class
