Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Private Sub frmmailalarm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form and its controls whenever closing begins.
        Me.Dispose()
    End Sub

End Class
