''' <summary>
''' Classes 1 à 4 d'un profilé laminé en I (EN 1993-1-1 tableau 5.2) en compression simple, en flexion
''' simple ou en flexion composée sous NEd, telles que Classification_Profile les rend.
''' </summary>
Public Class frmClassification
    Private Sub frmClassification_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CBMod.SelectedIndex = 1
        CBacier.SelectedIndex = 0
        Choix_Sollicitation()
    End Sub

    '-Tailles proposées pour la série choisie (les mêmes listes que les autres fenêtres).
    Private Sub CBMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMod.SelectedIndexChanged
        Liste_Dimensions(CBMod.SelectedIndex + 1, CBDim)
    End Sub

    Private Sub Rbtn_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnCompression.CheckedChanged, RbtnFlexion.CheckedChanged, RbtnFlexComp.CheckedChanged
        Choix_Sollicitation()
    End Sub

    Private Sub Choix_Sollicitation()
        TxtNEd.Enabled = RbtnFlexComp.Checked
    End Sub

    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        Dim Verif As Boolean = True
        Dim NEd As Double = 0
        Dim ε, c_tf, c_tw, N1, N2, N3, Nc1, Nc2, Nc3 As Double
        Dim Semelle, Flexion_y, Flexion_z, Compression, Ame As Integer

        '-Lecture et contrôle des données.
        Effacer_Resultats()
        If Not gestionderreurCB(CBDim, EP1) Then Exit Sub
        If RbtnFlexComp.Checked Then
            If Not gestionderreur(EP1, TxtNEd, True, False, True) Then Exit Sub
            NEd = CDbl(TxtNEd.Text.Replace(",", "."))
        End If

        EC3.Classification_Profile(CBMod.SelectedIndex + 1, CInt(CDbl(CBDim.Text.Replace(",", "."))), ε, c_tf, c_tw, N1, N2, N3,
                                   Semelle, Flexion_y, Flexion_z, Nc1, Nc2, Nc3, Nuances(CBacier.SelectedIndex), Compression, Verif)
        If Not Verif Then Exit Sub

        'L'âme sous N + M n'est jamais de classe plus élevée qu'en compression simple.
        If RbtnCompression.Checked Then
            Ame = Compression
        Else
            Ame = Math.Min(EC3.Classe_Ame_NM(NEd, N1, N2, N3), Compression)
        End If

        '-Affichage des résultats.
        lblEps.Text = ε.ToString("0.000")
        lblCtf.Text = c_tf.ToString("0.00")
        lblCtw.Text = c_tw.ToString("0.00")
        lblClSemelle.Text = Semelle.ToString
        lblClAme.Text = Ame.ToString
        lblClSection.Text = Math.Max(Semelle, Ame).ToString
    End Sub

    Private Sub Effacer_Resultats()
        For Each c As Control In GbResultats.Controls
            If c.Name.StartsWith("lbl") Then c.Text = String.Empty
        Next
    End Sub

    Private Sub BtnEffacer_Click(sender As Object, e As EventArgs) Handles BtnEffacer.Click
        TxtNEd.Text = String.Empty
        EP1.Clear()
        Effacer_Resultats()
    End Sub

    Private Sub BtnQuitter_Click(sender As Object, e As EventArgs) Handles BtnQuitter.Click
        Me.Close()
    End Sub
End Class
