''' <summary>달력 그리기에 쓰는 도움 함수.</summary>
Public Module Mdl_Drawcalendar

End Module
