' Gives the form a private delegate type matching any Sub with no parameters.
Partial Friend Class FrmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Being Private, only code inside FrmDaily can name this type.
    ''' </summary>
    Private Delegate Sub CalenGetdayHandler()

End Class
