Public Class frmClassification
    Inherits System.Windows.Forms.Form
    ' Contenu : voir l'issue du module.
End Class
