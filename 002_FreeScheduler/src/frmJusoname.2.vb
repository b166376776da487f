Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

End Class
