Partial Public Class frmPanne
    Inherits System.Windows.Forms.Form

End Class
