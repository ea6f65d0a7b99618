''' <summary>
''' Vérification d'un poteau (frmPoteau, ouverte par le bouton caché BtnPoteau du menu).
''' Exemple : HEB 200 S235, Lt = Lcry = Lcrz = Lc = 4 m, tête Ned 500 kN, My 30 kN.m, Vz 10 kN.
''' </summary>
Public Class Poteau
    ''' <summary>
    ''' Every test gets its form through this helper, which calls Dossier and then opens the column
    ''' form by clicking the menu's BtnPoteau button.
    ''' </summary>
    Private Function Fenetre() As frmPoteau
        Dossier()
        Return Ouvrir(Of frmPoteau)(Menu().BtnPoteau)
    End Function

    ''' <summary>
    ''' Fills the form with the worked example from the class summary. Each test calls it first and
    ''' then overrides only the fields it studies. The save test reads index 3 of CBMod back as HEB
    ''' and index 0 of CBacier back as S 235.
    ''' </summary>
    Private Sub Exemple(f As frmPoteau)
        f.CBMod.SelectedIndex = 3
        f.CBDim.Text = "200"
        f.CBacier.SelectedIndex = 0
        For Each c As TextBox In {f.TextLt, f.TextLcry, f.TextLcrz, f.TextLc}
            c.Text = "4"
        Next
        f.TextNed.Text = "500"
        f.TextMyEdh.Text = "30"
        f.txtVdzH.Text = "10"
        ' RbtnMoment selects loading by end moments. The distributed-load tests switch to
        ' RbtnMomentCharge instead.
        f.RbtnMoment.Checked = True
        f.RbtnNoInterZ.Checked = True
    End Sub

    <Fact>
    Public Sub Le_calcul_de_l_exemple_remplit_les_resultats_et_ouvre_la_note()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        Clic(f.BtnCalcul)

        ' An empty message list means validation passed, and the form then shows its results on
        ' TabPage3.
        Assert.Empty(Messages)
        Assert.Same(f.TabPage3, f.TC1.SelectedTab)
        Assert.Equal("Profilé de classe 1", f.lblClasse.Text)
        ' The labels are compared as displayed strings, so rounding and the decimal point format
        ' are part of what is expected.
        Assert.Equal({"1835", "0.50", "0.84", "1168"}, {f.lblNcrd.Text, f.lblredy.Text, f.lblredz.Text, f.lblnbrd.Text})
        Assert.StartsWith("L'équation 6.61 est égal à 0.49 <1", f.lblResult661.Text)
        Assert.StartsWith("L'équation 6.62 est égal à 0.53 <1", f.lblResult662.Text)
        Assert.False(f.lblValidationPoteau.Visible)

        ' Single fails if the calculation left no Ndc_Poteau_*.rtf note, or more than one, in
        ' Note_de_calcul.
        Dim note As String = Directory.GetFiles("Note_de_calcul", "Ndc_Poteau_*.rtf").Single()
        ' The search starts after the accented letter because RTF stores non-ASCII characters as
        ' escapes.
        Assert.Contains("rification d'un poteau", File.ReadAllText(note))
        Clic(f.BtnNoteCalcul)
        ' The last frmEdit among the open forms is taken as the editor that the note button just
        ' opened. It is closed before the test ends.
        Dim editeur As Editeur.frmEdit = Application.OpenForms.OfType(Of Editeur.frmEdit)().Last()
        Assert.Contains(Path.GetFileName(note), editeur.Text)
        editeur.Close()
    End Sub

    <Fact>
    Public Sub La_sauvegarde_puis_l_ouverture_rendent_la_fenetre()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        ' charge répartie : q décimal, Zg et flèche dy ouverts par le bouton
        f.RbtnMomentCharge.Checked = True
        f.Textqy.Text = "2.5"
        f.TextZg2y.Text = "0.1"
        f.Textdy.Text = "1.2"
        ' Data/poteau.txt is resolved to a full path, which is the file the save button writes.
        Fichier = Path.GetFullPath(Path.Combine("Data", "poteau.txt"))
        Clic(f.BtnSauvegarde)
        ' The first line of the file is skipped. The following lines hold the size and grade (200,
        ' 235), the four 4 m lengths, then Ned, My and Vz (500, 30, 10). The last line carries dy
        ' 1.2, q 2.5 and Zg 0.1, written with a decimal point.
        Assert.Equal({"4 200 235", "4 4 4 4", "500 30 0 0 10", "0 0 0 0", "3 0 0 1.2 0 2.5 0 0 0.1 0 0"},
                     File.ReadAllLines(Fichier).Skip(1))

        ' A second form is opened from the last menu form, so loading is checked in a fresh window
        ' and not in the one that saved.
        Dim g As frmPoteau = Ouvrir(Of frmPoteau)(Application.OpenForms.OfType(Of frmMenu)().Last().BtnPoteau)
        Clic(g.BtnFichier)
        Assert.Empty(Messages)
        Assert.Equal({"HEB", "200", "Nuance d'acier S 235"}, {g.CBMod.Text, g.CBDim.Text, g.CBacier.Text})
        Assert.Equal({"4", "500", "30", "10", "2.5", "0.1", "1.2"},
                     {g.TextLcrz.Text, g.TextNed.Text, g.TextMyEdh.Text, g.txtVdzH.Text, g.Textqy.Text, g.TextZg2y.Text, g.Textdy.Text})
        ' After loading, the distributed-load option is checked again, with Textqy enabled and
        ' TextC1y disabled.
        Assert.True(g.RbtnMomentCharge.Checked And g.Textqy.Enabled And Not g.TextC1y.Enabled)
    End Sub

    <Fact>
    Public Sub Les_equations_6_61_et_6_62_suivent_l_annexe_A_avec_ou_sans_deversement()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        ' sans risque de déversement : χLT = 1 et Cmy = Cmy,0 = 0.782 (moments 30 / 0)
        f.RbtnNodevers.Checked = True
        ' Without the lateral-torsional buckling check, both ratios drop to 0.47 and 0.51, against
        ' 0.49 and 0.53 in the base example.
        Clic(f.BtnCalcul)
        Assert.StartsWith("L'équation 6.61 est égal à 0.47 <1", f.lblResult661.Text)
        Assert.StartsWith("L'équation 6.62 est égal à 0.51 <1", f.lblResult662.Text)

        ' flexion déviée, Mz 5 kN.m en tête : bLT, cLT, dLT, eLT du tableau A.1 (Mpl en kN.m)
        f.RbtnMoment.Checked = True
        f.RbtnMomentZ.Checked = True
        f.TextMzEdh.Text = "5"
        Clic(f.BtnCalcul)
        ' The second calculation on the same form must also pass validation. The added Mz raises
        ' the ratios to 0.53 and 0.59.
        Assert.Empty(Messages)
        Assert.StartsWith("L'équation 6.61 est égal à 0.53 <1", f.lblResult661.Text)
        Assert.StartsWith("L'équation 6.62 est égal à 0.59 <1", f.lblResult662.Text)
    End Sub

    <Fact>
    Public Sub La_fleche_dy_en_cm_donne_Cmy0_de_l_annexe_A()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        f.TextMyEdb.Text = "20"
        f.RbtnMomentCharge.Checked = True
        f.Textqy.Text = "5" : f.TextZg2y.Text = "0.1" : f.Textdy.Text = "1"
        Clic(f.BtnCalcul)
        ' Cmy,0 = 1 + (π².E.Iy.δ/(L².M) - 1).N/Ncr,y : E MPa, Iy cm4, δ cm, L m, M kN.m
        Assert.Contains("Cmy0\cell \pard\intbl 1.099\cell", Note())
        Assert.StartsWith("L'équation 6.61 est égal à 0.62 <1", f.lblResult661.Text)
    End Sub

    <Fact>
    Public Sub Kc_prend_le_plus_petit_moment_d_extremite_sur_le_plus_grand()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        ' Index 1 of CBMod is the family that the IPE test below also selects.
        f.CBMod.SelectedIndex = 1 : f.CBDim.Text = "300" : f.CBacier.SelectedIndex = 1
        For Each c As TextBox In {f.TextLt, f.TextLcry, f.TextLcrz, f.TextLc}
            c.Text = "5"
        Next
        f.TextNed.Text = "300" : f.TextMyEdh.Text = "40" : f.TextMyEdb.Text = "-20" : f.txtVdzH.Text = "15"
        Clic(f.BtnCalcul)
        ' ψ = -20/40 = -0,5 (tableau 6.6) : kc = 1/(1,33 + 0,33 x 0,5)
        Dim note As String = File.ReadAllText(Directory.GetFiles("Note_de_calcul").Single())
        ' Trace: 0.33 × 0.5 = 0.165, and 1 / (1.33 + 0.165) = 1 / 1.495 ≈ 0.669.
        Assert.Contains("Kc\cell \pard\intbl 0.669\cell", note)
        Assert.Contains("LTmod\cell \pard\intbl 0.892\cell", note)
    End Sub

    <Fact>
    Public Sub Un_IPE_400_S355_peu_comprime_prend_la_meilleure_classe_permise_par_Ned()
        ' Âme de classe 4 en compression pure, mais Ned = 100 kN reste sous la limite de la classe 1.
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        f.CBMod.SelectedIndex = 1 : f.CBDim.Text = "400" : f.CBacier.SelectedIndex = 2
        ' Only Ned changes, yet the expected class is 1.
        f.TextNed.Text = "100"
        Clic(f.BtnCalcul)
        Assert.Equal("Profilé de classe 1", f.lblClasse.Text)
    End Sub

    <Fact>
    Public Sub Un_poteau_court_reste_sur_le_plateau_de_deversement()
        ' Lc = 0,5 m : λLT sous le plateau, χLT = χLT,mod = 1
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        f.TextLc.Text = "0.5"
        Clic(f.BtnCalcul)
        Assert.Contains("LTmod\cell \pard\intbl 1.000\cell", Note())
        ' Ratio 6.61 equals the base example's 0.49.
        Assert.StartsWith("L'équation 6.61 est égal à 0.49 <1", f.lblResult661.Text)
    End Sub

    <Fact>
    Public Sub Une_longueur_nulle_est_refusee()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        ' An empty field is treated as a missing length. The form stays on TabPage1 and no note
        ' file is written.
        f.TextLcry.Text = ""
        Clic(f.BtnCalcul)
        Assert.Equal({"Longueur de flambement suivant YY non renseigné"}, Messages)
        Assert.Same(f.TabPage1, f.TC1.SelectedTab)
        Assert.Empty(Directory.GetFiles("Note_de_calcul"))
    End Sub
End Class
