Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

End Class
