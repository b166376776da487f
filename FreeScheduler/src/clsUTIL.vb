''' <summary>Helpers for several screens.</summary>
Public Module clsUTIL

End Module
