Partial Module EC3
    '+---------------------------------------------------------------------------------------------------------------+
    '+                              Caractéristiques géométriques des profilés                                       +
    '+---------------------------------------------------------------------------------------------------------------+

    ''' <summary>
    ''' Caractéristiques d'un profilé. Modele : 1 IPN, 2 IPE, 3 HEA, 4 HEB, 5 cornière à ailes égales,
    ''' 10 PRS en I (h, b, tw, tf donnés). Numero : hauteur nominale (300 pour un HEA 300), ou numéro
    ''' de ligne de Corniere_L_egale.txt pour une cornière.
    ''' Unités des tables : mm, A et Avz cm², Masse kg/m, I et It cm4, W cm³, i cm, Iw 10³ cm6.
    ''' Carac_1 : d = h - 2tf - 2r (mm), ou e, distance du centre de gravité au dos pour une cornière (mm).
    ''' Carac_2 : hw = h - 2tf (mm).
    ''' Verif = False, avec un message, si le fichier ou la ligne manque.
    ''' </summary>
    Public Sub Caracteristique_Geometrique(ByVal Modele As Integer, ByVal Numero As Integer, ByRef h As Double,
        Optional ByRef b As Double = 0, Optional ByRef tw As Double = 0, Optional ByRef tf As Double = 0,
        Optional ByRef r As Double = 0, Optional ByRef A As Double = 0, Optional ByRef Avz As Double = 0,
        Optional ByRef Masse As Double = 0, Optional ByRef Iy As Double = 0, Optional ByRef Wely As Double = 0,
        Optional ByRef Wply As Double = 0, Optional ByRef i_y As Double = 0, Optional ByRef Iz As Double = 0,
        Optional ByRef Welz As Double = 0, Optional ByRef Wplz As Double = 0, Optional ByRef i_z As Double = 0,
        Optional ByRef It As Double = 0, Optional ByRef Iw As Double = 0, Optional ByRef Carac_1 As Double = 0,
        Optional ByRef Carac_2 As Double = 0, Optional ByRef Verif As Boolean = True)

        Dim Titre As String = "EC3 : Module Caracteristique_Geometrique"
        Dim Fichier As String = String.Empty
        Dim Serie As String = String.Empty
        Dim v() As Double

        Select Case Modele
            Case 1 : Fichier = Fichier_IPN
            Case 2 : Fichier = Fichier_IPE
            Case 3 : Fichier = Fichier_HE_HL : Serie = "HEA"
            Case 4 : Fichier = Fichier_HE_HL : Serie = "HEB"
            Case 5 : Fichier = Fichier_CAE
            Case 10
                'PRS en I bisymétrique : âme et semelles soudées, sans congé
                If h <= 0 Or b <= 0 Or tw <= 0 Or tf <= 0 Or 2 * tf >= h Or tw >= b Then
                    MessageBox.Show("Dimensions du PRS incorrectes : h, b, tw et tf doivent être positifs, avec 2.tf < h et tw < b.",
                                    Titre, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Verif = False
                    Exit Sub
                End If
                Dim hw As Double = h - 2 * tf
                r = 0
                A = (2 * b * tf + hw * tw) / 100
                Avz = hw * tw / 100
                Masse = A * 0.785
                Iy = (b * h ^ 3 - (b - tw) * hw ^ 3) / 12 / 10000
                Iz = (2 * tf * b ^ 3 + hw * tw ^ 3) / 12 / 10000
                Wely = Iy * 10 / (h / 2)
                Welz = Iz * 10 / (b / 2)
                Wply = (b * tf * (h - tf) + tw * hw ^ 2 / 4) / 1000
                Wplz = (tf * b ^ 2 / 2 + hw * tw ^ 2 / 4) / 1000
                i_y = Math.Sqrt(Iy / A)
                i_z = Math.Sqrt(Iz / A)
                It = (2 * b * tf ^ 3 + hw * tw ^ 3) / 3 / 10000
                Iw = tf * b ^ 3 * (h - tf) ^ 2 / 24 / 1000000000.0
                Carac_1 = hw
                Carac_2 = hw
                Exit Sub
            Case Else
                MessageBox.Show("Série de profilé inconnue (" & Modele.ToString & ").", Titre, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Verif = False
                Exit Sub
        End Select

        Dim Nom As String = {"IPN ", "IPE ", "HEA ", "HEB ", "cornière n° "}(Modele - 1) & Numero.ToString
        v = Ligne_Table_Profil(Fichier, Serie, Numero, Nom, Titre, Verif)
        If Not Verif Then Exit Sub

        If Modele = 5 Then
            'Numero a t r1 r2 A G Iy Wel iy e It
            h = v(0) : b = v(0) : tw = v(1) : tf = v(1) : r = v(2)
            A = v(4) : Avz = 0 : Masse = v(5)
            Iy = v(6) : Wely = v(7) : Wply = 0 : i_y = v(8)
            Iz = v(6) : Welz = v(7) : Wplz = 0 : i_z = v(8)
            It = v(10) : Iw = 0
            Carac_1 = v(9) : Carac_2 = 0
        Else
            '[Serie] Taille h b tw tf r A Avz G Iy Wel.y Wpl.y iy Iz Wel.z Wpl.z iz It Iw
            h = v(0) : b = v(1) : tw = v(2) : tf = v(3) : r = v(4)
            A = v(5) : Avz = v(6) : Masse = v(7)
            Iy = v(8) : Wely = v(9) : Wply = v(10) : i_y = v(11)
            Iz = v(12) : Welz = v(13) : Wplz = v(14) : i_z = v(15)
            It = v(16) : Iw = v(17)
            Carac_1 = h - 2 * tf - 2 * r
            Carac_2 = h - 2 * tf
        End If
    End Sub

    ''' <summary>
    ''' Valeurs (après la série et la taille) de la ligne du fichier dont la taille vaut Numero.
    ''' Une ligne d'en-tête, puis une ligne par profilé, valeurs séparées par des blancs.
    ''' </summary>
    Private Function Ligne_Table_Profil(Fichier As String, Serie As String, Numero As Integer, Nom As String, Titre As String, ByRef Verif As Boolean) As Double()
        Try
            If String.IsNullOrEmpty(Fichier) OrElse Not File.Exists(Fichier) Then
                MessageBox.Show("Impossible d'accèder au fichier de profilés " & Fichier & Environment.NewLine &
                                "Vérifiez dans le fichier Matiere.zip la présence de tous les fichiers.",
                                Titre, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Verif = False
                Return Nothing
            End If
            Dim Lignes() As String = File.ReadAllLines(Fichier)
            For k As Integer = 1 To Lignes.Length - 1
                Dim Champ() As String = Lignes(k).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                Dim i As Integer = 0
                If Serie <> "" Then
                    If Champ.Length = 0 OrElse Not Champ(0).Equals(Serie, StringComparison.OrdinalIgnoreCase) Then Continue For
                    i = 1
                End If
                If Champ.Length <= i OrElse Champ(i) <> Numero.ToString Then Continue For
                Dim v(Champ.Length - i - 2) As Double
                For j As Integer = 0 To v.Length - 1
                    v(j) = Double.Parse(Champ(i + 1 + j).Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
                Next
                Return v
            Next
            MessageBox.Show("Le profilé " & Nom & " n'existe pas dans le fichier " & Fichier & ".",
                            Titre, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show("Le fichier de profilés " & Fichier & " ne peut être lu (profilé " & Nom & ")." & Environment.NewLine &
                            "Erreur: " & ex.Message, Titre, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        Verif = False
        Return Nothing
    End Function

    '+---------------------------------------------------------------------------------------------------------------+
    '+                       Classification des profilés en I - EN 1993-1-1 tableau 5.2                              +
    '+---------------------------------------------------------------------------------------------------------------+

    ''' <summary>
    ''' Classes d'un profilé laminé en I (Mod_prof 1 à 4), ou d'un PRS en I (Mod_prof 10, dont
    ''' h_PRS, b_PRS, tw_PRS et tf_PRS sont donnés en mm), pour l'acier fy (MPa), ε = √(235/fy).
    ''' Semelle (paroi en console comprimée, c = (b - tw - 2r)/2) : 9ε / 10ε / 14ε.
    ''' Ame (c = d = h - 2tf - 2r) : flexion 72ε / 83ε / 124ε, compression 33ε / 38ε / 42ε,
    ''' flexion composée 396ε/(13α-1), 456ε/(13α-1), 42ε/(0.67+0.33ψ).
    ''' Sorties : ε, c/tf de la semelle, c/tw de l'âme ; N1_Ame, N2_Ame, N3_Ame, efforts de compression
    ''' (kN) jusqu'auxquels l'âme seule reste de classe 1, 2, 3 sous N + My (Npl si elle l'est en
    ''' compression simple, -1 si elle ne l'est pas même en flexion simple ; voir Classe_Ame_NM) ;
    ''' Classe_Semelle ; Classe_Flexion_y = max(semelle, âme fléchie) ; Classe_Flexion_z = semelle ;
    ''' N_Classe_1..3 : mêmes efforts pour la section, 0 quand la semelle est déjà de classe plus
    ''' élevée ; Classe_Ame_Compression.
    ''' </summary>
    Public Sub Classification_Profile(ByVal Mod_prof As Integer, ByVal Type_prof As Integer,
        ByRef ε As Double, ByRef Elanc_Semelle As Double, ByRef Elanc_Ame As Double,
        ByRef N1_Ame As Double, ByRef N2_Ame As Double, ByRef N3_Ame As Double,
        ByRef Classe_Semelle As Integer, ByRef Classe_Flexion_y As Integer, ByRef Classe_Flexion_z As Integer,
        ByRef N_Classe_1 As Double, ByRef N_Classe_2 As Double, ByRef N_Classe_3 As Double,
        ByVal fy As Integer, ByRef Classe_Ame_Compression As Integer, ByRef Verif As Boolean,
        Optional h_PRS As Double = 0, Optional b_PRS As Double = 0, Optional tw_PRS As Double = 0, Optional tf_PRS As Double = 0)

        Dim h As Double = h_PRS, b As Double = b_PRS, tw As Double = tw_PRS, tf As Double = tf_PRS, r, A As Double

        If (Mod_prof < 1 Or Mod_prof > 4) And Not (Mod_prof = 10 And h_PRS > 0) Or fy <= 0 Then
            MessageBox.Show("Classification prévue pour les profilés IPN, IPE, HEA, HEB et les PRS en I seulement, avec fy > 0.",
                            "EC3 : Module Classification_Profile", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Verif = False
            Exit Sub
        End If
        Caracteristique_Geometrique(Mod_prof, Type_prof, h, b, tw, tf, r, A, Verif:=Verif)
        If Not Verif Then Exit Sub

        ε = Math.Sqrt(235 / fy)
        Dim d As Double = h - 2 * tf - 2 * r
        Elanc_Semelle = (b - tw - 2 * r) / 2 / tf
        Elanc_Ame = d / tw
        Classe_Semelle = Classe_Paroi(Elanc_Semelle, 9 * ε, 10 * ε, 14 * ε)
        Classe_Ame_Compression = Classe_Paroi(Elanc_Ame, 33 * ε, 38 * ε, 42 * ε)

        Dim Npl As Double = A * fy / 10         'kN, A en cm²
        Dim Nw As Double = d * tw * fy / 1000   'kN, âme entièrement plastifiée
        'Classes 1 et 2 : α = (1 + N/Nw)/2 tiré de c/t = 396ε/(13α-1) ou 456ε/(13α-1), N = (2α-1).Nw
        'Classe 3 : ψ tiré de c/t = 42ε/(0.67+0.33ψ), N = (1+ψ)/2.A.fy (répartition élastique)
        N1_Ame = Limite_Ame(Elanc_Ame <= 33 * ε, Elanc_Ame <= 72 * ε, Npl, (2 * (396 * ε / Elanc_Ame + 1) / 13 - 1) * Nw)
        N2_Ame = Limite_Ame(Elanc_Ame <= 38 * ε, Elanc_Ame <= 83 * ε, Npl, (2 * (456 * ε / Elanc_Ame + 1) / 13 - 1) * Nw)
        N3_Ame = Limite_Ame(Elanc_Ame <= 42 * ε, Elanc_Ame <= 124 * ε, Npl, (1 + (42 * ε / Elanc_Ame - 0.67) / 0.33) / 2 * Npl)

        Classe_Flexion_y = Math.Max(Classe_Semelle, Classe_Ame_NM(0, N1_Ame, N2_Ame, N3_Ame))
        Classe_Flexion_z = Classe_Semelle
        N_Classe_1 = If(Classe_Semelle > 1, 0, Math.Max(0, N1_Ame))
        N_Classe_2 = If(Classe_Semelle > 2, 0, Math.Max(0, N2_Ame))
        N_Classe_3 = If(Classe_Semelle > 3, 0, Math.Max(0, N3_Ame))
    End Sub

    ''' <summary>Classe de l'âme sous NEd (kN, compression positive) et flexion, d'après les limites de Classification_Profile.</summary>
    Public Function Classe_Ame_NM(NEd As Double, N1_Ame As Double, N2_Ame As Double, N3_Ame As Double) As Integer
        Return Classe_Paroi(NEd, N1_Ame, N2_Ame, N3_Ame)
    End Function

    Private Function Classe_Paroi(Elancement As Double, Lim1 As Double, Lim2 As Double, Lim3 As Double) As Integer
        If Elancement <= Lim1 Then Return 1
        If Elancement <= Lim2 Then Return 2
        If Elancement <= Lim3 Then Return 3
        Return 4
    End Function

    Private Function Limite_Ame(En_Compression As Boolean, En_Flexion As Boolean, Npl As Double, N As Double) As Double
        If En_Compression Then Return Npl
        If Not En_Flexion Then Return -1
        Return Math.Min(Npl, Math.Max(0, N))
    End Function
End Module
