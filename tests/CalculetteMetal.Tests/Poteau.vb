Imports System.Reflection

''' <summary>
''' Vérification d'un poteau (frmPoteau, ouverte par le bouton caché BtnPoteau du menu).
''' Exemple : HEB 200 S235, Lt = Lcry = Lcrz = Lc = 4 m, tête Ned 500 kN, My 30 kN.m, Vz 10 kN.
''' </summary>
Public Class Poteau
    Private Function Fenetre() As frmPoteau
        Dossier()
        Return Ouvrir(Of frmPoteau)(Menu().BtnPoteau)
    End Function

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
        f.RbtnMoment.Checked = True
        f.RbtnNoInterZ.Checked = True
    End Sub

    <Fact>
    Public Sub Le_calcul_de_l_exemple_remplit_les_resultats_et_ouvre_la_note()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        Clic(f.BtnCalcul)

        Assert.Empty(Messages)
        Assert.Same(f.TabPage3, f.TC1.SelectedTab)
        Assert.Equal("Profilé de classe 1", f.lblClasse.Text)
        Assert.Equal({"1835", "0.50", "0.84", "1168"}, {f.lblNcrd.Text, f.lblredy.Text, f.lblredz.Text, f.lblnbrd.Text})
        Assert.StartsWith("L'équation 6.61 est égal à 0.49 <1", f.lblResult661.Text)
        Assert.StartsWith("L'équation 6.62 est égal à 0.53 <1", f.lblResult662.Text)
        Assert.False(f.lblValidationPoteau.Visible)

        Dim note As String = Directory.GetFiles("Note_de_calcul", "Ndc_Poteau_*.rtf").Single()
        Assert.Contains("rification d'un poteau", File.ReadAllText(note))
        Clic(f.BtnNoteCalcul)
        Assert.Contains("Ndc_Poteau_", Application.OpenForms.OfType(Of Editeur.frmEdit)().Single().Text)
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
        Dim fichier As String = Path.GetFullPath(Path.Combine("Data", "poteau.txt"))
        Dialogue(fichier, f.BtnSauvegarde)
        Assert.Equal({"4 200 235", "4 4 4 4", "500 30 0 0 10", "0 0 0 0", "3 0 0 1.2 0 2.5 0 0 0.1 0 0"},
                     File.ReadAllLines(fichier).Skip(1))

        Dim g As frmPoteau = Ouvrir(Of frmPoteau)(Application.OpenForms.OfType(Of frmMenu)().Last().BtnPoteau)
        Dialogue(fichier, g.BtnFichier)
        Assert.Empty(Messages)
        Assert.Equal({"HEB", "200", "Nuance d'acier S 235"}, {g.CBMod.Text, g.CBDim.Text, g.CBacier.Text})
        Assert.Equal({"4", "500", "30", "10", "2.5", "0.1", "1.2"},
                     {g.TextLcrz.Text, g.TextNed.Text, g.TextMyEdh.Text, g.txtVdzH.Text, g.Textqy.Text, g.TextZg2y.Text, g.Textdy.Text})
        Assert.True(g.RbtnMomentCharge.Checked And g.Textqy.Enabled And Not g.TextC1y.Enabled)
    End Sub

    <Fact>
    Public Sub Sans_risque_de_deversement_le_moment_reste_dans_les_equations()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        f.RbtnNodevers.Checked = True
        Clic(f.BtnCalcul)
        ' χLT = 1 et Cmy = Cmy,0 = 0.782 (moments d'extrémité 30 / 0) : kyy 0.81, kzy 0.42
        Assert.Empty(Messages)
        Assert.StartsWith("L'équation 6.61 est égal à 0.47 <1", f.lblResult661.Text)
        Assert.StartsWith("L'équation 6.62 est égal à 0.51 <1", f.lblResult662.Text)
    End Sub

    <Fact>
    Public Sub Une_longueur_nulle_est_refusee()
        Dim f As frmPoteau = Fenetre()
        Exemple(f)
        f.TextLcry.Text = ""
        Clic(f.BtnCalcul)
        Assert.Equal({"Longueur de flambement suivant YY non renseigné"}, Messages)
        Assert.Same(f.TabPage1, f.TC1.SelectedTab)
        Assert.Empty(Directory.GetFiles("Note_de_calcul"))
    End Sub

    ' Clique le bouton et, dans la boîte de fichier qu'il ouvre, tape le nom puis valide.
    Private Sub Dialogue(fichier As String, bouton As Button)
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick,
            Sub()
                For Each b As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "DialogForm").ToList()
                    Dim d As Object = b.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(b)
                    Dim champ As FieldInfo = GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance)
                    CType(champ.GetValue(d), ComboBox).Text = fichier
                    GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, {Nothing, EventArgs.Empty})
                Next
            End Sub
        minuterie.Start()
        Clic(bouton)
        minuterie.Dispose()
    End Sub
End Class
