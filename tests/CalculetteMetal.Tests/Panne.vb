''' <summary>
''' Pannes de toiture (frmPanne) et rigidité en cisaillement des tôles (frmS_tole), ouvertes depuis
''' le menu. L'exemple : panne P1, IPE 160 S235, 6 m, entraxe 2 m, pente 10 %, une lierne.
''' </summary>
Public Class Panne
    ''' <summary>
    ''' Each test gets a fresh working directory before frmPanne is opened through the menu button.
    ''' Note_de_calcul therefore holds only the note written by that test, which Note() relies on.
    ''' </summary>
    Private Function Fenetre() As frmPanne
        Dossier()
        Return Ouvrir(Of frmPanne)(Menu().BtnPanne)
    End Function

    ''' <summary>
    ''' Fills the example of the class summary. CBMod index 1 with "160" gives the IPE 160, and
    ''' CBlierne index 1 gives the single tie rod that also restrains buckling here.
    ''' </summary>
    Private Sub Exemple(f As frmPanne)
        f.txtNomPanne.Text = "P1"
        f.TextCouv.Text = "15" : f.TextGautre.Text = "5"
        f.ChkbNeige.Checked = True : f.TxtSn.Text = "45"
        f.ChkbVent.Checked = True : f.TxtVsurp.Text = "60" : f.TxtVdep.Text = "20"
        f.CBMod.SelectedIndex = 1 : f.CBDim.SelectedItem = "160" : f.CBacier.SelectedIndex = 0
        f.TextL.Text = "6" : f.Textaxe.Text = "2" : f.TextPente.Text = "10"
        f.CBlierne.SelectedIndex = 1 : f.chkbLierneDeversement.Checked = True
    End Sub

    Private Function Note() As String
        ' The relative path works only because Dossier() made the temporary directory current.
        ' Assert.Single fails if the calculation wrote no note or more than one.
        Dim notes As String() = Directory.GetFiles("Note_de_calcul", "Ndc_Panne_*.rtf")
        Assert.Single(notes)
        ' La note ouverte dans l'éditeur est refermée : les autres tests comptent les éditeurs ouverts.
        For Each e As Form In Application.OpenForms.OfType(Of Editeur.frmEdit)().ToList()
            e.Close()
        Next
        Return File.ReadAllText(notes(0))
    End Function

    <Fact>
    Public Sub Le_calcul_de_l_exemple_ecrit_la_note_et_l_ouvre()
        Dim f As frmPanne = Fenetre()
        Exemple(f)
        Clic(f.BtnCalcul)
        Assert.Equal({"Calcul terminé !"}, Messages)
        Dim nom As String = Path.GetFileName(Directory.GetFiles("Note_de_calcul").Single())
        ' The editor window's title ends with the note's file name, which ties the opened editor
        ' to the note just written.
        Assert.Contains(Application.OpenForms.OfType(Of Editeur.frmEdit)(), Function(e) e.Text.EndsWith(nom))
        Dim n As String = Note()
        ' Expected fragments of the example note. The deflection w = 18.9 mm stays under L/200 =
        ' 6000 / 200 = 30.0 mm, and Lc = 3.000 m is half the 6 m span because the tie rod
        ' restrains buckling.
        For Each valeur As String In {"G : 63.30 daN/ml", "fort de la panne : 297.1", "faible : 25.2", "My = 1,337.0 daN.m",
                                      "Mry = 2,911.7 daN.m", "w = 18.9 mm", "L/200 = 30.0 mm", "Lc = 3.000 m", "35.044", "Aucun avertissement"}
            Assert.Contains(valeur, n)
        Next
    End Sub

    <Fact>
    Public Sub La_sauvegarde_puis_l_ouverture_rendent_la_fenetre()
        Dim f As frmPanne = Fenetre()
        Exemple(f)
        f.ChkbAutreChargeVariable.Checked = True : f.TxtQ.Text = "10" : f.TxtPsi0Q.Text = "0.7" : f.TxtPsi2Q.Text = "0.3"
        Fichier = Path.Combine(Directory.GetCurrentDirectory(), "Data", "P1.txt")
        Clic(f.BtnSauvegarde)
        ' Le dossier rendu par la boîte (/) diffère du texte de Aff.msgData (\) : confirmation demandée.
        Assert.Equal(2, Messages.Count)
        Assert.Equal("Sauvegarde réalisée avec succés", Messages.Last())
        ' Only P1.txt is saved by this test, so the other three files counted were already in Data
        ' after the menu load.
        Assert.Equal(4, Directory.GetFiles("Data").Length)
        Clic(f.BtnZero)
        Assert.Equal("", f.TextCouv.Text)
        Clic(f.BtnFichier)
        Assert.Equal("P1", f.txtNomPanne.Text)
        ' Reread numbers come back with two decimals, so "15" returns as "15.00". The section size
        ' comes back unchanged as "160".
        Assert.Equal({"15.00", "45.00", "60.00", "20.00", "10.00", "160", "6.00", "10.00"},
                     {f.TextCouv.Text, f.TxtSn.Text, f.TxtVsurp.Text, f.TxtVdep.Text, f.TxtQ.Text, f.CBDim.Text, f.TextL.Text, f.TextPente.Text})
        Assert.Equal(1, f.CBlierne.SelectedIndex)
        Assert.True(f.chkbLierneDeversement.Checked)
        ' Opening the file adds no message box, so the count stays at the two left by the save.
        Assert.Equal(2, Messages.Count)
    End Sub

    <Fact>
    Public Sub Le_gamma_M1_divise_les_deux_resistances_des_equations_6_61_et_6_62()
        ' Avec γM1 = 1.1 les deux termes croissent de 10 % : 0.368 et 0.200 deviennent 0.405 et 0.220.
        Dim f As frmPanne = Fenetre()
        Exemple(f)
        Steel.ɣm1 = 1.1
        Clic(f.BtnCalcul)
        Dim n As String = Note()
        ' The expected text includes the raw RTF table control words around the cell that follows
        ' MzRk, so the table layout of the note is part of the check.
        Assert.Contains("MzRk\cell \pard\intbl 0.405\cell", n)
        Assert.Contains("MzRk\cell \pard\intbl 0.220\cell", n)
    End Sub

    <Fact>
    Public Sub Un_champ_obligatoire_vide_est_marque_sans_note()
        Dim f As frmPanne = Fenetre()
        Exemple(f)
        f.TextCouv.Text = ""
        Clic(f.BtnCalcul)
        ' Single() proves that only one box appeared: the missing cover load stops the reading
        ' before any other message.
        Assert.Contains("Défaut de lecture : Charge Couverture", Messages.Single())
        Assert.NotEqual("", f.EP1.GetError(f.TextCouv))
        ' With the load restored, an empty panne name is a second and separate refusal, reported
        ' by its own box.
        f.TextCouv.Text = "15" : f.txtNomPanne.Text = ""
        Clic(f.BtnCalcul)
        Assert.Contains("Le nom de la panne ne peut être une chaine vide.", Messages.Last())
        ' Neither of the two refused clicks writes a note.
        Assert.Empty(Directory.GetFiles("Note_de_calcul"))
    End Sub

    <Fact>
    Public Sub Sans_maintien_par_la_lierne_le_deversement_se_fait_sur_la_portee()
        ' Soulèvement : semelle inférieure comprimée, longueur de déversement = portée entière.
        Dim f As frmPanne = Fenetre()
        Exemple(f)
        f.chkbLierneDeversement.Checked = False
        Clic(f.BtnCalcul)
        Dim n As String = Note()
        ' Without the tie rod holding the compressed lower flange, Lc becomes the full 6.000 m
        ' instead of 3.000 m. The two other numbers are only searched for as text in the note.
        Assert.Contains("Lc = 6.000 m", n)
        Assert.Contains("14.310", n)
        Assert.Contains("0.602", n)
        Assert.Contains("Aucun avertissement", n)
    End Sub

    <Fact>
    Public Sub Une_panne_trop_faible_donne_des_avertissements()
        ' IPE 100 sur 6 m : flèche et résistance dépassées, la note les reprend en avertissements.
        Dim f As frmPanne = Fenetre()
        Exemple(f)
        f.CBDim.SelectedItem = "100"
        Clic(f.BtnCalcul)
        ' The completion text and the warning notice arrive together in a single box, joined by
        ' Environment.NewLine.
        Assert.Equal({"Calcul terminé !" & Environment.NewLine & "Attention: voir les avertissements."}, Messages)
        Assert.Contains("> L/200 = 30.0 mm", Note())
        ' After the calculation, Aff.msg_Avertiss holds the warning lines, and one of them is the
        ' deflection warning of SLS combination 1.
        Assert.Contains(General.Aff.msg_Avertiss, Function(a) a.StartsWith("Flèche - Combinaison ELS 1"))
    End Sub

    <Fact>
    Public Sub Toiture_plate_sur_trois_appuis_et_deux_liernes()
        ' Pente nulle : axe fort seul ; panne continue : M = qL²/8 et V = 0.625qL à l'appui central.
        Dim f As frmPanne = Fenetre()
        Exemple(f)
        ' CBappui index 1 gives the three supports and CBlierne index 2 the two tie rods of the
        ' test name. A zero slope removes the weak-axis part of the check.
        f.TextPente.Text = "0" : f.CBappui.SelectedIndex = 1 : f.CBlierne.SelectedIndex = 2
        Clic(f.BtnCalcul)
        Dim n As String = Note()
        Assert.Contains("panne sur 3 appuis, k = 0.00541", n)
        Assert.DoesNotContain("Axe faible", n)
        Assert.Contains("1.1.qy.L/3", n)
    End Sub

    <Fact>
    Public Sub L_entretien_sur_plus_de_10_m2_part_de_la_charge_surfacique()
        ' 6 m x 2 m : qk = 80 daN/m² sur Lbu = 2 entraxes, 80 x 4 x (12 - 8) / 36 = 35.6 daN/ml.
        Dim f As frmPanne = Fenetre()
        Exemple(f)
        f.ChkbToitureH.Checked = True : f.ChkbEtancheite.Checked = True
        Clic(f.BtnCalcul)
        Dim n As String = Note()
        ' The search starts at the first "1.35G + 1.5qk" heading, so the value checked is the one
        ' printed after that combination. If the heading is missing, IndexOf returns -1 and
        ' Substring throws, failing the test.
        Assert.Contains("fort de la panne : 138.1", n.Substring(n.IndexOf("1.35G + 1.5qk")))
    End Sub

    <Fact>
    Public Sub La_rigidite_de_la_tole_se_calcule_depuis_le_menu()
        Dossier()
        Dim f As frmS_tole = Ouvrir(Of frmS_tole)(Menu().BtnS)
        ' Worked example: t = 0.75, s = 1500, hw = 40 and b_roof = 6000 give S = 5,643.802, shown
        ' with a thousands separator.
        f.Text_t.Text = "0.75" : f.Text_S.Text = "1500" : f.Texthw.Text = "40" : f.TextBroof.Text = "6000"
        Clic(f.BtnCalcul)
        Assert.Equal("5,643.802", f.lblS.Text)
        ' A zero hw is refused with a single message, and the result label is emptied rather than
        ' keeping the previous 5,643.802.
        f.Texthw.Text = "0"
        Clic(f.BtnCalcul)
        Assert.Equal({"Les données t, b_roof, s et hw doivent être strictement positives."}, Messages)
        Assert.Equal("", f.lblS.Text)
    End Sub
End Class
