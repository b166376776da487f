''' <summary>여러 화면이 쓰는 도움 함수.</summary>
Public Module clsUTIL

End Module
