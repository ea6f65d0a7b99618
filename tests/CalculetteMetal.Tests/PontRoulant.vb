Imports System.Globalization

Public Class PontRoulant

    ''' <summary>La fenêtre ouverte par le bouton du menu, remplie avec un exemple.</summary>
    Private Function Exemple() As frmEffPR
        Dossier()
        Dim f As frmEffPR = Ouvrir(Of frmEffPR)(Menu().BtnEffPR)
        f.TxtQc1.Text = "10000" : f.txtQC2.Text = "2500" : f.txtQh.Text = "10000"
        f.txtL.Text = "20" : f.txtemin.Text = "1" : f.txtb.Text = "50" : f.txtLappui.Text = "6"
        f.txta.Text = "3" : f.Txtaext.Text = "3"
        f.CbHC.SelectedIndex = 1 : f.txtVh.Text = "8"
        f.Chkbx.Checked = True : f.Chkby.Checked = True
        f.TxtV1.Text = "40" : f.TxtSb.Text = "500000" : f.TxtPhi7.Text = "1.25"
        f.CbFatigue.SelectedIndex = 3
        ' Paires de galets : IFF, e1 = 0 puis e2 = 3 m
        f.Txtej.Text = "0" : f.RbtnGalIFF.Checked = True
        ' Clicking BtnPlus stores pair 1 (e = 0, IFF) and moves on to pair 2. The navigation test
        ' reads pair 1 back after going backwards, so leaving a pair is what records its fields.
        Clic(f.BtnPlus)
        ' Pair 2 stays on screen when the form is returned. The save test shows that it is still
        ' written, because after reloading, BtnPlus brings back e = 3.
        f.Txtej.Text = "3" : f.RbtnGalIFF.Checked = True
        Return f
    End Function

    ' Valeur de la colonne col (C1..C15) de la ligne dont le symbole est sym
    Private Function Case_(f As frmEffPR, sym As String, col As Integer) As Double
        ' First throws if no row has sym in column 1, so a mistyped symbol fails the test instead
        ' of returning 0. col is 1-based, so col 12 reads Cells(11).
        Dim r As DataGridViewRow = f.DGV1.Rows.Cast(Of DataGridViewRow)().First(Function(l) CStr(l.Cells(1).Value) = sym)
        ' Parsing with the current culture matches the format the grid used; text in another
        ' format throws FormatException.
        Return Double.Parse(CStr(r.Cells(col - 1).Value), CultureInfo.CurrentCulture)
    End Function

    <Fact>
    Public Sub Le_calcul_de_l_exemple_remplit_le_tableau_et_ecrit_la_note()
        Dim f As frmEffPR = Exemple()
        Clic(f.BtnCalcul)

        Assert.Contains("Calcul terminé", Messages)
        Assert.Same(f.Tb6, f.TC1.SelectedTab)
        ' ΣG par rail : 7 375 max / 5 125 min (groupe 3, par galet x 2 galets)
        Assert.InRange(2 * Case_(f, "G - QrMax", 5), 7375 - 1, 7375 + 1)
        Assert.InRange(2 * Case_(f, "G - Qrmin", 5), 5125 - 1, 5125 + 1)
        ' ϕ2 = 1.10 + 0.34 x 8/60 (HC2) sur 9 500 daN par rail
        Assert.Equal((1.1 + 0.34 * 8 / 60) * 9500 / 2, Case_(f, "Q - QrMax", 3), 0)
        Assert.Equal(615, Case_(f, "HL", 3), 0)
        Assert.InRange(Case_(f, "HT1", 3), 512, 513)
        Assert.InRange(Case_(f, "HT2", 3), 1537, 1538)
        ' HB1 par rail en daN : 1.25 x 0.7 x 40/60 x √(22 500 x 10/9.81 x 500 000) / 2 / 10
        Assert.Equal(3123, Case_(f, "HB1", 12), 0)
        Assert.Equal(625, Case_(f, "HB2 = HT3", 13), 0)

        ' Single fails if the folder holds zero or several crane notes, so this calculation must
        ' leave exactly one.
        Dim note As String = Directory.GetFiles(Path.Combine(Directory.GetCurrentDirectory(), "Note_de_calcul"), "Effort_Pont_Roulant_*.rtf").Single()
        Dim rtf As String = File.ReadAllText(note)
        Assert.Contains("6 - R\'e9capitulatif", rtf)
        ' Depending on culture, the thousands separator may be a non-breaking space, its RTF
        ' escape \'a0 or a comma. All three become plain spaces before searching for 7 375.
        Assert.Contains("7 375", rtf.Replace(ChrW(160), " ").Replace(",", " ").Replace("\'a0", " "))
        Clic(f.BtnEdit)
        Assert.Single(Application.OpenForms.OfType(Of Editeur.frmEdit)())
    End Sub

    <Fact>
    Public Sub La_sauvegarde_relue_rend_le_formulaire()
        Dim f As frmEffPR = Exemple()
        Fichier = Path.Combine(Directory.GetCurrentDirectory(), "Data", "pont.txt")
        Clic(f.BtnSauvegarde)
        Assert.True(File.Exists(Fichier))

        ' BtnZero clears the inputs but restores defaults: two pairs, phi1 1.1 and Chkbx
        ' unchecked. These checks prove that the values seen after BtnFichier come from the file.
        Clic(f.BtnZero)
        Assert.Equal("", f.TxtQc1.Text)
        Assert.Equal({"2", "2"}, {f.NudGalP.Text, f.Nudmw.Text})
        Assert.Equal("1.1", f.txtphi1.Text)
        Assert.False(f.Chkbx.Checked)

        Clic(f.BtnFichier)
        Assert.Equal("10000", f.TxtQc1.Text)
        Assert.Equal("50", f.txtb.Text)
        ' Exemple never sets CbLin12, so index 2 is whatever the form held when it was saved.
        Assert.Equal(2, f.CbLin12.SelectedIndex)
        Assert.Equal(1, f.CbHC.SelectedIndex)
        Assert.True(f.Chkbx.Checked)
        Assert.Equal("1", f.lblNumPaire.Text)
        Assert.True(f.RbtnGalIFF.Checked)
        Clic(f.BtnPlus)
        Assert.Equal("3", f.Txtej.Text)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Défaut de lecture") Or m.Contains("n'a pas pu"))
    End Sub

    <Fact>
    Public Sub Les_paires_de_galets_se_parcourent_entre_1_et_NudGalP()
        Dim f As frmEffPR = Exemple()
        ' Paire 2 affichée : on ne va pas au-delà du nombre de paires
        f.RbtnGalIFM.Checked = True
        Clic(f.BtnPlus)
        Assert.Equal("2", f.lblNumPaire.Text)
        Clic(f.BtnMoins)
        Assert.Equal("1", f.lblNumPaire.Text)
        Assert.Equal("0", f.Txtej.Text)
        Assert.True(f.RbtnGalIFF.Checked)
        Clic(f.BtnMoins)
        Assert.Equal("1", f.lblNumPaire.Text)
        ' Une troisième paire, vide, devient accessible
        f.NudGalP.Value = 3
        Clic(f.BtnPlus)
        Clic(f.BtnPlus)
        Assert.Equal("3", f.lblNumPaire.Text)
        ' A pair never filled has no wheel type, so all four radio buttons come back unchecked.
        Assert.False(f.RbtnGalIFF.Checked Or f.RbtnGalIFM.Checked Or f.RbtnGalCFF.Checked Or f.RbtnGalCFM.Checked)
        Clic(f.BtnMoins)
        Assert.Equal("3", f.Txtej.Text)
        ' Pair 2 still shows IFM after the trip to pair 3 and back.
        Assert.True(f.RbtnGalIFM.Checked)
    End Sub

    <Fact>
    Public Sub Phi2_suit_la_classe_de_levage()
        Dim f As frmEffPR = Exemple()
        Dim a() As Double = {1.05, 1.1, 1.15, 1.2}
        Dim b() As Double = {0.17, 0.34, 0.51, 0.68}
        ' hc picks classes HC1 to HC4. For example, hc = 0 gives (1.05 + 0.17 × 8/60) × 4750 ≈
        ' 5095.2.
        For hc As Integer = 0 To 3
            f.CbHC.SelectedIndex = hc
            Clic(f.BtnCalcul)
            Assert.Equal((a(hc) + b(hc) * 8 / 60) * 9500 / 2, Case_(f, "Q - QrMax", 3), 0)
        Next
    End Sub

    <Fact>
    Public Sub Les_saisies_refusees_arretent_le_calcul()
        Dim f As frmEffPR = Exemple()
        ' Pas de note avant le calcul
        Clic(f.BtnEdit)
        Assert.Contains("Aucune note de calcul : veuillez d'abord lancer le calcul.", Messages)

        ' Poids du pont vide : la marque d'erreur du champ, rien n'est calculé
        f.TxtQc1.Text = ""
        Clic(f.BtnCalcul)
        Assert.Equal("le champ n'a pas été renseigné!!", f.EP1.GetError(f.TxtQc1))
        ' Counting rows other than the new-row placeholder shows DGV1 stayed empty, so the
        ' calculation stopped before filling it.
        Assert.Equal(0, f.DGV1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))

        ' Unité non choisie
        f.TxtQc1.Text = "10000"
        f.CbPoids10.SelectedIndex = -1
        Clic(f.BtnCalcul)
        Assert.Equal("l'unité n'a pas été choisie !!", f.EP1.GetError(f.CbPoids10))
        Assert.Equal(0, f.DGV1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))

        ' Palan monorail : pas de chemin de calcul
        f.CbPoids10.SelectedIndex = 0
        f.CbType.SelectedIndex = 0
        Clic(f.BtnCalcul)
        Assert.Contains(Messages, Function(m) m.StartsWith("Seul le pont roulant posé"))
        Assert.Equal(0, f.DGV1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        ' The note folder must be missing or empty, so none of the refused runs wrote a note.
        Assert.False(Directory.Exists(Path.Combine(Directory.GetCurrentDirectory(), "Note_de_calcul")) AndAlso
                     Directory.GetFiles(Path.Combine(Directory.GetCurrentDirectory(), "Note_de_calcul")).Any())
    End Sub
End Class
