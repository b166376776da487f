''' <summary>The window shown while the program starts.</summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lbl버전.Text = "버전 " & My.Application.Info.Version.ToString & "  자료를 읽고 있습니다..."
    End Sub

End Class
