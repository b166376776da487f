''' <summary>
''' Control array of day grids for the weekly and monthly views: AddNewGrd makes the next grid, and
''' the default Item gives the grid at an index (0 first, in the order they were added).
''' </summary>
Public Class clsGrdArray
    Inherits System.Collections.CollectionBase

    ' The callers pass their form; the array keeps nothing of it.
    Public Sub New(ByVal host As System.Windows.Forms.Form)
    End Sub

    Public Function AddNewGrd() As DataGridView
        Dim aGrd As New DataGridView
        Me.List.Add(aGrd)
        Return aGrd
    End Function

    Default Public ReadOnly Property Item(ByVal Index As Integer) As DataGridView
        Get
            Return CType(Me.List.Item(Index), DataGridView)
        End Get
    End Property
End Class
