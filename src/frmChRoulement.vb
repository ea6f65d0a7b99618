''' <summary>
''' Declares a Windows Forms window type that derives from Form and has an empty body.
''' </summary>
Public Class frmChRoulement
    Inherits System.Windows.Forms.Form
End Class
