''' <summary>
''' Checks the startup path. Loading the menu creates Data, Note_de_calcul, Aide and Matiere in the
''' working directory and writes the ini, and a second menu rereads an edited ini with the redactor
''' lower-cased. Closing asks for confirmation: a No answer keeps the menu alive, while Yes disposes
''' it.
''' </summary>
Public Class Demarrage
    <Fact>
    Public Sub Le_menu_prepare_le_dossier_de_travail_puis_relit_sa_configuration()
        Dim d As String = Dossier()
        Dim m As frmMenu = Menu()
        For Each sousDossier As String In {"Data", "Note_de_calcul", "Aide", "Matiere"}
            Assert.True(Directory.Exists(Path.Combine(d, sousDossier)), sousDossier)
        Next
        Dim ini As String = Path.Combine(d, "cfg_Calculette_Metal.ini")
        Assert.Contains("Bureau_Etudes", File.ReadAllText(ini))
        Assert.Empty(Messages)
        m.Dispose()

        File.WriteAllText(ini, File.ReadAllText(ini).Replace("Bureau_Etudes", "Bureau_Acier"))
        m = Menu()
        Assert.Equal("bureau_acier", General.Aff.Redacteur)
        Assert.Empty(Messages)

        Reponse = DialogResult.No
        m.Close()
        Assert.Equal({"Voulez-vous quitter l'application ?"}, Messages)
        Assert.False(m.IsDisposed)
        Reponse = DialogResult.Yes
        m.Close()
        Assert.True(m.IsDisposed)
    End Sub
End Class
