Public Class frmSplash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The version is printed as the notes' headers print it (General_Entete_Ndc): major.minor,
    ''' then "2010 - " and the current year.
    ''' </summary>
    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim App_Version() As String = My.Application.Info.Version.ToString().Split(New Char() {"."c})
        LblVersion.Text = "version " & App_Version(0) & "." & App_Version(1) & "   2010 - " & DateTime.Now.Year.ToString()
    End Sub

    Private Sub frmSplash_Click(sender As Object, e As EventArgs) Handles MyBase.Click, LblTitre.Click, LblVersion.Click, LblFermer.Click
        Me.Close()
    End Sub

    Private Sub frmSplash_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
