' Declares the designer-generated fields of a Windows Forms window: a picture box, six labels,
' three text boxes and two buttons. All are WithEvents, so any part of this partial class can
' handle their events with Handles clauses. The components container is required by the designer,
' and the private string Note_de_calcul holds per-form state visible to every part of the class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPoteau
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtVdyB As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txtVdzB As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtVdyH As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents BtnQuitter As System.Windows.Forms.Button
    Friend WithEvents BtnAide As System.Windows.Forms.Button

    Private Note_de_calcul As String
End Class
