''' <summary>
''' Declares a form class that inherits Form and adds no behavior of its own.
''' </summary>
Public Class frmAssembPoPo
    Inherits System.Windows.Forms.Form
End Class
