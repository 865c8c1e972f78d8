Partial Class frmProductEntry
    Inherits System.Windows.Forms.Form

End Class
