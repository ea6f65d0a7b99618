Imports System.Reflection

''' <summary>
''' Poutre continue à travées identiques (frmPoutre), ouverte depuis le menu. L'exemple : poutre
''' B1, IPE 300 S235, 3 appuis, travées de 6 m, G 300 et Q 500 daN/ml, maintien aux appuis, Fl 1.
''' </summary>
Public Class Poutre
    ''' <summary>
    ''' Clears Messages after opening, so each test only sees messages produced by its own clicks.
    ''' </summary>
    Private Function Fenetre() As frmPoutre
        Dossier()
        Dim f As frmPoutre = Ouvrir(Of frmPoutre)(Menu().BtnPoutre)
        Messages.Clear()
        Return f
    End Function

    Private Sub Exemple(f As frmPoutre)
        f.txtNomPoutre.Text = "B1"
        f.TextG.Text = "300" : f.TxtQ.Text = "500" : f.TxtPsi0Q.Text = "0.7" : f.TxtPsi2Q.Text = "0.3"
        ' CBDim is set by item, so "300" must be in the size list loaded for the CBMod choice.
        f.CBMod.SelectedIndex = 1 : f.CBDim.SelectedItem = "300" : f.CBacier.SelectedIndex = 0
        f.CBappui.SelectedIndex = 1 : f.TextL.Text = "6" : f.CBFleche.SelectedIndex = 1
        f.RbtnDevers0.Checked = True : f.RbtnMcrProg.Checked = True
    End Sub

    ''' <summary>
    ''' Returns the single beam note and deletes it, so a later Note call in the same test again
    ''' finds exactly one. It also closes any open editors.
    ''' </summary>
    Private Function Note() As String
        Dim notes As String() = Directory.GetFiles("Note_de_calcul", "Ndc_Poutre_*.rtf")
        Dim n As String = File.ReadAllText(notes.Single())
        File.Delete(notes(0))
        ' ToList copies OpenForms first, because closing a form while enumerating the live
        ' collection would change it during the loop.
        For Each e As Editeur.frmEdit In Application.OpenForms.OfType(Of Editeur.frmEdit)().ToList()
            e.Close()
        Next
        Return n
    End Function

    <Fact>
    Public Sub F1_ouvre_la_fenetre_et_l_exemple_ecrit_la_note_et_l_ouvre()
        Dossier()
        Dim m As frmMenu = Menu()
        ' OnKeyDown is protected on Control, so it is invoked through reflection to simulate F1 on
        ' the menu. DoEvents then lets the new form appear.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, {New KeyEventArgs(Keys.F1)})
        Application.DoEvents()
        ' Last takes the most recently opened beam form in case an earlier one is still open.
        Dim f As frmPoutre = Application.OpenForms.OfType(Of frmPoutre)().Last()
        Messages.Clear()
        Exemple(f)
        Clic(f.BtnCalcul)
        ' A single message means this example raises no warning.
        Assert.Equal({"Calcul terminé !"}, Messages)
        Dim nom As String = Path.GetFileName(Directory.GetFiles("Note_de_calcul").Single())
        Assert.Contains(Application.OpenForms.OfType(Of Editeur.frmEdit)(), Function(e) e.Text.EndsWith(nom))
        Dim n As String = Note()
        ' The figures follow from G = 342.20: 1.35 × 342.20 + 1.5 × 500 = 1,212.0 daN/ml. Then MEd
        ' = 0.125 × 1212 × 6² = 5,454 and VEd = 0.625 × 1212 × 6 = 4,545. L/250 and L/300 of 6000
        ' mm give 24.0 and 20.0.
        For Each valeur As String In {"Profil\'e9 IPE 300", "= 342.20 daN/ml", "1.35G + 1.5Q", "1,212.0 daN/ml", "wmax = 3.4 mm",
                                      "L/250 = 24.0 mm", "L/300 = 20.0 mm", "MEd = 5,454 daN.m", "14,767 daN.m", "VEd = 4,545 daN",
                                      "78.750", "0.839", "Aucun avertissement"}
            Assert.Contains(valeur, n)
        Next
    End Sub

    <Fact>
    Public Sub Un_Mcr_eleve_borne_chiLTmod_a_1()
        ' λLT = 0.272 : χLT / ƒ = 0.991 / 0.987 dépasse 1, χLTmod reste 1 et MbRd = Wpl.fy / γM1.
        Dim f As frmPoutre = Fenetre()
        Exemple(f)
        f.RbtnMcrLtBeam.Checked = True : f.TxtMcr.Text = "2000"
        Clic(f.BtnCalcul)
        Dim n As String = Note()
        Assert.Contains("147.674", n)
    End Sub

    <Fact>
    Public Sub La_sauvegarde_puis_l_ouverture_rendent_la_fenetre()
        Dim f As frmPoutre = Fenetre()
        Exemple(f)
        f.ChkbNeige.Checked = True : f.TxtSn.Text = "120"
        f.RbtnDevers2.Checked = True : f.TxtDeversNb.Text = "2" : f.RbtnMcrLtBeam.Checked = True : f.TxtMcr.Text = "150"
        ' Outils.Fichier is the path that BtnSauvegarde writes to and BtnFichier reads back.
        Dim fichier As String = Path.Combine(Directory.GetCurrentDirectory(), "Data", "B1.txt")
        Outils.Fichier = fichier : Clic(f.BtnSauvegarde)
        Assert.Equal("Sauvegarde réalisée avec succés", Messages.Last())
        Clic(f.BtnZero)
        Assert.Equal("", f.TextG.Text)
        Clic(f.BtnFichier)
        ' Reloaded numbers come back with two decimals, while CBDim and TxtDeversNb keep their
        ' plain text.
        Assert.Equal({"B1", "300.00", "500.00", "0.70", "0.30", "120.00", "300", "6.00", "2", "150.00"},
                     {f.txtNomPoutre.Text, f.TextG.Text, f.TxtQ.Text, f.TxtPsi0Q.Text, f.TxtPsi2Q.Text, f.TxtSn.Text, f.CBDim.Text, f.TextL.Text, f.TxtDeversNb.Text, f.TxtMcr.Text})
        ' TxtDeversNb being visible shows that the reload also restores the controls tied to
        ' RbtnDevers2.
        Assert.True(f.ChkbNeige.Checked And f.RbtnDevers2.Checked And f.RbtnMcrLtBeam.Checked And f.TxtDeversNb.Visible)
        Assert.Equal({1, 1, 1}, {f.CBappui.SelectedIndex, f.CBFleche.SelectedIndex, f.CBMod.SelectedIndex})
    End Sub

    <Fact>
    Public Sub Le_nombre_d_appuis_donne_les_coefficients_et_le_cas_Fl_les_limites_de_fleche()
        Dim f As frmPoutre = Fenetre()
        Exemple(f)
        ' Travée isostatique, planchers supportant des poteaux : qL²/8 à mi-travée, 5/384, L/400 et L/500.
        f.CBappui.SelectedIndex = 0 : f.CBFleche.SelectedIndex = 3
        Clic(f.BtnCalcul)
        Dim n As String = Note()
        ' 5/384 = 0.01302, and L/400 and L/500 of 6000 mm give 15.0 and 12.0 mm.
        For Each valeur As String In {"0.125.q.L\'b2 \'e0 mi-trav\'e9e", "0.01302", "wmax = 8.1 mm", "L/400 = 15.0 mm", "L/500 = 12.0 mm", "pas d'interaction"}
            Assert.Contains(valeur, n)
        Next
        ' 4 appuis et plus, aspect : enveloppe 0,107qL² et 0,607qL de 4 à 7 appuis, wmax seule.
        f.CBappui.SelectedIndex = 2 : f.CBFleche.SelectedIndex = 4
        Clic(f.BtnCalcul)
        n = Note()
        Assert.Contains("0.107.q.L", n) : Assert.Contains("0.607.q.L", n) : Assert.Contains("0.00690", n)
        ' 0.107 × 1212 × 6² = 4668.6, which rounds to 4,669.
        Assert.Contains("MEd = 4,669 daN.m", n)
        Assert.DoesNotContain("w3 {\u8804?}", n)
        ' Sans objet : aucune limite ; une section trop faible donne les avertissements.
        f.CBFleche.SelectedIndex = 0 : f.CBDim.SelectedItem = "160"
        Clic(f.BtnCalcul)
        n = Note()
        Assert.Contains("sans objet", n)
        ' With IPE 160, the result message gains a second line that points to the entries
        ' collected in General.Aff.msg_Avertiss.
        Assert.Equal("Calcul terminé !" & Environment.NewLine & "Attention: voir les avertissements.", Messages.Last())
        Assert.Contains(General.Aff.msg_Avertiss, Function(a) a.StartsWith("Combinaison ELU 1 : MEd/Mc,Rd"))
    End Sub

    <Fact>
    Public Sub Le_maintien_lateral_choisit_la_verification_au_deversement()
        Dim f As frmPoutre = Fenetre()
        Exemple(f)
        f.RbtnDevers1.Checked = True
        Clic(f.BtnCalcul)
        Assert.Contains("pas de risque de d\'e9versement", Note())
        ' Deux maintiens intermédiaires : espacement 2 m comparé à Lc du §6.3.2.4.
        f.RbtnDevers2.Checked = True : f.TxtDeversNb.Text = "2"
        Clic(f.BtnCalcul)
        ' With two intermediate restraints, the spacing is 6/(2 + 1) = 2.000 m.
        Assert.Contains("L/(n+1) = 2.000 m {\u8804?} Lc = 3.648 m", Note())
        ' Mcr donné par l'utilisateur.
        f.RbtnDevers0.Checked = True : f.RbtnMcrLtBeam.Checked = True : f.TxtMcr.Text = "150"
        Clic(f.BtnCalcul)
        Assert.Contains("Mcr = 150.00 kN.m", Note())
    End Sub

    <Fact>
    Public Sub Une_portee_vide_est_marquee_et_rien_n_est_calcule()
        Dim f As frmPoutre = Fenetre()
        Exemple(f)
        f.TextL.Text = ""
        Clic(f.BtnCalcul)
        Assert.Equal("le champ n'a pas été renseigné!!", f.EP1.GetError(f.TextL))
        Assert.Contains("Défaut de lecture : Portée de la poutre", Messages.Single())
        ' No note file is written when reading the span fails.
        Assert.Empty(Directory.GetFiles("Note_de_calcul"))
    End Sub
End Class
