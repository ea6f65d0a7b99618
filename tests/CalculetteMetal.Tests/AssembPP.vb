Imports System.Text.RegularExpressions

''' <summary>
''' Assemblage poteau-poutre par platine d'about boulonnée (frmAssembPP, EC3.Assemblage_*) : la fiche
''' ouverte par le bouton caché du menu, un exemple, l'enregistrement puis la relecture
''' des données, le jarret, les erreurs de saisie et quelques règles du calcul.
''' </summary>
Public Class AssembPP
    Implements IDisposable

    ''' <summary>Ferme la fiche, les notes ouvertes et le menu laissés par le test.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf f Is frmAssembPP OrElse TypeOf f Is Editeur.frmEdit Then f.Close()
            If TypeOf f Is frmMenu Then f.Dispose()
        Next
    End Sub

    ''' <summary>Exemple : HEA 300 traversant, IPE 360 sans jarret, platine 400×200×20, HR 10.9 M20.</summary>
    Private Shared Function Fiche() As frmAssembPP
        Dossier()
        Dim f As frmAssembPP = Ouvrir(Of frmAssembPP)(Menu().BtnAssembPotPou)
        f.RbtnPPD.Checked = True
        f.RbtnTraversant.Checked = True
        f.RbtnNonRaidie.Checked = True
        f.CbAttachCisaill.SelectedIndex = 0
        f.CbAttachTendue.SelectedIndex = 0
        f.CBMod.SelectedIndex = 1
        f.CBDim.SelectedItem = "300"
        f.CBacierC.SelectedIndex = 0
        f.txtEtage.Text = "3.5"
        f.CBModPD.SelectedIndex = 1
        f.CBDimPD.SelectedItem = "360"
        f.CbAcierPD.SelectedIndex = 0
        f.TxtLbD.Text = "6"
        f.RbtnRig25.Checked = True
        f.txtHpD.Text = "400" : f.txtbpD.Text = "200" : f.txttpD.Text = "20"
        f.txtEpuD.Text = "20" : f.txtEpdD.Text = "20"
        f.cbacierPlD.SelectedIndex = 0
        f.chkbSoudAutoD.Checked = True
        f.CBacierS.SelectedIndex = 0
        f.CbClasseD.SelectedItem = "HR 10.9"
        f.CbBoulonD.SelectedItem = "M 20"
        f.txte1D.Text = "80" : f.txte2D.Text = "50"
        Clic(f.btnDVG2Plus)
        f.DVG2.Item(1, 0).Value = "100"
        f.txtKs.Text = "1" : f.txtMu.Text = "0.5"
        f.txtNb1.Text = "2000" : f.TxtVb1.Text = "10000" : f.txtMb1.Text = "8000"
        Return f
    End Function

    ''' <summary>Lance le calcul et rend le texte de la note écrite dans Note_de_calcul.</summary>
    Private Shared Function Calcul(f As frmAssembPP) As String
        Clic(f.BtnCalcul)
        Dim notes As String() = Directory.GetFiles(Path.Combine(Directory.GetCurrentDirectory(), "Note_de_calcul"), "Ndc_Assemblage_PP_*.rtf")
        Assert.Single(notes)
        Return File.ReadAllText(notes(0))
    End Function

    ''' <summary>Valeur écrite dans la note après le libellé donné (format "#,##0.0").</summary>
    Private Shared Function Valeur(note As String, libelle As String) As Double
        Dim m As Match = Regex.Match(note, Regex.Escape(libelle) & " *([-\d,]+\.?\d*)")
        Assert.True(m.Success, libelle)
        Return Double.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub L_exemple_donne_la_note_ouverte_dans_l_editeur()
        Dim f As frmAssembPP = Fiche()
        Dim note As String = Calcul(f)
        Assert.Empty(Messages)
        Assert.Contains("Note de calcul d'assemblage boulonn", note)
        ' Sans jarret : pas de vérification de l'âme de poutre comprimée, FcwbRd = FcfbRd.
        Assert.DoesNotContain("1-2 - V", note)
        Assert.Equal(Valeur(note, "FcfbRd ="), Valeur(note, "FcwbRd ="))
        Assert.InRange(Valeur(note, "MjRd ="), 10100, 10300)
        Assert.Contains("(6.24)= 0.78 <1 -> OK", note)
        Assert.InRange(Valeur(note, "VjRd ="), 17100, 17400)
        Assert.Contains("Ved/VjRd = 0.58 <1 -> OK", note)
        Assert.InRange(Valeur(note, "Sj,ini ="), 21500, 21900)
        Assert.Contains("semi-rigide", note)
        Assert.True(Application.OpenForms.OfType(Of Editeur.frmEdit)().Any())
    End Sub

    <Fact>
    Public Sub L_enregistrement_puis_l_ouverture_restituent_la_fiche()
        Dim f As frmAssembPP = Fiche()
        f.CbAttachTendue.SelectedIndex = 1
        f.cbacierPlD.SelectedIndex = 2
        Clic(f.btnDVG2Plus)
        f.DVG2.Item(1, 1).Value = "90"
        Fichier = Path.Combine(Directory.GetCurrentDirectory(), "Data", "assemblage.txt")
        Clic(f.BtnSauvegarde)
        Assert.True(File.Exists(Fichier))
        Clic(f.BtnZero)
        Assert.Equal("0", f.txttpD.Text)
        Clic(f.BtnFichier)
        Assert.Equal("HEA", f.CBMod.Text)
        Assert.Equal("300", f.CBDim.Text)
        Assert.Equal("IPE", f.CBModPD.Text)
        Assert.Equal("360", f.CBDimPD.Text)
        Assert.Equal("20", f.txttpD.Text)
        Assert.Equal("3.500", f.txtEtage.Text)
        Assert.Equal(1, f.CbAttachTendue.SelectedIndex)
        Assert.Equal(2, f.cbacierPlD.SelectedIndex)
        Assert.Equal("HR 10.9", f.CbClasseD.Text)
        Assert.Equal("M 20", f.CbBoulonD.Text)
        Assert.Equal(2, f.DVG2.RowCount)
        Assert.Equal("90", f.DVG2.Item(1, 1).Value)
        Assert.Equal("8,000.0", f.txtMb1.Text)
    End Sub

    <Fact>
    Public Sub Une_saisie_manquante_est_marquee_et_arrete_le_calcul()
        Dim f As frmAssembPP = Fiche()
        f.txttpD.Text = ""
        f.DVG2.Item(1, 0).Value = Nothing
        Clic(f.BtnCalcul)
        Assert.Equal("le champ n'a pas été renseigné!!", f.EP1.GetError(f.txttpD))
        Assert.Equal("le champ n'est pas une valeur numérique !!", f.EP1.GetError(f.DVG2))
        Assert.Contains("épaisseur de la platine droite", Messages.Last())
        Assert.Contains("pas Y1", Messages.Last())
        Assert.Empty(Directory.GetFiles(Path.Combine(Directory.GetCurrentDirectory(), "Note_de_calcul")))
    End Sub

    <Fact>
    Public Sub Une_largeur_de_platine_nulle_est_refusee()
        Dim f As frmAssembPP = Fiche()
        f.txtbpD.Text = "0"
        Clic(f.BtnCalcul)
        Assert.Equal("la valeur doit être positive !!", f.EP1.GetError(f.txtbpD))
        Assert.Equal("Défaut de lecture : largeur de la platine droite", Messages.Single().Trim())
        Assert.Empty(Directory.GetFiles(Path.Combine(Directory.GetCurrentDirectory(), "Note_de_calcul")))
    End Sub

    <Fact>
    Public Sub Une_poutre_IPE_400_S355_sans_jarret_est_de_classe_1()
        Dim f As frmAssembPP = Fiche()
        f.CBMod.SelectedIndex = 2 : f.CBDim.SelectedItem = "300" : f.CBacierC.SelectedIndex = 2
        f.CBDimPD.SelectedItem = "400" : f.CbAcierPD.SelectedIndex = 2
        f.txtHpD.Text = "440" : f.cbacierPlD.SelectedIndex = 2
        f.CbBoulonD.SelectedItem = "M 24" : f.txte1D.Text = "90" : f.txte2D.Text = "55"
        f.txtNb1.Text = "0" : f.TxtVb1.Text = "12000" : f.txtMb1.Text = "15000"
        Dim note As String = Calcul(f)
        ' Semelle c/tf 4,8 <= 9ε et âme fléchie c/tw 38,5 <= 72ε : classe 1, McRd = Wpl.fy
        Assert.Contains("Classe = 1 : classe de la poutre.", note)
        Assert.Empty(Messages)
        Assert.Contains("MjRd =", note)
    End Sub

    <Fact>
    Public Sub Des_poutres_des_deux_cotes_offrent_la_case_platines_identiques()
        Dim f As frmAssembPP = Fiche()
        f.TabControl1.SelectedTab = f.Tb3
        f.RbtnPPbi.Checked = True
        Assert.True(f.chkbPlatIdent.Visible And f.GbPlatD.Visible)
    End Sub

    <Fact>
    Public Sub Le_module_plastique_du_jarret_compte_toutes_les_parois_sous_l_axe_neutre()
        ' IPE 360 et jarret de 350 mm (axe dans la semelle inférieure, largeur bb) puis de 400 mm
        ' (axe dans l'âme du jarret) : somme des moments statiques des parois et des congés.
        For Each cas As String() In {New String() {"750", "2,497.02"}, New String() {"800", "2,790.05"}}
            Dim f As frmAssembPP = Fiche()
            f.txtHpD.Text = cas(0) : f.txtLjarD.Text = "1500" : f.txtAlphaD.Text = "5"
            Assert.Contains("Wpl= " & cas(1) & " cm3", Calcul(f))
            Dispose()
        Next
    End Sub

    <Fact>
    Public Sub Traction_categorie_C_acier_S460_M14_et_portee_vide_suivent_les_regles()
        Dim f As frmAssembPP = Fiche()
        f.txtNb1.Text = "-20000"
        f.CbAttachCisaill.SelectedIndex = 2
        f.txtKs.Text = "0.85"
        f.CBacierC.SelectedIndex = 4
        f.cbacierPlD.SelectedIndex = 4
        f.CbBoulonD.SelectedItem = "M 14"
        f.TxtLbD.Text = ""
        Dim note As String = Calcul(f)
        ' NplRd en daN : la traction de 20 000 daN dépasse 5 % de NplRd, (6.24) combine N et M.
        Assert.InRange(Valeur(note, "NplRd ="), 170000, 172000)
        Assert.Contains("cette valeur exc\'e8de 5% de Nplrd", note)
        ' Catégorie C : le Ks saisi est gardé.
        Assert.Contains(" ks = 0.85", note)
        ' Poteau et platine S460 : fu connu, poinçonnement et pressions diamétrales non nuls.
        Assert.InRange(Valeur(note, "FbcRd ="), 1, 1000000)
        Assert.InRange(Valeur(note, "FbpRd ="), 1, 1000000)
        Assert.InRange(Valeur(note, "BpRd ="), 1, 1000000)
        ' M14 10.9 : FvRd = 0.85 x 2 x 0.6 x 1000 x 153.9 mm² / 1.25 = 12 561 daN.
        Assert.InRange(Valeur(note, "FvRd ="), 12500, 12600)
        ' Sans portée de poutre, pas de classification de la rigidité.
        Assert.DoesNotContain("articul\'e9.", note)
        Assert.Contains("pas de classification", note)
    End Sub
End Class
