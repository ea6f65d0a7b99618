''' <summary>
''' Caractéristiques géométriques et mécaniques d'un profilé laminé (série et taille) ou d'un PRS en I
''' (h, b, tw, tf), telles que Caracteristique_Geometrique les rend, dans les unités des tables.
''' </summary>
Public Class frmCarProfil
    ''' <summary>
    ''' On opening, the second series is selected and the current radio choice decides which inputs
    ''' are enabled.
    ''' </summary>
    Private Sub frmCarProfil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Changing the index raises CBMod_SelectedIndexChanged, so the size list for series 2 is
        ' filled before Choix_Profil runs.
        CBMod.SelectedIndex = 1
        Choix_Profil()
    End Sub

    '-Tailles proposées pour la série choisie (les mêmes listes que les autres fenêtres) ; la
    ' cornière (5e choix, série 5) n'a pas de liste commune : la sienne est ajoutée à la liste vide.
    Private Sub CBMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMod.SelectedIndexChanged
        ' The series number is the list index plus one, so index 0 asks Liste_Dimensions for
        ' series 1 and refills CBDim with its sizes.
        Liste_Dimensions(CBMod.SelectedIndex + 1, CBDim)
        If CBMod.SelectedIndex = 4 Then
            'Dans l'ordre des lignes de Corniere_L_egale.txt (numéro = rang + 1)
            CBDim.Items.AddRange(New Object() {"L 20x3", "L 25x3", "L 25x4", "L 30x3", "L 30x4", "L 35x4", "L 40x4", "L 40x5", "L 45x4.5",
                "L 50x4", "L 50x5", "L 50x6", "L 60x5", "L 60x6", "L 60x8", "L 65x7", "L 70x6", "L 70x7", "L 75x6", "L 75x8",
                "L 80x8", "L 80x10", "L 90x7", "L 90x8", "L 90x9", "L 90x10", "L 100x8", "L 100x10", "L 100x12", "L 120x10",
                "L 120x12", "L 150x10", "L 150x12", "L 150x15", "L 200x16", "L 200x20"})
        End If
        ' The first extra characteristic is labelled "e :" only for the angle series and "d :" for
        ' every other series.
        LblNomCarac1.Text = If(CBMod.SelectedIndex = 4, "e :", "d :")
    End Sub

    Private Sub Rbtn_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnLamine.CheckedChanged, RbtnPRS.CheckedChanged
        Choix_Profil()
    End Sub

    ''' <summary>
    ''' Only one input group is enabled at a time: the two lists for a rolled section, or the four
    ''' typed dimensions for a PRS.
    ''' </summary>
    Private Sub Choix_Profil()
        CBMod.Enabled = RbtnLamine.Checked
        CBDim.Enabled = RbtnLamine.Checked
        For Each t As TextBox In {Txth, Txtb, Txttw, Txttf}
            t.Enabled = RbtnPRS.Checked
        Next
        ' An angle series may have left "e :" on the label, which does not apply to a PRS.
        If RbtnPRS.Checked Then LblNomCarac1.Text = "d :"
    End Sub

    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        Dim Verif As Boolean = True
        Dim Modele, Numero As Integer
        Dim h, b, tw, tf, r, A, Avz, Masse, Iy, Wely, Wply, i_y, Iz, Welz, Wplz, i_z, It, Iw, Carac_1, Carac_2 As Double

        '-Lecture et contrôle des données.
        Effacer_Resultats()
        If RbtnPRS.Checked Then
            ' Every box is checked before leaving, so each invalid field gets its own error mark
            ' rather than only the first one.
            For Each t As TextBox In {Txth, Txtb, Txttw, Txttf}
                If Not gestionderreur(EP1, t, True, False, True) Then Verif = False
            Next
            If Not Verif Then Exit Sub
            ' Model 10 makes Caracteristique_Geometrique work from the typed h, b, tw and tf
            ' rather than from a series and size.
            Modele = 10
            h = CDbl(Txth.Text.Replace(",", "."))
            b = CDbl(Txtb.Text.Replace(",", "."))
            tw = CDbl(Txttw.Text.Replace(",", "."))
            tf = CDbl(Txttf.Text.Replace(",", "."))
        Else
            Modele = CBMod.SelectedIndex + 1
            If Modele = 5 Then
                ' For angles the number is the row of the typed text plus one, so "L 25x3" at row
                ' 1 gives 2. Text not in the list gives -1 + 1 = 0 and is rejected.
                Numero = CBDim.FindStringExact(CBDim.Text) + 1
                If Numero = 0 Then
                    EP1.SetError(CBDim, "le champ n'a pas été renseigné!!")
                    Exit Sub
                End If
                EP1.SetError(CBDim, "")
            Else
                If Not gestionderreurCB(CBDim, EP1) Then Exit Sub
                ' For the other series the entry text is itself the size number, so "300" gives
                ' Numero 300.
                Numero = CInt(CDbl(CBDim.Text.Replace(",", ".")))
            End If
        End If

        ' The values shown below are read back from these arguments. A false Verif stops here, and
        ' the labels stay empty because they were cleared first.
        EC3.Caracteristique_Geometrique(Modele, Numero, h, b, tw, tf, r, A, Avz, Masse, Iy, Wely, Wply, i_y, Iz, Welz, Wplz, i_z, It, Iw, Carac_1, Carac_2, Verif)
        If Not Verif Then Exit Sub

        '-Affichage des résultats.
        lblh.Text = h.ToString("0.0")
        lblb.Text = b.ToString("0.0")
        lbltw.Text = tw.ToString("0.0")
        lbltf.Text = tf.ToString("0.0")
        lblr.Text = r.ToString("0.0")
        lblA.Text = A.ToString("0.00")
        lblAvz.Text = Avz.ToString("0.00")
        lblG.Text = Masse.ToString("0.0")
        lblIy.Text = Iy.ToString("0.0")
        lblWely.Text = Wely.ToString("0.0")
        lblWply.Text = Wply.ToString("0.0")
        lbli_y.Text = i_y.ToString("0.00")
        lblIz.Text = Iz.ToString("0.0")
        lblWelz.Text = Welz.ToString("0.00")
        lblWplz.Text = Wplz.ToString("0.00")
        lbli_z.Text = i_z.ToString("0.00")
        lblIt.Text = It.ToString("0.00")
        lblIw.Text = Iw.ToString("0.00")
        lblCarac1.Text = Carac_1.ToString("0.0")
    End Sub

    Private Sub Effacer_Resultats()
        ' The name match is case-sensitive, so a control whose name starts with "Lbl" keeps its
        ' text.
        For Each c As Control In GbResultats.Controls
            If c.Name.StartsWith("lbl") Then c.Text = String.Empty
        Next
    End Sub

    ''' <summary>
    ''' Clears the typed inputs, error marks and results, but leaves the series list and the radio
    ''' choice as they are.
    ''' </summary>
    Private Sub BtnEffacer_Click(sender As Object, e As EventArgs) Handles BtnEffacer.Click
        For Each t As TextBox In {Txth, Txtb, Txttw, Txttf}
            t.Text = String.Empty
        Next
        CBDim.Text = String.Empty
        EP1.Clear()
        Effacer_Resultats()
    End Sub

    Private Sub BtnQuitter_Click(sender As Object, e As EventArgs) Handles BtnQuitter.Click
        Me.Close()
    End Sub
End Class
