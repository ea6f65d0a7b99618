''' <summary>
''' Tests the two column-base forms opened from the menu: frmPiedArti in this class and frmPiedEnc
''' in the next one. Each class fills a worked example with its Exemple method, clicks Calcul, and
''' checks the form's result labels and the RTF note written to Note_de_calcul. Every test starts
''' with Dossier(), so that folder holds at most one note, which Note() requires through Single().
''' The save tests answer the file dialog through Fichier, open a second form from the menu and
''' compare the two forms control by control with Memes_Textes. Message boxes are never shown: their
''' texts are collected in Messages, and Reponse answers the Oui/Non questions.
''' </summary>
Public Class PiedArticule
    ' Exemple : HEA 200 S235, béton 25, calage 30, platine 300 x 250 x 20 S235, 2 M20 4.6 à 120, bèche auto.
    Private Sub Exemple(f As frmPiedArti)
        f.TextNced.Text = "400" : f.TextVed1.Text = "20" : f.TextNted.Text = "50" : f.TextVed2.Text = "15"
        f.TextNed3.Text = "300" : f.TextVedMax.Text = "20" : f.TextNels.Text = "250" : f.Textteta.Text = "0.005"
        f.rbtnIPHE.Checked = True : f.CBMod.SelectedIndex = 2 : f.CBDim.Text = "200" : f.CBacier.SelectedIndex = 0
        f.Textfck.Text = "25" : f.RbtnMortIdBeton.Checked = True : f.TextHcal.Text = "30" : f.RbtnFondAuto.Checked = True
        f.Texthp.Text = "300" : f.TextBp.Text = "250" : f.Texttp.Text = "20" : f.CbfyPlatine.SelectedIndex = 0 : f.Textawc.Text = "4"
        f.CbnbTige.SelectedIndex = 0 : f.CbModelBoulon.SelectedIndex = 4 : f.CbNuance.SelectedIndex = 0 : f.TextEtige.Text = "120"
        f.ChkbAutoBeche.Checked = True : f.ChkbAvertiss.Checked = True
    End Sub

    <Fact>
    Public Sub L_exemple_remplit_les_resultats_et_la_note_s_ouvre()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Exemple(f)
        Clic(f.BtnCalcul)
        Assert.Empty(Messages)
        ' With a precision of 0, xUnit rounds both values to whole numbers before comparing, so
        ' any resistance from 1374.5 to 1375.5 passes.
        Assert.Equal(1375, CDbl(f.lblNcrd.Text), 0)
        Assert.Equal(261, CDbl(f.lblFT12RD.Text), 0)
        Assert.Equal(141, CDbl(f.lblFt3Rd.Text), 0)
        Assert.StartsWith("Profilé IPE 80 ", f.lblProfilBeche.Text)
        Assert.True(f.Pb1.Visible And f.Pb3.Visible And f.Pb4.Visible And f.Pb5.Visible)
        Assert.False(f.LblRig3.Visible)
        ' After a successful calculation, the first results tab is the one selected.
        Assert.Same(f.TbResult1, f.TC1.SelectedTab)
        Assert.Contains("Le poteau est donc consid\'e9r\'e9 comme articul\'e9", Note())
        ' Note_Ouverte checks that the editor shows this note and then closes it, so no editor
        ' stays open for the tests that count editors.
        Note_Ouverte(f.btnNotedeCalcul)
        m.Dispose()
    End Sub
    <Fact>
    Public Sub Sauvegarde_puis_ouverture_restaure_la_fenetre()
        Dim d As String = Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Exemple(f)
        ' Fichier is set before the click. The Outils timer then types that path into the Mono
        ' file dialog and presses its Save button.
        Fichier = Path.Combine(d, "Data", "articule.txt") : Clic(f.BtnSauvegarde)
        ' f stays open while a second frmPiedArti is opened. Ouvrir returns the last one opened,
        ' so g is the new, empty form.
        Dim g As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Clic(g.BtnFichier)
        Assert.Empty(Messages)
        ' Memes_Textes looks up each control of g by name inside f. Every listed control must
        ' therefore exist in both forms under the same name.
        Memes_Textes(f, {g.TextNced, g.TextNted, g.Textteta, g.CBMod, g.CBDim, g.CBacier, g.Textfck, g.TextHcal, g.Texthp, g.TextBp, g.Texttp, g.Textawc, g.CbModelBoulon, g.CbNuance, g.TextEtige})
        Assert.True(g.rbtnIPHE.Checked And g.RbtnMortIdBeton.Checked And g.RbtnFondAuto.Checked And g.ChkbAutoBeche.Checked And g.ChkbAvertiss.Checked)
        ' Options not set by Exemple must come back off after the reload, and Texthf must stay
        ' disabled.
        Assert.False(g.ChkbAutoPlatine.Checked Or g.ChkbAutoTige.Checked Or g.Texthf.Enabled)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub La_platine_automatique_est_dimensionnee_a_la_compression()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Exemple(f)
        f.ChkbAutoPlatine.Checked = True
        ' Checking the automatic plate disables its size and grade fields at once, before any
        ' calculation.
        Assert.False(f.Texthp.Enabled Or f.CbfyPlatine.Enabled)
        Clic(f.BtnCalcul)
        ' The automatic plate is 210 × 220 × 10 instead of 300 × 250 × 20, so the compression
        ' resistance drops from 1375 to 626.
        Assert.Equal("Dimensions de la platine: Hp = 210 mm, Bp = 220 mm, tp = 10 mm, S235", f.LblPlatine.Text)
        Assert.Equal(626, CDbl(f.lblNcrd.Text), 0)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Un_fck_vide_porte_la_marque_d_erreur_et_rien_n_est_calcule()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Exemple(f)
        ' Two fields are emptied, yet exactly one box must appear. It carries the fck reading
        ' error and not the profile-lookup message.
        f.Textfck.Text = "" : f.TextNced.Text = ""
        Clic(f.BtnCalcul)
        Assert.Equal("le champ n'a pas été renseigné!!", f.ErrorProvider1.GetError(f.Textfck))
        Assert.Contains("Défaut de lecture : fck", Messages.Single())
        Assert.DoesNotContain("Profilé introuvable", Messages.Single())
        Assert.Empty(Directory.GetFiles("Note_de_calcul"))
        ' When reading fails, no note is written and the note button stays hidden.
        Assert.False(f.btnNotedeCalcul.Visible)
    End Sub

    <Fact>
    Public Sub Les_soudures_connaissent_S420_et_S460()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Exemple(f)
        ' CBacier indexes 3 and 4 are the two grades named in the test, with the plate grade held
        ' at index 4. The column weld throat must stay at 6 mm in both cases and no message may
        ' appear.
        For Each nuance As Integer In {3, 4}
            f.CBacier.SelectedIndex = nuance : f.CbfyPlatine.SelectedIndex = 4
            Clic(f.BtnCalcul)
            Assert.Equal("6", f.lblGpoteau.Text)
        Next
        Assert.Empty(Messages)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Sans_soulevement_l_ancrage_garde_sa_longueur_minimale()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Exemple(f)
        ' A zero NtEd gives no uplift, so the anchorage keeps its minimum length. For an M20, 10ø
        ' = 10 × 20 = 200 mm, which matches the 20 cm in the note.
        f.TextNted.Text = "0"
        Clic(f.BtnCalcul)
        ' lb,min = max(0,3.lb,rqd ; 10ø ; 100 mm) en M20
        Assert.Contains("L'ancrage sera de 20 cm avec crochet", Note())
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Beche_IPN_sous_fort_effort_tranchant()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Exemple(f)
        f.TextVedMax.Text = "100"
        ' With the automatic shear key unchecked, the key is chosen by hand: CbModBeche index 0
        ' with "140", which the note names IPN 140.
        f.ChkbAutoBeche.Checked = False
        f.CbModBeche.SelectedIndex = 0 : f.CbTypeBeche.Text = "140" : f.CbfyBeche.SelectedIndex = 0 : f.Textdn.Text = "200"
        Clic(f.BtnCalcul)
        ' VEd > 50 % VplRd : (Wpl - ρ.Aw²/4tw).fy (EN 1993-1-1 §6.2.8(5)) = 19,4 KN.m, sous Wpl.fy = 22,4 KN.m
        Assert.Equal(19.4, CDbl(f.lblMnPlRd.Text), 1)
        Assert.StartsWith("Ved>50%", f.Label120.Text)
        ' Gorges de la bèche calculées avec γM2 = 1,25
        Assert.Equal("4", f.lblGbeche.Text)
        Assert.Contains("B\'e8che IPN 140,", Note())
        ' (6.34) non satisfaite : a = (A - 2.b.tf)/A = 0,38, MnyRd = 19,4 x (1 - n)/(1 - 0,5a)
        Assert.Contains("MnyRd = 18.6 KN.m", Note())
        m.Dispose()
    End Sub
End Class

''' <summary>
''' Fixed column base frmPiedEnc. Four (N, V, M) combinations are entered in a 4 × 3 grid of text
''' boxes, and most checks read one value per combination from the note with regular expressions.
''' </summary>
Public Class PiedEncastre
    ' Exemple : HEB 300 S235, quatre combinaisons (N, V, M) saisies compression positive,
    ' béton 25, calage 30, platine 500 x 400 x 30 S235, 2 M30 4.6 par côté, w 200, ex 50, bèche auto,
    ' autre cas, étage 5000 mm.
    Private Sub Exemple(f As frmPiedEnc)
        ' Row i of efforts and row i of zones are the same combination, and columns are N, V and
        ' M. Compression is entered positive, so the -100 of row 2 is a tension.
        Dim efforts(,) As String = {{"600", "30", "80"}, {"-100", "20", "40"}, {"400", "50", "70"}, {"450", "40", "110"}}
        Dim zones(,) As TextBox = {{f.TextNced, f.TextVed1, f.TextMed1}, {f.TextNted, f.TextVed2, f.TextMed2}, {f.TextNed3, f.TextVedMax, f.TextMed3}, {f.TextNed4, f.TextVed4, f.TextMed4}}
        For i As Integer = 0 To 3
            For j As Integer = 0 To 2
                zones(i, j).Text = efforts(i, j)
            Next
        Next
        f.CBMod.SelectedIndex = 3 : f.CBDim.Text = "300" : f.CBacier.SelectedIndex = 0
        f.Textfck.Text = "25" : f.TextHcal.Text = "30"
        f.Texthp.Text = "500" : f.TextBp.Text = "400" : f.Texttp.Text = "30" : f.CbfyPlatine.SelectedIndex = 0 : f.Textawc.Text = "6"
        f.CbnbTige.SelectedIndex = 0 : f.CbModelBoulon.SelectedIndex = 8 : f.CbNuance.SelectedIndex = 0
        f.TextEtige.Text = "200" : f.Textex.Text = "50"
        f.chkbautobeche.Checked = True : f.TextLc.Text = "5000" : f.ChkbAvertiss.Checked = True
    End Sub

    ' Moments résistants MRd des quatre combinaisons, lus dans la note
    Private Function MRd() As Double()
        ' The doubled backslash matches the RTF escape \'e9 literally. The pattern yields one MRd
        ' per combination, in note order.
        Return Valeurs("soit moment r\\'e9sistant retenu de la platine MRd = (-?[\d,.]+) KN")
    End Function

    ' Nombres que le motif saisit dans la note, dans l'ordre
    Private Function Valeurs(motif As String) As Double()
        ' Runs the pattern over the whole note and converts group 1 of each match with CDbl. A
        ' note without any match gives an empty array.
        Return Text.RegularExpressions.Regex.Matches(Note(), motif).
            Cast(Of Text.RegularExpressions.Match)().Select(Function(x) CDbl(x.Groups(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub L_exemple_remplit_les_resultats_et_la_note_s_ouvre()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        ' These defaults are checked before Exemple changes anything. The note button and lblNcEd
        ' start hidden.
        Assert.True(f.rbtnIPHE.Checked And f.RbtnFondAuto.Checked And f.RbtnMortIdBeton.Checked And f.RbtnRigiditeAutreCas.Checked)
        Assert.False(f.BtnNotedeCalcul.Visible Or f.lblNcEd.Visible)
        Exemple(f)
        f.ChkbAvertiss.Checked = False
        Clic(f.BtnCalcul)
        ' Ecm = 22000.((fck + 8)/10)^0,3 ; platine et tiges (8ø + calage + platine + 24 mm) en série
        Assert.Equal({"313.1", "58.2", "195.1", "133.1"}, Messages.Select(Function(x) Text.RegularExpressions.Regex.Match(x, "Sjini = ([\d.]+) < Slim = 317.1").Groups(1).Value))
        Assert.Equal(4, Text.RegularExpressions.Regex.Matches(Note(), "platine fl\\'e9chie").Count)
        Dim valeurs() As Double = MRd()
        Assert.Equal(4, valeurs.Length)
        For i As Integer = 0 To 3
            ' Each MRd is compared rounded to whole kN.m against the matching entry of the inline
            ' array.
            Assert.Equal({242, 82, 240, 283}(i), valeurs(i), 0)
        Next
        Assert.StartsWith("Profilé HEA 120 ", f.lblProfilBeche.Text)
        Assert.Equal("7", f.lblGpoteau.Text)
        Assert.False(f.lblNcEd.Visible Or f.Label82.Visible)
        Assert.Same(f.TbResult1, f.TC1.SelectedTab)
        Note_Ouverte(f.BtnNotedeCalcul)
        m.Dispose()
    End Sub
    <Fact>
    Public Sub Sauvegarde_puis_ouverture_restaure_la_fenetre()
        Dim d As String = Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        ' The second CbnbTige choice makes Textm usable, which the reload check below confirms
        ' with Textm.Enabled.
        f.CbnbTige.SelectedIndex = 1 : f.Textm.Text = "80" : f.RbtnRigiditeContrevente.Checked = True
        Fichier = Path.Combine(d, "Data", "encastre.txt") : Clic(f.BtnSauvegarde)
        Dim g As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Clic(g.BtnFichier)
        Assert.Empty(Messages)
        Memes_Textes(f, {g.TextNted, g.TextMed4, g.TextVedMax, g.CBMod, g.CBDim, g.Textfck, g.Texthp, g.Texttp, g.CbnbTige, g.Textm, g.CbModelBoulon, g.TextEtige, g.Textex, g.TextLc})
        Assert.True(g.RbtnRigiditeContrevente.Checked And g.chkbautobeche.Checked And g.ChkbAvertiss.Checked And g.Textm.Enabled)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub La_compression_saisie_positive_est_passee_negative_au_calcul()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        f.TextNced.Text = "0"
        Clic(f.BtnCalcul)
        Dim n As String = Note()
        ' With NcEd at 0, the tension combination shows +100 for the -100 entered, and the shear
        ' combination shows -400 for the 400 entered. Every entered N is negated before the
        ' calculation.
        Assert.Contains("Combinaison pour traction maximale:     Ned:100.00 KN", n)
        Assert.Contains("Combinaison pour effort tranchant maximal:     Ned:-400.00 KN", n)
        ' NEd = 0 : flexion seule, MRd = min(FtRd ; FcRd).z
        Dim valeurs() As Double = MRd()
        Assert.Equal(4, valeurs.Length)
        ' All four MRd must be positive, including the pure-bending case where NEd is 0.
        Assert.True(valeurs.All(Function(x) x > 0))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Un_moment_trop_fort_demande_s_il_faut_continuer_et_Non_arrete()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        f.ChkbAvertiss.Checked = False
        f.TextMed1.Text = "800"
        ' Answering No to the continue question stops the calculation. The note read by MRd() then
        ' holds no resistant-moment line, and the result controls stay hidden.
        Reponse = DialogResult.No
        Clic(f.BtnCalcul)
        Assert.EndsWith("Voulez-vous continuer le calcul? (Oui/Non)", Messages.Single())
        ' 800 kN.m soulèvent les tiges (Fted 2 547 kN) : la question vient avant les moments
        Assert.Contains("Effort sollicitant = 2,547.0 KN.", Messages.Single())
        Assert.Empty(MRd())
        Assert.False(f.BtnNotedeCalcul.Visible Or f.lblProfilBeche.Visible)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Une_traction_qui_demande_plus_de_30_mm_en_S235_donne_une_platine_S275_plus_epaisse()
        ' Fted 1 479 kN : 31,7 mm en S235, puis 29,3 mm en S275, arrondis à 30 mm
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        f.Texttp.Text = "20" : f.TextMed1.Text = "500"
        Clic(f.BtnCalcul)
        ' Combination 1 with the thicker S275 plate gives MRd = 137.9 kN.m to one decimal.
        Assert.Equal(137.9, MRd()(0), 1)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Un_poteau_IPE_400_S355_peu_comprime_prend_la_meilleure_classe_permise()
        ' Limites de NEd : 446 kN (classe 1), 643 kN (classe 2), 2 490 kN (classe 3)
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        f.CBMod.SelectedIndex = 1 : f.CBDim.Text = "400" : f.CBacier.SelectedIndex = 2
        Clic(f.BtnCalcul)
        ' With the class limits above: combination 1 (600 kN > 446) is class 2, combination 2 is a
        ' tension and class 1, combination 3 (400 < 446) is class 1, and combination 4 (446 < 450
        ' < 643) is class 2. The 2.0 literal makes the expected array Double.
        Assert.Equal({2.0, 1, 1, 2}, Valeurs("Classement de la section transversale: (\d)"))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Un_moment_negatif_et_une_flexion_sans_effort_normal_sont_verifies()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        ' Combination 3 gets a negative moment and combination 4 a zero axial force, so both
        ' special paths run in one calculation.
        f.TextMed3.Text = "-300" : f.TextNed4.Text = "0"
        Clic(f.BtnCalcul)
        Assert.Contains("MRd = 141.4 KN.m < Moment sollicitant MEd = -300.0 KN.m -> Non satisfaisant", Note())
        ' Combination 4, in bending only, gives MRd = 113.1 kN.m.
        Assert.Equal(113.1, MRd()(3), 1)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Une_resistance_d_appui_qui_oscille_garde_la_plus_faible()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        ' A 25 mm plate is the thickness that makes the bearing-strength iteration oscillate.
        f.Texttp.Text = "25"
        Clic(f.BtnCalcul)
        ' fjd passe sans fin de 29,0 à 31,8 MPa : l'itération s'arrête sur la plus faible
        Assert.Contains(" FcRd = 1,200.86 KN.\par", Note())
        Assert.Equal(4, MRd().Length)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Un_poteau_PRS_est_classe_et_donne_les_moments_du_lamine()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        f.RbtnPRS.Checked = True
        ' These PRS sizes are those of an HEB 300 (h 300, b 300, tf 19, tw 11). The welded section
        ' must therefore reach class 1 and give the same four moments as the rolled profile.
        f.Texth.Text = "300" : f.Textb.Text = "300" : f.Texttf.Text = "19" : f.Texttw.Text = "11"
        Clic(f.BtnCalcul)
        Assert.Empty(Messages)
        Assert.Contains("Classement de la section transversale: 1", Note())
        Dim valeurs() As Double = MRd()
        For i As Integer = 0 To 3
            Assert.Equal({242, 82, 240, 283}(i), valeurs(i), 0)
        Next
        Assert.True(f.BtnNotedeCalcul.Visible)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Un_champ_vide_porte_la_marque_d_erreur_et_rien_n_est_calcule()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedEnc = Ouvrir(Of frmPiedEnc)(m.BtnPiedEnc)
        Exemple(f)
        ' Only the storey height is emptied. That single empty field is enough to stop the
        ' calculation and write no note.
        f.TextLc.Text = ""
        Clic(f.BtnCalcul)
        Assert.Equal("le champ n'a pas été renseigné!!", f.ErrorProvider1.GetError(f.TextLc))
        Assert.Empty(Directory.GetFiles("Note_de_calcul"))
        m.Dispose()
    End Sub
End Class

''' <summary>
''' Ce que les tests des deux pieds de poteau partagent : la note de calcul du dossier de travail
''' et la fenêtre relue après sauvegarde.
''' </summary>
Friend Module Pieds_De_Poteau
    ' Texte de la note de calcul, seule dans son dossier
    Friend Function Note() As String
        ' Single() fails the test if Note_de_calcul holds no file or several files, so each test
        ' must run in a fresh Dossier().
        Return File.ReadAllText(Directory.GetFiles("Note_de_calcul").Single())
    End Function

    ' Le bouton ouvre dans l'éditeur la note du dernier calcul
    Friend Sub Note_Ouverte(bouton As Button)
        Clic(bouton)
        ' Last() takes the most recently opened editor, which the button just opened.
        Dim editeur As Form = Application.OpenForms.OfType(Of Editeur.frmEdit)().Last()
        Assert.Contains(Path.GetFileName(Directory.GetFiles("Note_de_calcul").Single()), editeur.Text)
        editeur.Close()
    End Sub

    ' Chaque zone de la fenêtre relue porte le texte de la zone de même nom de la fenêtre f
    Friend Sub Memes_Textes(f As Form, zones As Control())
        For Each c As Control In zones
            ' Controls.Find searches nested containers too, and Single() fails if the name is
            ' missing from f or appears twice.
            Assert.Equal(CType(f.Controls.Find(c.Name, True).Single(), Control).Text, c.Text)
        Next
    End Sub
End Module
