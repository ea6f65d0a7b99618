Imports System.Reflection

Public Class PiedArticule
    ' Exemple de l'issue : HEA 200 S235, béton 25, calage 30, platine 300 x 250 x 20 S235, 2 M20 4.6 à 120, bèche auto.
    Private Sub Exemple(f As frmPiedArti)
        f.TextNced.Text = "400" : f.TextVed1.Text = "20" : f.TextNted.Text = "50" : f.TextVed2.Text = "15"
        f.TextNed3.Text = "300" : f.TextVedMax.Text = "20" : f.TextNels.Text = "250" : f.Textteta.Text = "0.005"
        f.rbtnIPHE.Checked = True : f.CBMod.SelectedIndex = 2 : f.CBDim.Text = "200" : f.CBacier.SelectedIndex = 0
        f.Textfck.Text = "25" : f.RbtnMortIdBeton.Checked = True : f.TextHcal.Text = "30" : f.RbtnFondAuto.Checked = True
        f.Texthp.Text = "300" : f.TextBp.Text = "250" : f.Texttp.Text = "20" : f.CbfyPlatine.SelectedIndex = 0 : f.Textawc.Text = "4"
        f.CbnbTige.SelectedIndex = 0 : f.CbModelBoulon.SelectedIndex = 4 : f.CbNuance.SelectedIndex = 0 : f.TextEtige.Text = "120"
        f.ChkbAutoBeche.Checked = True : f.ChkbAvertiss.Checked = True
    End Sub

    Private Function Note() As String
        Return File.ReadAllText(Directory.GetFiles("Note_de_calcul").Single())
    End Function

    <Fact>
    Public Sub L_exemple_remplit_les_resultats_et_la_note_s_ouvre()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmPiedArti = Ouvrir(Of frmPiedArti)(m.BtnPiedArti)
        Exemple(f)
        Clic(f.BtnCalcul)
        Assert.Empty(Messages)
        Assert.Equal(1375, CDbl(f.lblNcrd.Text), 0)
        Assert.Equal(261, CDbl(f.lblFT12RD.Text), 0)
        Assert.Equal(141, CDbl(f.lblFt3Rd.Text), 0)
        Assert.StartsWith("Profilé IPE 80 ", f.lblProfilBeche.Text)
        Assert.True(f.Pb1.Visible And f.Pb3.Visible And f.Pb4.Visible And f.Pb5.Visible)
        Assert.False(f.LblRig3.Visible)
        Assert.Same(f.TbResult1, f.TC1.SelectedTab)
        Assert.Contains("Le poteau est donc consid\'e9r\'e9 comme articul\'e9", Note())
        Clic(f.btnNotedeCalcul)
        Assert.Single(Application.OpenForms.OfType(Of Editeur.frmEdit)())
        m.Dispose()
    End Sub
End Class
