''' <summary>Helpers for drawing the calendar.</summary>
Public Module Mdl_Drawcalendar

End Module
