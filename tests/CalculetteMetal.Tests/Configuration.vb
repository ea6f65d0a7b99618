Imports System.Reflection

''' <summary>Configuration, A propos, pages d'aide, notice et modules non disponibles.</summary>
Public Class Configuration
    ''' <summary>
    ''' Reads the whole ini file of the working directory d as one string. The refusal test compares
    ''' it before and after the rejected OK clicks, so any partial write would show up.
    ''' </summary>
    Private Shared Function Ini(d As String) As String
        Return File.ReadAllText(Path.Combine(d, "cfg_Calculette_Metal.ini"))
    End Function

    <Fact>
    Public Sub La_configuration_est_ecrite_puis_relue_au_demarrage_suivant()
        ' Dossier() makes a fresh temporary working directory and clears Messages. Menu() then
        ' loads frmMenu, and that load writes the ini with the default values checked just below.
        Dim d As String = Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmConfig = Ouvrir(Of frmConfig)(m.BtnConfig)
        Assert.Equal("Bureau_Etudes", f.TxtRedacteur.Text)
        Assert.Equal("1", f.TxtGm1.Text)
        Assert.Equal("1.25", f.TxtGm2.Text)
        Assert.True(f.RbtnResultDefaut.Checked)

        f.TxtRedacteur.Text = "Bureau Acier"
        f.TxtGm1.Text = "1.05"
        Clic(f.BtnOK)
        Assert.True(f.IsDisposed)
        Assert.Empty(Messages)
        Dim lignes() As String = File.ReadAllLines(Path.Combine(d, "cfg_Calculette_Metal.ini"))
        Assert.Equal("Bureau_Acier", lignes(2))
        Assert.Equal("1 1.05 1.25", lignes(8))
        m.Dispose()

        ' Initialisation() followed by a new Menu() rereads the ini as at the next start. The
        ' redactor comes back lower-cased and Steel.ɣm1 takes the saved 1.05.
        Initialisation()
        m = Menu()
        Assert.Equal("bureau_acier", Aff.Redacteur)
        Assert.Equal(1.05, Steel.ɣm1)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Une_valeur_vide_ou_negative_est_refusee_et_Defaut_remet_les_valeurs_initiales()
        Dim d As String = Dossier()
        Dim m As frmMenu = Menu()
        Dim avant As String = Ini(d)
        Dim f As frmConfig = Ouvrir(Of frmConfig)(m.BtnConfig)

        ' Three OK clicks follow, each with exactly one bad field: an empty γm1, a negative GQpr,
        ' then an empty redactor. Each gives one message box, closed and recorded by the Outils
        ' timer, so Messages ends with three entries in that order.
        f.TxtGm1.Text = ""
        Clic(f.BtnOK)
        f.TxtGm1.Text = "1"
        f.TxtGQpr.Text = "-1.5"
        Clic(f.BtnOK)
        f.TxtGQpr.Text = "1.5"
        f.TxtRedacteur.Text = ""
        Clic(f.BtnOK)
        Assert.Equal(3, Messages.Count)
        Assert.Contains("ɣm1 - le champ n'a pas été renseigné!!", Messages(0))
        Assert.Equal("La valeur ne peut pas être négative.", Messages(1))
        Assert.Equal("La valeur de l'identifiant Redacteur n'est pas une chaine de caractères.", Messages(2))
        Assert.False(f.IsDisposed)
        ' Because every OK was refused, the form stays open and the ini text must be identical to
        ' the text read before.
        Assert.Equal(avant, Ini(d))

        ' The shared ɣm0 is changed in memory first. Defaut still shows "1", so it restores the
        ' initial values and not the current ones.
        Steel.ɣm0 = 1.1
        Clic(f.BtnDefaut)
        Assert.Equal("1", f.TxtGm0.Text)
        Assert.Equal("Bureau_Etudes", f.TxtRedacteur.Text)
        Clic(f.BtnAnnul)
        Assert.True(f.IsDisposed)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Un_dossier_de_donnees_absent_revient_au_dossier_Data_meme_supprime()
        Dim d As String = Dossier()
        Dim m As frmMenu = Menu()
        ' The Data folder is deleted before an unreachable data path is chosen. The fallback must
        ' still give d\Data with i_data = 1 even though that folder is gone.
        Directory.Delete(Path.Combine(d, "Data"))
        Dim f As frmConfig = Ouvrir(Of frmConfig)(m.BtnConfig)
        f.RbtnDataAutre.Checked = True : f.TxtData.Text = Path.Combine(d, "absent")
        Clic(f.BtnOK)
        Assert.StartsWith("L'adresse du répertoire du fichier de données n'est pas accessible", Messages.Single())
        Assert.Equal({d & "\Data", "1"}, {Aff.msgData, Aff.i_data.ToString()})
        m.Dispose()
    End Sub

    <Fact>
    Public Sub A_propos_montre_la_version_et_se_ferme_sur_un_clic_ou_Echap()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmSplash = Ouvrir(Of frmSplash)(m.BtnApropos)
        Assert.Equal("Calculette Métal", f.LblTitre.Text)
        Assert.Equal("version 2.1   2010 - " & Date.Now.Year, f.LblVersion.Text)
        ' Escape is delivered by invoking the protected Control.OnKeyDown through reflection, the
        ' same way Clic calls OnClick, so no real key press is needed.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.Escape)})
        Assert.True(f.IsDisposed)
        f = Ouvrir(Of frmSplash)(m.BtnApropos)
        Clic(f.LblVersion)
        Assert.True(f.IsDisposed)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Un_bouton_d_aide_de_frmPanne_ouvre_sa_page_et_une_page_absente_donne_le_message_du_code()
        Dim d As String = Dossier()
        Dim m As frmMenu = Menu()
        ' The Aide folder prepared from the copied Aide.zip during the menu load must hold 27 .mht
        ' pages.
        Assert.Equal(27, Directory.GetFiles(Path.Combine(d, "Aide"), "*.mht").Length)
        Dim p As frmPanne = Ouvrir(Of frmPanne)(m.BtnPanne)
        ' Page présente : la fenêtre reste ouverte ; absente : le message du code donne son chemin.
        Dim f As frmAide = Ouvrir(Of frmAide)(p.BtnHlpVent)
        Assert.False(f.IsDisposed)
        Assert.Empty(Messages)
        f.Dispose()

        ' With Panne_Vent.mht deleted, the same button opens a frmAide that disposes itself after
        ' the message giving the full missing path.
        File.Delete(Path.Combine(d, "Aide", "Panne_Vent.mht"))
        Clic(p.BtnHlpVent)
        Assert.True(Application.OpenForms.OfType(Of frmAide)().Single().IsDisposed)
        Assert.Equal("Désolé, fichier d'aide introuvable à l'adresse suivante: " & Path.Combine(d, "Aide", "Panne_Vent.mht") & ".", Messages.Single())
        p.Dispose()
        m.Dispose()
    End Sub

    <Fact>
    Public Sub La_notice_est_a_cote_de_l_exe_et_le_bouton_Aide_va_jusqu_a_Process_Start()
        Dossier()
        Dim m As frmMenu = Menu()
        ' The notice is looked up beside the test binaries, not in the temporary working
        ' directory.
        Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Calculette_Metal_Notice.pdf")))
        Clic(m.BtnAide)
        ' Sans lecteur pdf (Mono sans xdg-open) : le message du code, avec l'exception de Process.Start.
        Assert.StartsWith("Impossible d'afficher le manuel d'utilisation" & Environment.NewLine & "Exception: " & Environment.NewLine, Messages.Single())
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Les_modules_caches_disent_qu_ils_ne_sont_pas_disponibles()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f1 As frmAssembPoPo = Ouvrir(Of frmAssembPoPo)(m.BtnAssembPouPou)
        Dim f2 As frmChRoulement = Ouvrir(Of frmChRoulement)(m.BtnCheminRoulement)
        Assert.Contains("assemblage poutre-poutre n'est pas disponible", f1.LblNondispo.Text)
        Assert.Contains("chemin de roulement n'est pas disponible", f2.LblNondispo.Text)
        Assert.NotNull(f1.PbNondispo.Image)
        ' Both buttons are hidden on the menu, yet Ouvrir reached them above because Clic invokes
        ' OnClick directly.
        Assert.False(m.BtnAssembPouPou.Visible Or m.BtnCheminRoulement.Visible)
        m.Dispose()
    End Sub
End Class
