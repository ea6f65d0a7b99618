' Makes the menu form visible again whenever this form begins closing.
Partial Public Class frmPiedArti
    Inherits System.Windows.Forms.Form

    Private Sub frmPied_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        frmMenu.Visible = True
    End Sub

End Class
