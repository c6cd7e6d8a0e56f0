Partial Class frmMainDisplay
    Inherits System.Windows.Forms.Form

End Class
