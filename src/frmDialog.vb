''' <summary>
''' Dialog form whose two buttons each set the matching DialogResult and close the form, first
''' clearing Affichage_Dialog if ChkbAffichDialog is ticked.
''' </summary>
Public Class frmDialog
    ''' <summary>
    ''' Starts True; nothing here sets it back to True once cleared.
    ''' </summary>
    Public Affichage_Dialog As Boolean = True

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        If ChkbAffichDialog.Checked Then Affichage_Dialog = False
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnul.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        If ChkbAffichDialog.Checked Then Affichage_Dialog = False
        Me.Close()
    End Sub
End Class
