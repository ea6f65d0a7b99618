Partial Class frmAssembPP
    Inherits System.Windows.Forms.Form

End Class
