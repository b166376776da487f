''' <summary>
''' Colour picker combo: draws each category name of a ComboBox with its colour bar in front.
''' cmbLoad fills the combo with parallel arrays of ARGB colours (as text, "-1" for none) and names.
''' </summary>
Public Class clsColorCombo
    Private WithEvents cmbColor As ComboBox
    Private ColorList() As String

    Public Sub New(ByVal cmb As ComboBox)
        cmbColor = cmb
        cmbColor.DrawMode = DrawMode.OwnerDrawFixed
        ReDim ColorList(-1)
    End Sub

    ''' <summary>
    ''' Replaces the items of cmb with strName, keeping strColor(i) as the bar colour of item i.
    ''' </summary>
    Public Sub cmbLoad(ByVal strColor() As String, ByVal strName() As String, ByVal cmb As ComboBox)
        Dim i As Integer

        If Not cmb Is cmbColor Then
            cmbColor = cmb
            cmbColor.DrawMode = DrawMode.OwnerDrawFixed
        End If
        ColorList = strColor
        cmb.Items.Clear()
        If strName Is Nothing Then Exit Sub
        For i = 0 To UBound(strName)
            If strName(i) Is Nothing Then Continue For
            cmb.Items.Add(strName(i))
        Next
    End Sub

    Private Sub cmbColor_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cmbColor.DrawItem
        Dim barColor As Color = Color.White

        e.DrawBackground()
        If e.Index < 0 Then Exit Sub
        If ColorList IsNot Nothing AndAlso e.Index <= UBound(ColorList) AndAlso Val(ColorList(e.Index) & "") <> -1 Then
            barColor = Color.FromArgb(CInt(Val(ColorList(e.Index))))
        End If
        Dim rcBar As New Rectangle(e.Bounds.Left + 2, e.Bounds.Top + 2, 20, e.Bounds.Height - 4)
        Using br As New SolidBrush(barColor)
            e.Graphics.FillRectangle(br, rcBar)
        End Using
        e.Graphics.DrawRectangle(Pens.Gray, rcBar)
        Using br As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(cmbColor.Items(e.Index).ToString, e.Font, br, e.Bounds.Left + 26, e.Bounds.Top + 1)
        End Using
        e.DrawFocusRectangle()
    End Sub
End Class
