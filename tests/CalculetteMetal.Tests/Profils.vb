''' <summary>Tables de profilés, frmCarProfil, frmClassification et limites du tableau 5.2 de l'EN 1993-1-1.</summary>
Public Class Profils
    <Fact>
    Public Sub Caracteristiques_IPE_200_puis_PRS_puis_taille_inconnue()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmCarProfil = Ouvrir(Of frmCarProfil)(m.BtnPRS)
        f.CBMod.SelectedIndex = 1
        f.CBDim.Text = "200"
        Clic(f.BtnCalcul)
        Assert.Equal({"28.48", "1943.2", "220.6", "142.4", "6.98", "12.99"},
                     {f.lblA.Text, f.lblIy.Text, f.lblWply.Text, f.lblIz.Text, f.lblIt.Text, f.lblIw.Text})

        f.RbtnPRS.Checked = True
        f.Txth.Text = "500" : f.Txtb.Text = "250" : f.Txttw.Text = "10" : f.Txttf.Text = "20"
        Clic(f.BtnCalcul)
        Assert.Equal("146.00", f.lblA.Text)

        f.RbtnLamine.Checked = True
        f.CBDim.Text = ""
        Clic(f.BtnCalcul)
        Assert.Equal("le champ n'a pas été renseigné!!", f.EP1.GetError(f.CBDim))
        f.CBDim.Text = "205"
        Clic(f.BtnCalcul)
        Assert.Contains("IPE 205 n'existe pas", Assert.Single(Messages))
        Assert.Equal("", f.lblA.Text)
        f.Close()
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Classification_IPE_200_en_flexion_et_HEA_300_S355_en_compression()
        Dossier()
        Dim m As frmMenu = Menu()
        Dim f As frmClassification = Ouvrir(Of frmClassification)(m.BtnClassification)
        f.CBDim.Text = "200"
        Clic(f.BtnCalcul)
        Assert.Equal("1", f.lblClSection.Text)

        f.CBMod.SelectedIndex = 2
        f.CBDim.Text = "300"
        f.CBacier.SelectedIndex = 2
        f.RbtnCompression.Checked = True
        Clic(f.BtnCalcul)
        Assert.Equal({"0.814", "8.48", "24.47", "3", "1", "3"},
                     {f.lblEps.Text, f.lblCtf.Text, f.lblCtw.Text, f.lblClSemelle.Text, f.lblClAme.Text, f.lblClSection.Text})
        Assert.Empty(Messages)
        f.Close()
        m.Dispose()
    End Sub

    ''' <summary>Classes (semelle, âme comprimée, flexion y) de part et d'autre de chaque limite atteinte par les tables.</summary>
    <Fact>
    Public Sub Limites_du_tableau_5_2()
        Dossier()
        Dim m As frmMenu = Menu()
        'série, taille, fy, classe semelle, classe âme comprimée, classe en flexion y
        Dim Cas(,) As Integer = {
            {3, 280, 235, 1, 1, 1}, {3, 280, 275, 2, 1, 2},     'semelle 9ε
            {3, 320, 355, 2, 1, 2}, {3, 300, 355, 3, 1, 3},     'semelle 10ε
            {2, 240, 235, 1, 1, 1}, {2, 270, 235, 1, 2, 1},     'âme comprimée 33ε
            {2, 360, 235, 1, 2, 1}, {2, 400, 235, 1, 3, 1},     'âme comprimée 38ε
            {2, 500, 235, 1, 3, 1}, {2, 550, 235, 1, 4, 1},     'âme comprimée 42ε
            {3, 1000, 420, 1, 4, 1}, {3, 1000, 460, 1, 4, 2}}   'âme fléchie 72ε
        Dim ε, c_tf, c_tw, N1, N2, N3, Nc1, Nc2, Nc3 As Double
        Dim Semelle, Flexion_y, Flexion_z, Compression As Integer
        Dim Verif As Boolean
        For k As Integer = 0 To Cas.GetUpperBound(0)
            Verif = True
            EC3.Classification_Profile(Cas(k, 0), Cas(k, 1), ε, c_tf, c_tw, N1, N2, N3, Semelle, Flexion_y, Flexion_z, Nc1, Nc2, Nc3, Cas(k, 2), Compression, Verif)
            Assert.True(Verif)
            Assert.Equal({Cas(k, 3), Cas(k, 4), Cas(k, 5), Cas(k, 3)}, {Semelle, Compression, Flexion_y, Flexion_z})
        Next

        'IPE 550 S235 sous N + My : α = (396/42.13 + 1)/13 = 0.800, N = (2α - 1).d.tw.fy = 731.7 kN
        EC3.Classification_Profile(2, 550, ε, c_tf, c_tw, N1, N2, N3, Semelle, Flexion_y, Flexion_z, Nc1, Nc2, Nc3, 235, Compression, Verif)
        Assert.InRange(N1, 731.0, 732.5)
        Assert.Equal(N1, Nc1)
        Assert.Equal({1, 2}, {EC3.Classe_Ame_NM(N1 - 1, N1, N2, N3), EC3.Classe_Ame_NM(N1 + 1, N1, N2, N3)})
        'HEA 300 S355 : la semelle (classe 3) gouverne, aucune limite ne ramène la section en classe 1 ou 2.
        EC3.Classification_Profile(3, 300, ε, c_tf, c_tw, N1, N2, N3, Semelle, Flexion_y, Flexion_z, Nc1, Nc2, Nc3, 355, Compression, Verif)
        Assert.Equal({0.0, 0.0}, {Nc1, Nc2})
        Assert.True(Nc3 > 0)
        Assert.Empty(Messages)
        m.Dispose()
    End Sub
End Class
