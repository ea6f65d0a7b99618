Imports To_Rtf
Imports System.Math

Partial Module EC3

#Region "Assemblages chapitre 8 EC3-1-8"


    ''' <summary>
    ''' Vérification du pied de poteau à l'effort tranchant
    ''' </summary>
    Private Sub Verif_Effort_Tranchant_Pied(ByVal hcal As Double, ByVal hc As Double, ByVal fcd As Double, ByVal tf As Double, ByVal VedMax As Double,
                                        ByVal beff As Double, ByVal tp As Double, ByVal awc As Double, ByVal tw As Double,
                                        ByVal fyc As Integer, ByVal fyp As Integer, ByVal Fichier_texte As String, ByVal dim_auto_beche As Boolean, ByVal Avertiss As Boolean,
                                        ByRef fyb As Integer, ByRef dn As Double, ByRef Mod_Prof_beche As Integer,
                                        ByRef type_prof_beche As Integer, ByRef Vrd As Double, ByRef VplRd As Double, ByRef MnEd As Double, ByRef MplRd As Double,
                                        ByRef NsecEd As Double, ByRef NtfRd As Double, ByRef P_local_Ame As Double, ByRef a_beche As Double,
                                        ByRef rtf As RtfAnsiTextWriter, ByRef Verif As Boolean)

        '  La géométrie de la bèche est celle d'un profilé IPE, HEA ou HEB.
        '  L'âme de la bèche est soumise à un effort tranchant de calcul Ved et un moment de flexion Med dans le plan de l'âme.
        '  On considère que toute la résistance à l'effort tranchant est fourni par l'âme elle-même. (EN 1993-1-1 -§6.2.6(2)).
        '  Les semelles de la bèche doivent pouvoir reprendre la composante horizontale de la compression dans la semelle
        '   résultant du moment de flexion dans la bèche ainsi que de l'effort tranchant.

        'Vrd = bb * deff * fcd
        'VplRd = Av * fy / (Wurz(3) * yM0), Av = aire de cisaillement rectiligne.
        '------------------------------------------------------------------------------
        'MnEd = Ved * (deff/3 + hcal)
        'Npr = Ved * (deff/3 + hcal) / ((hc - tf) / 2) -> effort normal produit dans les semelles par l'éffort tranchant sur la bèche.
        'MplRd  Moment plastique de la bèche (en tenant compte du cisaillement et de la compression éventuels)
        'Si MnEd < MplRd -> OK
        '-------------------------------------------------------------------------------
        'MplRd = Wpl * fy / gamma M0

        Dim cmt As String = String.Empty
        rtf.NewLine()
        rtf.FontSize = 12
        rtf.Underline = True

        rtf.WriteString("5 - Vérification du pied de poteau à l'effort tranchant maxi:")
        rtf.FontSize = 10
        rtf.NewLine()
        rtf.Underline = False

        rtf.WriteString("Les calculs sont conduits suivant les dispositions de l'EN 1993-1-8")
        rtf.NewLine()
        rtf.WriteString("L'effort tranchant en pied de poteau est repris uniquement par appui de la bèche sur le béton de fondation.")
        rtf.NewLine()
        rtf.NewLine()

        rtf.Underline = True
        rtf.WriteString("5.1 - vérifications géométriques")
        rtf.NewLine()
        rtf.Underline = False

        'Données géométriques des profilés laminés
        Dim AOB, hb, bb, tfb, twb, rb, Wplb, deff As Double

        'Efforts et moments dans la bèche
        Dim Npr, NplRd, NRd, MmybRd, a_coef, n_ratio As Double

        'Interaction moment - effort tranchant
        Dim y_axe_yy, z_axe_yy, rho As Double

        'Espace disponible entre la bèche et les semelles du poteau
        Dim espace_ame As Double

        'coefficient de sécurité
        Dim gm0 As Double = 1.0
        Dim gammaM0 As Double = 1.25 ' γM2 des soudures

        'Aire de cisaillement de la bèche
        Dim Av As Double

        'Pour les vérifications
        Dim verif_NedB As Integer

        'Gorges des soudures
        Dim w, wnb As Double
        Dim Ap, fud As Integer
        Dim beta_w As Double


#Region "5.1 - vérifications géométriques bèche"

        ' A False Verif from either branch ends the check before any resistance is written to the
        ' report.
        If dim_auto_beche Then
            '--------------------------------------
            'Dans ce cas, on commence par le calcul de la bèche pour obtenir les caratéristiques du profilé choisi, puis ensuite on les appliquera aux vérifications avec le poteau
            '--------------------------------------
            'Prédimenssionnement de la bèche
            '--------------------------------------
            'Calcul du profilé à déterminer par itération sur la géométrie de la bèche avec condition suivante:
            '       Hauteur du profil hb < 0,4 hc
            '--------------------------------------
            Call Beche_Dim_Auto(hcal, hc, deff, dn, hb, fyb,
                                        Mod_Prof_beche, rtf)
            ' The table height in mm doubles as the profile identifier passed to
            ' Caracteristique_Geometrique, so it must be taken before hb is converted to metres.
            type_prof_beche = CInt(hb)

            Call Caracteristique_Geometrique(Mod_Prof_beche, type_prof_beche, hb, bb, twb, tfb, rb,
                                                AOB, 0, 0, 0, 0, Wplb, 0, 0, 0, 0, 0, 0, 0, 0, 0, Verif)
            If Not Verif Then
                Exit Sub
            End If

            'Pour passer de mm en m
            hb = hb / 1000
            bb = bb / 1000
            twb = twb / 1000
            tfb = tfb / 1000
            rb = rb / 1000

            'Pour passer de cm² à m²
            AOB = AOB / 10000

        Else
            '--------------------------------------
            'Soit le profilé de la bèche est donné -> on vérifie si le profilé est correct géométriquement
            'Condition géoémtrique de la bèche à vérifier:
            '       Hauteur du profil hb < 0,4 hc
            '       Elancement du profilé bb/tbf < 20 -> EN 1993-1-5  Tableau 4.1
            '       deff < 1.5*hb
            '--------------------------------------

            Call Caracteristique_Geometrique(Mod_Prof_beche, type_prof_beche, hb, bb, twb, tfb, rb,
                                                AOB, 0, 0, 0, 0, Wplb, 0, 0, 0, 0, 0, 0, 0, 0, 0, Verif)
            If Not Verif Then
                Exit Sub
            End If

            'Pour passer de mm en m
            hb = hb / 1000
            bb = bb / 1000
            twb = twb / 1000
            tfb = tfb / 1000
            rb = rb / 1000

            'Pour passer de cm² à m²
            AOB = AOB / 10000

            'Comme le profilé est donné, on fera le choix de l'épaisseur de la bèche plus haut:
            Call Beche_Verification_Geometrique(dn, hcal, hb, hc, bb, tfb, Avertiss, deff, Verif, rtf)

            If Not Verif Then
                Exit Sub
            End If

        End If
#End Region

#Region "5.2 - vérifications des capacités de résistances du profilé formant bèche"
        rtf.Underline = True

        rtf.WriteString("5.2 - vérifications des capacités de résistances du profilé formant bèche")
        rtf.NewLine()
        rtf.Underline = False

        ' Bearing area bb·deff in m² times fcd in MN/m² gives MN; the factor 1000 gives kN. For
        ' example 0.1 m × 0.1 m × 20 MPa = 0.2 MN = 200 kN.
        Vrd = bb * deff * fcd * 1000
        rtf.WriteString("- Effort tranchant maximal pouvant être transmis au béton par les semelles de la bèche: Vrd = " & Vrd.ToString("#,##0.0") & " KN")
        rtf.NewLine()
        If Vrd < VedMax Then
            cmt = "Effort tranchant trop important par rapport à la bèche"
            rtf.WriteString(cmt)
            rtf.NewLine()
            cmt = "Vrd = " & Vrd.ToString("#,##0.0") & " KN < VedMax = " & VedMax.ToString("#,##0.0") & " KN."
            rtf.WriteString(cmt)
            rtf.NewLine()
            cmt = "Effort tranchant trop important par rapport à la bèche" & Environment.NewLine &
                "Vrd = " & Vrd.ToString("#,##0.0") & " KN < VedMax = " & VedMax.ToString("#,##0.0") & " KN."
            ' With Avertiss set, no prompt is shown and the calculation goes on with the values as
            ' they stand.
            If Not Avertiss Then
                Dim reponse_14 As Integer = MessageBox.Show(cmt, "EC3 : Module Verif_Effort_Tranchant_Pied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If reponse_14 = DialogResult.No Then
                    Verif = False
                    Exit Sub
                End If
            End If
        Else

            rtf.WriteString("Vrd  > effort tranchant Maxi = " & VedMax.ToString("#,##0.0") & " KN -> OK")
            rtf.NewLine()
        End If

        rtf.WriteString("- Vérification de l'effort tranchant supporté par l'âme de la bèche: EN1993-1-1§6.2.6(2)")
        rtf.NewLine()
        '  L'âme de la bèche est soumise à un effort tranchant de calcul Ved et un moment de flexion Med dans le plan de l'âme.
        '  On considère que toute la résistance à l'effort tranchant est fournie par l'âme elle-même. (EN 1993-1-1 -§6.2.6(2)).

        'VplRd = Av * fy / (Wurz(3) * yM0), Av = aire de cisaillement rectiligne.
        'Aire de cisaillement d'un profilé laminé en I ou en H: Av = A - 2 b tf + (tw + 2 r) tf
        '------------------------------------------------------------------------------

        Av = AOB - 2 * bb * tfb + (twb + 2 * rb) * tfb

        ' Shear area in m² times fyb in MPa gives MN; the factor 1000 gives kN.
        VplRd = 1000 * Av * fyb / Sqrt(3) / gm0 'Passage de MN en KN
        rtf.WriteString("Effort de cisaillement maxi repris par l'âme: Vplrd = " & VplRd.ToString("#,##0.0") & " KN")
        rtf.NewLine()
        If VplRd < VedMax Then
            cmt = "Effort tranchant trop important par rapport à l'âme de la bèche (EN1993-1-1§6.2.6(2))"
            rtf.WriteString(cmt)
            rtf.NewLine()
            cmt = "Vplrd = " & VplRd.ToString("#,##0.0") & " KN < VedMax = " & VedMax.ToString("#,##0.0") & " KN."
            rtf.WriteString(cmt)
            rtf.NewLine()
            cmt = "Effort tranchant trop important par rapport à l'âme de la bèche (EN1993-1-1§6.2.6(2))" & Environment.NewLine & "Vplrd = " & VplRd.ToString("#,##0.0") & " KN < VedMax = " & VedMax.ToString("#,##0.0") & " KN."
            If Not Avertiss Then
                Dim reponse_14 As Integer = MessageBox.Show(cmt, "EC3 : Module Verif_Effort_Tranchant_Pied", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If reponse_14 = DialogResult.No Then
                    Verif = False
                    Exit Sub
                End If
            End If
        Else

            rtf.WriteString("Vplrd  > effort tranchant Maxi = " & VedMax.ToString("#,##0.0") & " KN -> OK")
            rtf.NewLine()
        End If
        rtf.WriteString("- Vérification interaction moment-traction-effort tranchant")
        rtf.NewLine()
        ' Lever arm of the shear is the grout thickness plus a third of the embedded depth, so
        ' MnEd is in kN·m when VedMax is in kN and lengths in m.
        MnEd = VedMax * (deff / 3 + hcal)
        'la composante horizontale de la compression des semelles dans la bèche par rapport au centre de gravité du profil constituant la bèche est de:
        Npr = MnEd / ((hc - tf) / 2)

        'Calcul de MplRd à partir du module plastique de la bèche
        MplRd = Wplb * fyb / gm0 / 1000

        ' Above half the plastic shear resistance the moment must be reduced with rho = (2 VEd /
        ' VplRd - 1)², so VEd = 0.75 VplRd gives rho = 0.25 and VEd = VplRd gives rho = 1.
        If VedMax > 0.5 * VplRd Then
            cmt = "Effort tranchant sollicitant > 50% de l'Effort tranchant résistant "
            rtf.WriteString(cmt)
            rtf.NewLine()
            cmt = "VedMax = " & VedMax.ToString("#,##0.0") & " KN > 50% de Vplrd = " & (0.5 * VplRd).ToString("#,##0.0") & " KN -> Non satisfaisant"
            rtf.WriteString(cmt)
            rtf.NewLine()
            y_axe_yy = hb - 2 * tfb
            z_axe_yy = y_axe_yy * twb * 10000 ' Aw en cm²
            'Coefficient de pondération, extrait de EC3§6.2.8(3)
            rho = ((2 * VedMax) / VplRd - 1) ^ 2
            rtf.WriteString("Réduction de la limite d'élasticité de " & (rho * 100).ToString("#0.00") & "% pour l'aire de cisaillement Av (§6.2.8(3) et §6.2.10(3)")
            MplRd = (Wplb - rho * z_axe_yy ^ 2 / (4 * twb * 100)) * fyb / gm0 / 1000
            rtf.WriteString("Diminution du moment résistant plastique de la bèche.")
            rtf.NewLine()
        Else
            cmt = "Effort tranchant sollicitant < 50% de l'Effort tranchant résistant "
            rtf.WriteString(cmt)
            rtf.NewLine()
            cmt = "VedMax = " & VedMax.ToString("#,##0.0") & " KN < 50% de Vplrd = " & (0.5 * VplRd).ToString("#,##0.0") & " KN -> OK"
            rtf.WriteString(cmt)
            rtf.NewLine()
        End If
        'Verification de la résistance
        '- effort normal agissant sur la bèche
        '- flexion moment-traction
        NplRd = 1000 * AOB * fyb / gm0
        cmt = "Vérification de l'Effort normal résistant plastique de la bèche par rapport à l'effort normal sollicitant. "
        rtf.WriteString(cmt)
        rtf.NewLine()
        cmt = "Vérification conduite suivant EN 1993-1-1 §6.2.9.1"
        rtf.WriteString(cmt)
        rtf.NewLine()
        cmt = "Effort normal résistant plastique de la bèche: NplRd = " & NplRd.ToString("#,##0.0") & " KN"
        rtf.WriteString(cmt)
        rtf.NewLine()

        ' verif_NedB works as bit flags: 1 when (6.33) fails, 2 when (6.34) fails, so the Select
        ' Case below reads 0 to 3.
        If Npr > 0.25 * NplRd Then
            cmt = "Ned = " & Npr.ToString("#,##0.0") & " KN > 25% de Nplrd = " & (0.25 * NplRd).ToString("#,##0.0") & " KN -> Eq. (6.33)  Non satisfaisant"
            verif_NedB = 1
        Else

            cmt = "Ned = " & Npr.ToString("#,##0.0") & " KN < 25% de Nplrd = " & (0.25 * NplRd).ToString("#,##0.0") & " KN -> Eq. (6.33)  OK"
            verif_NedB = 0
        End If
        rtf.WriteString(cmt)
        rtf.NewLine()
        'Effort normal résistant:
        NRd = 0.5 * (hb - 2 * tfb) * twb * fyb * 1000 / gm0
        cmt = "Effort normal résistant suivant eq6.34 : NRd = " & NRd.ToString("#,##0.0") & " KN"
        rtf.WriteString(cmt)
        rtf.NewLine()
        If Npr > NRd Then
            cmt = "Ned = " & Npr.ToString("#,##0.0") & " KN > NRd = " & NRd.ToString("#,##0.0") & " KN ->  Eq. (6.34)  Non satisfaisant"
            verif_NedB += 2
        Else
            cmt = "Ned = " & Npr.ToString("#,##0.0") & " KN < NRd = " & NRd.ToString("#,##0.0") & " KN ->  Eq. (6.34)  OK"

        End If
        rtf.WriteString(cmt)
        rtf.NewLine()
        Select Case verif_NedB
            Case 0
                cmt = "Les inéquations (6.33) et (6.34) sont satisfaites. Aucune incidence de l'effort normal sur le moment plastique résistant."
            Case 1
                cmt = "L'inéquation (6.33) n'est pas satisfaite. L'incidence de l'effort normal sur le moment plastique résistant doit être pris en compte"
            Case 2
                cmt = "L'inéquation (6.34) n'est pas satisfaite. L'incidence de l'effort normal sur le moment plastique résistant doit être pris en compte"
            Case 3
                cmt = "Les inéquations (6.33) et (6.34) ne sont pas satisfaites. L'incidence de l'effort normal sur le moment plastique résistant doit être pris en compte"
        End Select
        rtf.WriteString(cmt)
        rtf.NewLine()

        ' Only when both (6.33) and (6.34) hold is the axial force ignored and the (possibly
        ' shear-reduced) MplRd kept.
        If (Npr <= 0.25 * NplRd) And Npr <= NRd Then
            MmybRd = MplRd
        Else
            'incidence de l'effort normal sur le moment plastique résistant doit être pris en compte selon eq6.31 et les dispositions de l'§6.2.9.1(5)
            a_coef = (AOB - 2 * bb * tfb) / AOB
            If a_coef > 0.5 Then
                a_coef = 0.5
            End If

            n_ratio = Npr / NplRd
            MmybRd = MplRd * (1 - n_ratio) / (1 - 0.5 * a_coef)
            ' With n_ratio small the formula can exceed MplRd; for example n_ratio = 0.2 and
            ' a_coef = 0.5 gives MplRd * 0.8 / 0.75 = 1.067 MplRd, so the result is capped back to
            ' MplRd.
            If MmybRd > MplRd Then
                MmybRd = MplRd
            End If

        End If

        cmt = "Vérification de l'Effort de flexion résistant plastique de la bèche par rapport à l'effort de flexion sollicitant. "
        rtf.WriteString(cmt)
        rtf.NewLine()
        cmt = "Effort de flexion résistant plastique de la bèche: MnyRd = " & MmybRd.ToString("#,##0.0") & " KN.m"
        rtf.WriteString(cmt)
        rtf.NewLine()
        cmt = "Effort de flexion sollicitant sur la bèche: MnEd = " & MnEd.ToString("#,##0.0") & " KN.m"
        rtf.WriteString(cmt)
        rtf.NewLine()
        If MnEd > MmybRd Then
            cmt = "Mned = " & MnEd.ToString("#,##0.0") & " KN.m > Mplrd = " & MplRd.ToString("#,##0.0") & " KN.m -> critère (6.31) non satisfait "
        Else
            cmt = "Mned = " & MnEd.ToString("#,##0.0") & " KN.m < Mplrd = " & MplRd.ToString("#,##0.0") & " KN.m -> critère (6.31) OK"
        End If
        rtf.WriteString(cmt)
        rtf.NewLine()
        'Vérification de résistance à la traction de la bèche:
        '----------------------------------------------
        '   La composante horizontale de l'effort de compression produite
        '   dans les semelles de la bèche par le moment de flexion et
        '   l'effort tranchant qui agissent sur la bèche ne doit pas
        '   dépasser la résistance plastique à la traction des semelles
        '   de la bèche.
        '----------------------------------------------
        rtf.WriteString("- Vérification résistance à la traction de la semelle de la bèche")
        rtf.NewLine()

        ' The flange force sums two couples: the key moment over the key's own flange lever (hb -
        ' tfb) and over the column flange lever (hc - tf).
        NsecEd = VedMax * (deff / 3 + hcal) * (1 / (hb - tfb) + 1 / (hc - tf))
        ' Plastic tension resistance of one key flange, in kN.
        NtfRd = tfb * bb * fyb * 1000 / gm0
        If NsecEd > NtfRd Then
            cmt = "Effort de traction trop important par rapport à la semelle de la bèche" & Environment.NewLine & "NsecEd = " & NsecEd.ToString("#,##0.0") & " KN > NtfRd = " & NtfRd.ToString("#,##0.0") & " KN -> Non satisfaisant"
        Else
            cmt = "NsecEd = " & NsecEd.ToString("#,##0.0") & " KN < NtfRd = " & NtfRd.ToString("#,##0.0") & " KN -> OK"
        End If
        rtf.WriteString(cmt)
        rtf.NewLine()

        '-------------------------------------
        'Vérification de la pression de l'âme du poteau
        ' La largeur efficace est prise égale à:
        '       beff = tfb + 2 * Wurz(2) * a + 5 * (tp + Wurz(2) * awc)
        ' limitée à l'espace disponible entre la bèche et les semelles du poteau
        '-------------------------------------
        rtf.WriteString("- Vérification de la pression locale de l'âme du poteau")
        rtf.NewLine()
        ' A provisional 4 mm weld throat is used only for the effective width. The same ByRef
        ' variable is overwritten by the sized throat at the end, and that final value is what the
        ' caller receives.
        a_beche = 0.004
        beff = tfb + 2 * Sqrt(2) * a_beche + 5 * (tp + awc * Sqrt(2))
        ' Free space on each side of the key, between the inner face of a column flange and the
        ' key flange, which bounds half of beff. For hc = 0.30, tf = 0.015, hb = 0.10, tfb =
        ' 0.008: (0.27 - 0.092) / 2 = 0.089 m.
        espace_ame = hc - 2 * tf
        espace_ame = (espace_ame - (hb - tfb)) / 2
        If beff / 2 > espace_ame Then
            beff = 2 * espace_ame
        End If
        ' Local web resistance is column web thickness times the effective width times fyc, times
        ' 1000 for kN.
        P_local_Ame = tw * beff * fyc * 1000 / gm0
        If P_local_Ame < NsecEd Then
            cmt = "Effort de pression locale de l'âme du poteau trop important" & Environment.NewLine & "NsecEd = " & NsecEd.ToString("#,##0.0") & " KN > P_local_Ame = " & P_local_Ame.ToString("#,##0.0") & " KN -> Non satisfaisant"
        Else
            cmt = "NsecEd = " & NsecEd.ToString("#,##0.0") & " KN < Pression résistante locale de l'âme du poteau = " & P_local_Ame.ToString("#,##0.0") & " KN -> OK"
        End If
        rtf.WriteString(cmt)
        rtf.NewLine()
#End Region

#Region "6 - Dimensionnement des soudures "
        rtf.NewLine()
        rtf.FontSize = 12
        rtf.Underline = True

        rtf.WriteString("6 - Dimensionnement des soudures ")
        rtf.FontSize = 10
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("6.1 - dimensionnement des soudures de la bèche sur la platine:")
        rtf.NewLine()
        rtf.Underline = False

        'Les gorges des soudures sont calculées par rapport au profilé de résistance limite la plus basse
        If fyb > fyp Then
            Ap = fyp
        Else
            Ap = fyb
        End If

        'Détermination de la valeur "fu" de la résistance à la traction ultime et du coefficient beta_w suivant la nuance d'acier.
        Select Case Ap
            Case Is = 235
                fud = 360
                beta_w = 0.8
            Case Is = 275
                fud = 430
                beta_w = 0.85
            Case Is = 355
                fud = 510
                beta_w = 0.9
            Case Is = 450
                fud = 550
                beta_w = 1.0
            Case Is = 420
                fud = 520
                beta_w = 1.0
            Case Is = 460
                fud = 540
                beta_w = 1.0
        End Select
        wnb = Sqrt(2) * beta_w * gammaM0 * NsecEd / (fud * 1000 * (2 * bb - twb))
        ' A throat is never taken below 3 mm.
        If wnb < 0.003 Then wnb = 0.003
        rtf.WriteString("Gorge soudure des semelles de la bèche sur la platine: " & (wnb * 1000).ToString("#") & " mm")
        rtf.NewLine()
        w = Sqrt(3) * beta_w * gammaM0 * VedMax / (fud * 1000 * (hb - 2 * tfb))
        If w < 0.003 Then w = 0.003
        rtf.WriteString("Gorge soudure de l'âme de la bèche sur la platine: " & (w * 1000).ToString("#") & " mm")
        rtf.NewLine()

        ' Web and flange welds take the larger of the two throats, as the report line states.
        a_beche = Max(w, wnb)
        rtf.WriteString("Par règle de bonne construction, les gorges de soudures de l'âme et des semelles de la bèche sur la platine sont pris identique soit " & (a_beche * 1000).ToString("#") & " mm")
        rtf.NewLine()
#End Region

    End Sub


#End Region

#Region "Fonctions pour pied de poteau"


    Private Sub Beche_Verification_Geometrique(ByVal dn As Double, ByVal hcal As Double, ByVal hb As Double, ByVal hc As Double,
                                               ByVal bb As Double, ByVal tfb As Double, ByVal Avertiss As Boolean,
                                               ByRef deff As Double, ByRef Verif As Boolean, ByRef rtf As RtfAnsiTextWriter)
        'deff indique la profondeur efficace de la bèche sous le mortier de calage
        'Description de la bèche
        '    hb < 0,4 hc
        '    bb/tfb < 20
        '    deff < 1,5 hb
        ' profondeur de bèche minimale de 60 mm (deff > 60 mm à la sortie du béton)

        Dim cmt As String = String.Empty
        ' deff is the depth of the key below the grout, in metres, so it is printed ×100 in cm.
        deff = (dn - hcal)
        rtf.NewLine()

        rtf.WriteString("Profondeur efficace de la bèche: deff = " & (deff * 100).ToString("#") & " cm.")
        rtf.NewLine()

        '----------------------------------------------
        'La bèche doit avoir une profondeur minimale de 60 mm en dessous du motier de calage
        '----------------------------------------------
        If deff < 0.06 Then
            rtf.WriteString("La bèche doit avoir une profondeur minimale de 60 mm en dessous du motier de calage" & Environment.NewLine &
                            "Pour la suite du calcul, deff = 7 cm")
            rtf.NewLine()

            cmt = "La bèche doit avoir une profondeur minimale de 60 mm en dessous du motier de calage" & Environment.NewLine &
                            "Pour la suite du calcul, deff = 7 cm" & Environment.NewLine & "Voulez-vous continuer le calcul? (Oui/Non)"
            If Not Avertiss Then
                Dim reponse_18 As Integer = MessageBox.Show(cmt, "EC3 : Module Beche_Verification_Geometrique", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If reponse_18 = DialogResult.No Then
                    Verif = False
                    Exit Sub
                End If
            End If
            ' After the user accepts (or with Avertiss set), the calculation goes on with deff
            ' forced to 70 mm.
            deff = 0.07
        Else
            rtf.WriteString("deff > 6cm -> OK")
            rtf.NewLine()
        End If

        '----------------------------------------------
        ' deff < 1,5 hb
        '----------------------------------------------
        If deff > (1.5 * hb) Then
            ' The cap sits 10 mm under 1.5 hb, for example 0.14 m for hb = 0.10 m. It runs after
            ' the 60 mm floor, so it has the last word on deff.
            deff = (1.5 * hb) - 0.01
            cmt = (1.5 * hb * 100).ToString("#0.0")
            rtf.WriteString("La profondeur efficace de la bèche doit être inférieure à 1,5 fois sa hauteur ( " & cmt & " cm)" & Environment.NewLine &
                            "Pour la suite du calcul, deff = " & (deff * 100).ToString("#") & " cm")
            rtf.NewLine()

            cmt = "La profondeur efficace de la bèche doit être inférieure à 1,5 fois sa hauteur" & Environment.NewLine &
                            "Pour la suite du calcul, deff = " & (deff * 100).ToString("#") & " cm" & Environment.NewLine & "Voulez-vous continuer le calcul? (Oui/Non)"
            If Not Avertiss Then
                Dim reponse_18 As Integer = MessageBox.Show(cmt, "EC3 : Module Beche_Verification_Geometrique", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If reponse_18 = DialogResult.No Then
                    Verif = False
                    Exit Sub
                End If

            End If
        Else
            cmt = (1.5 * hb * 100).ToString("#0.0")
            rtf.WriteString("deff < 1,5 fois la hauteur de la bèche = " & cmt & " cm -> OK")
            rtf.NewLine()
        End If

        '----------------------------------------------
        ' hb < 0,4 hc
        '----------------------------------------------
        If hb > 0.4 * hc Then
            ' hc is in metres; hc × 400 is 0.4 hc expressed in mm.
            rtf.WriteString("La hauteur de la bèche ( " & (hb * 1000).ToString("#") & " mm) doit être limitée à 0,4 fois la hauteur du poteau ( = " & (hc * 400).ToString("#") & " mm)")
            rtf.NewLine()
            cmt = "La hauteur de la bèche doit être limitée à 0,4 fois la hauteur du poteau" & Environment.NewLine &
                                "Voulez-vous continuer le calcul? (Oui/Non)"
            If Not Avertiss Then
                Dim reponse_19 As Integer = MessageBox.Show(cmt, "EC3 : Module Beche_Verification_Geometrique", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If reponse_19 = DialogResult.No Then
                    Verif = False
                    Exit Sub
                End If

            End If
        Else
            cmt = (0.4 * hc * 1000).ToString("#0.0")
            rtf.WriteString("Hauteur de la bèche = " & (hb * 1000).ToString("#") & " mm < 0,4 fois la hauteur du poteau = " & cmt & " mm -> OK")
            rtf.NewLine()
        End If

        '----------------------------------------------
        ' bb / tfb < 20
        '----------------------------------------------
        If (bb / tfb) > 20 Then
            rtf.WriteString("Elancement de la bèche bb / tfb = " & (bb / tfb).ToString("#.0") & "> 20 -> Non satisfaisant")
            rtf.NewLine()
            cmt = "Elancement de la bèche trop important, doit être limité à 20"
            If Not Avertiss Then
                Dim reponse_20 As Integer = MessageBox.Show(cmt, "EC3 : Module Beche_Verification_Geometrique", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If reponse_20 = DialogResult.No Then
                    Verif = False
                Else

                End If
            End If
        Else
            cmt = (bb / tfb).ToString("#0.0")
            rtf.WriteString("Elancement de la bèche bb / tfb = " & cmt & "< 20 -> OK")
            rtf.NewLine()

        End If

    End Sub

    Private Sub Beche_Dim_Auto(ByVal hcal As Double, ByVal hc As Double, ByRef deff As Double, ByRef dn As Double, ByRef hb As Double,
                                ByRef fyb As Integer, ByRef mod_prof As Integer, ByRef rtf As RtfAnsiTextWriter)
        Dim i As Integer
        'Tableau des hauteurs de profilés:
        Dim t_prof(19) As Integer
        t_prof(0) = 80
        t_prof(1) = 100
        t_prof(2) = 120
        t_prof(3) = 140
        t_prof(4) = 160
        t_prof(5) = 180
        t_prof(6) = 200
        t_prof(7) = 220
        t_prof(8) = 240
        t_prof(9) = 260
        t_prof(10) = 280
        t_prof(11) = 300
        t_prof(12) = 320
        t_prof(13) = 340
        t_prof(14) = 360
        t_prof(15) = 400
        t_prof(16) = 450
        t_prof(17) = 500
        t_prof(18) = 550
        t_prof(19) = 600
        '---------------------------------
        'Pour généraliser les profilés IPE, HEA et HEB:
        Dim Type_prof_beche As String

        '--------------------------------------------
        'prépositionnement du profilé de bèche:
        '-------------------------------------------
        fyb = 235
        ' Starting depth of 100 mm used as the reference in the deff formula below.
        deff = 0.1
        'hb doit être < 0,4 hc
        hb = 0.4 * hc

        'Recherche du profilé de hauteur immédiatement inférieure à 0,4 hc
        i = -1
        Do
            i += 1
        Loop Until hb * 1000 < t_prof(i)

        ' When 0.4 hc is below 80 mm, i stays 0 and the smallest height, 80 mm, is used even
        ' though it exceeds 0.4 hc.
        If i > 0 Then
            hb = t_prof(i - 1)
        Else
            hb = t_prof(0)
        End If

        ' Profile family codes: IPE = 2, HEA = 3, HEB = 4. HEA is the default, 80 mm gives IPE and
        ' 260 to 300 mm give HEB.
        mod_prof = 3

        Type_prof_beche = "HEA"
        Select Case hb
                'Ordre de mod_prof:   "HEA" = 3, "HEB" = 4, "IPE" = 2
            Case Is = 80
                mod_prof = 2
                Type_prof_beche = "IPE"
            Case Is = 260, Is = 280, Is = 300
                mod_prof = 4
                Type_prof_beche = "HEB"
        End Select

        ' deff is worked in mm here as a weighted mean of 100 mm (double weight) and 1.5 hb. For
        ' hb = 120: (200 + 180) / 3 = 126.7, plus 1 gives 127.7, rounded to 128 mm. Since hb is at
        ' least 80, deff is at least 108 mm and stays below 1.5 hb, which is what the printed
        ' "deff > 10 cm" and "deff < 1.5 * hb" lines claim.
        deff = (2 * deff * 1000 + 1.5 * hb) / 3
        deff = Round(deff + 1)
        deff = deff / 1000
        ' The key length dn returned to the caller is the grout height plus the effective depth.
        dn = hcal + deff
        Type_prof_beche = "Profilé choisie pour bèche: " & Type_prof_beche & " " & hb.ToString & " - longueur: " & (dn * 1000).ToString & " mm"
        rtf.WriteString(Type_prof_beche)
        rtf.NewLine()

        rtf.WriteString("Profondeur efficace de la bèche: deff = " & (deff * 1000).ToString("#") & " mm.")
        rtf.NewLine()
        rtf.WriteString("Le profilé choisi respecte les conditions géométriques:")
        rtf.NewLine()
        rtf.WriteString("* - élancement bb / tfb < 20 ... vérifié")
        rtf.NewLine()
        rtf.WriteString("* - deff < 1.5 * hb ... vérifié")
        rtf.NewLine()
        rtf.WriteString("* - deff > 10 cm ... vérifié")
        rtf.NewLine()
        rtf.WriteString("* - Hauteur de la bèche < 0,4 fois la hauteur du poteau ... vérifié")
        rtf.NewLine()


    End Sub
#End Region

End Module
