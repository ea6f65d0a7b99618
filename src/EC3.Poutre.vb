Imports System.Math
Imports To_Rtf


Partial Module EC3

#Region "Menu Poutre continue identique"

    ''' <summary>
    ''' Calcul d'une poutre de n travées identiques sous charges réparties identiques sur toutes les
    ''' travées (Ptre), sur le modèle de Panne_flexion : combinaisons ELS et ELU, flèches, résistance
    ''' des sections (EN 1993-1-1 §6.2.5, 6.2.6, 6.2.8) et déversement (§6.3.2).
    ''' Unités : charges daN/ml, moments daN.m (Mcr et MbRd en kN.m), efforts daN, portée m.
    ''' </summary>
    Sub Poutre_flexion(ByRef Verif As Boolean, ByRef rtf As RtfAnsiTextWriter)
        Dim Nind, i As Integer
        Dim kM, kV, kF As Double       'Coefficients de moment (q.L²), d'effort tranchant (q.L) et de flèche (q.L⁴/EI)
        Dim Lieu As String = String.Empty

        With General.Ptre
            ' G, Q et neige sont des charges linéiques (daN/ml) ; le poids propre du profilé (kg/m) s'ajoute à G.
            .Chge.Gtot = .Prof.PP + .Chge.Gautre
            ' Runs before any ψ coefficient is read, since the load summary below and
            ' Combinaisons_Poutre both use ψ0q, ψ2Q and ψ0sn.
            .Chge.ψ0_Altitude()
            ' The working values Sn and Q are reset from Sn_s and Q_s on every run, so the
            ' combinations always start from those stored inputs.
            .Chge.Sn = .Chge.Sn_s
            .Chge.Q = .Chge.Q_s

            ' Coefficients des travées égales toutes chargées (routines de la panne) : 2 appuis travée
            ' isostatique, 3 appuis appui central, 4 appuis et plus premier appui intermédiaire.
            Efforts_Travee(1, 1, .Appui, kM, kV)
            kF = Coef_Fleche(.Appui)
            ' Appui counts the supports. Any value other than 2 or 3, including 4 and above, falls
            ' to the first-intermediate-support wording.
            Select Case .Appui
                Case 2 : Lieu = "à mi-travée"
                Case 3 : Lieu = "sur l'appui intermédiaire"
                Case Else : Lieu = "sur le premier appui intermédiaire"
            End Select

            ' This group stays open through the combinations, deflections and section checks, and
            ' closes just before the lateral-torsional buckling heading.
            rtf.WriteStartGroup()
            rtf.FontSize = 10
            rtf.NewLine()
            rtf.Underline = True
            rtf.WriteString("1 - 4 Charges appliquées")
            rtf.Underline = False
            rtf.NewLine()
            rtf.WriteString("Charges réparties identiques sur toutes les travées (pas de chargement alterné des travées).")
            rtf.NewLine()
            rtf.WriteString("Charge permanente:")
            rtf.NewLine()
            rtf.WriteString(" - G : " & .Chge.Gautre.ToString("#0.00") & " daN/ml + poids propre du profilé " & .Prof.PP.ToString("#0.00") & " daN/ml = " & .Chge.Gtot.ToString("#0.00") & " daN/ml")
            rtf.NewLine()
            rtf.WriteString("Charges variables:")
            rtf.NewLine()
            rtf.WriteString(" - Q - Charge d'exploitation : " & .Chge.Q.ToString("#0.00") & " daN/ml - Coefficient ψ0 : " & .Chge.ψ0q.ToString("#0.00") & " et ψ2 : " & .Chge.ψ2Q.ToString("#0.00"))
            rtf.NewLine()
            ' The 0.01 daN/ml threshold treats a negligible snow load as absent, the same test
            ' Combinaisons_Poutre uses.
            If .Chge.Sn > 0.01 Then
                rtf.WriteString(" - Sn - Neige : " & .Chge.Sn.ToString("#0.00") & " daN/ml - Coefficient ψ0 : " & .Chge.ψ0sn.ToString("#0.00") & If(.Chge.Altitude > 1000, " (altitude > 1000m)", " (altitude < 1000m)"))
            Else
                rtf.WriteString(" - Pas de charge de neige.")
            End If
            rtf.NewLine()

            rtf.NewLine()
            rtf.Underline = True
            rtf.WriteString("Détermination des combinaisons")
            rtf.Underline = False
            rtf.NewLine()

            ' The lists are shared through General, and Combinaisons_Poutre numbers each
            ' combination as Liste.Count + 1 and adds the G-only case only when a list is empty.
            ' Without this clearing, a previous run's combinations would be recounted and looped
            ' over again. Only CarZ and StrZ are refilled here.
            General.CombELS_CarZ.Clear()
            General.CombELS_CarY.Clear()
            General.CombELU_StrZ.Clear()
            General.CombELU_StrY.Clear()
            General.CombEL_AccZ.Clear()
            General.CombEL_AccY.Clear()

            ' With γG = γQ = 1 the ELS list holds characteristic loads. The ELU list uses 1.35 and
            ' 1.5.
            Combinaisons_Poutre("---- Efforts à l'Etat Limite de Service Caractéristiques ----", "ELS", 1, 1, General.CombELS_CarZ, rtf)
            Combinaisons_Poutre("---- Efforts à l'Etat Limite Ultime STR ----", "ELU", 1.35, 1.5, General.CombELU_StrZ, rtf)

            '---------------------------------------------------------------- Flèches
            Ecriture_Titre_Fleches(rtf)
            rtf.WriteString("Flèche maximale de la poutre : w = " & kF.ToString("0.00000") & ".q.L⁴/(E.Iy) - Poutre sur " & .Appui.ToString & " appuis" & If(.Appui = 4, " (ou plus)", "") & ".")
            rtf.NewLine()
            Dim w, w3, Limite_max, Limite_3 As Double
            Dim Cas_Fleche As String = String.Empty
            ' Limites de la clause 7.2.1(1)B de l'Annexe Nationale française de l'EN 1993-1-1 (wmax ; w3).
            Select Case .Fl
                Case 1 : Limite_max = 250 : Limite_3 = 300 : Cas_Fleche = "planchers en général"
                Case 2 : Limite_max = 250 : Limite_3 = 350 : Cas_Fleche = "planchers supportant des cloisons ou revêtements fragiles"
                Case 3 : Limite_max = 400 : Limite_3 = 500 : Cas_Fleche = "planchers supportant des poteaux"
                Case 4 : Limite_max = 250 : Limite_3 = 0 : Cas_Fleche = "cas où la flèche peut nuire à l'aspect du bâtiment"
            End Select
            For i = 1 To General.CombELS_CarZ.Count
                w = Fleche_Travee(General.CombELS_CarZ(i - 1).Charge_Pondere, .L, .Prof.Iyy, .Appui)
                ' Because ELS factors are 1, subtracting Gtot leaves exactly the variable part.
                ' For example, for G + Q with Sn = 0, the load becomes Q alone.
                w3 = Fleche_Travee(General.CombELS_CarZ(i - 1).Charge_Pondere - .Chge.Gtot, .L, .Prof.Iyy, .Appui)
                rtf.WriteString("Combinaison ELS " & i.ToString("#0") & " : flèche totale wmax = " & w.ToString("#0.0") & " mm - flèche sous charges variables w3 = " & w3.ToString("#0.0") & " mm")
                rtf.NewLine()
                ' The check is skipped when Fl is 0, so the zero limits are never used as divisors
                ' in Verification_Fleche_Poutre.
                If .Fl > 0 Then
                    Verification_Fleche_Poutre("wmax", w, Limite_max, .L, i, rtf)
                    If Limite_3 > 0 Then Verification_Fleche_Poutre("w3", w3, Limite_3, .L, i, rtf)
                End If
            Next
            If .Fl = 0 Then
                rtf.WriteString("Vérification de la flèche sans objet.")
            Else
                rtf.WriteString("Limites retenues suivant la clause 7.2.1(1)B de l'Annexe Nationale de l'EN 1993-1-1 (" & Cas_Fleche & ") : wmax ≤ L/" & Limite_max.ToString("#0") & If(Limite_3 > 0, " et w3 ≤ L/" & Limite_3.ToString("#0"), "") & ".")
            End If
            rtf.NewLine()
            rtf.NewLine()

            '---------------------------------------------------------------- ELU
            Nind = 3
            rtf.FontSize = 12
            rtf.Underline = True
            rtf.Bold = True
            rtf.WriteString(Nind.ToString("#0") & " - Vérification des conditions de résistance et d'instabilité à l'Etat Limite Ultime")
            rtf.Bold = False
            rtf.FontSize = 10
            rtf.NewLine()
            rtf.NewLine()
            rtf.WriteString(Nind.ToString("#0") & " - 1  Résistance au voilement par cisaillement")
            rtf.Underline = False
            rtf.NewLine()
            ' ε = √(235/fy). For example, fy = 355 MPa gives ε ≈ 0.814 and a limit of 72ε ≈ 58.6.
            If .Prof.hw / .Prof.tw < 72 * Sqrt(235 / .Prof.fy) Then
                rtf.WriteString("hw/tw = " & (.Prof.hw / .Prof.tw).ToString("#0.0") & " < " & (72 * Sqrt(235 / .Prof.fy)).ToString("#0.0") & " = 72ε (eq. 6.22 du §6.2.6) - Pas de nécessité de raidisseurs intermédiaires.")
            Else
                rtf.WriteString("hw/tw = " & (.Prof.hw / .Prof.tw).ToString("#0.0") & " > " & (72 * Sqrt(235 / .Prof.fy)).ToString("#0.0") & " = 72ε (eq. 6.22 du §6.2.6) - L'âme nécessite des raidisseurs intermédiaires (calcul non implémenté).")
                Aff.msg_Avertiss.Add("Voilement par cisaillement : hw/tw > 72ε")
            End If
            rtf.NewLine()
            rtf.NewLine()

            ' Résistances de la section : plastiques en classe 1 et 2, élastiques en classe 3.
            Dim Wy, McRd, Av, VplRd, MEd, VEd, ρ, MvRd As Double
            ' Classes 1 and 2 use the plastic modulus and class 3 the elastic one. The same Wy is
            ' reused for the buckling checks.
            If .Prof.Classe_Flexyy < 3 Then Wy = .Prof.Wply Else Wy = .Prof.Wely
            ' Wy in cm³ times fy in MPa gives N.m, and the factor 0.1 turns that into daN.m. For
            ' example, 628 cm³ × 235 MPa × 0.1 = 14 758 daN.m before γM0.
            McRd = Wy * .Prof.fy * 0.1 / Steel.ɣm0
            ' A is in cm² while b, tf, tw and r are divided by 100, i.e. they are taken in mm. The
            ' result is the rolled-section shear area A − 2b.tf + (tw + 2r).tf.
            Av = .Prof.A - 2 * .Prof.b * .Prof.tf / 100 + (.Prof.tw + 2 * .Prof.r) * .Prof.tf / 100
            ' Av is never taken below the web area hw.tw.
            If Av < .Prof.hw * .Prof.tw / 100 Then Av = .Prof.hw * .Prof.tw / 100
            ' cm² × MPa = 100 N = 10 daN, hence the factor 10.
            VplRd = Av * .Prof.fy * 10 / Sqrt(3) / Steel.ɣm0

            rtf.Underline = True
            rtf.WriteString(Nind.ToString("#0") & " - 2  Résistance des sections transversales")
            rtf.Underline = False
            rtf.NewLine()
            rtf.WriteString("Moment maximal MEd = " & kM.ToString("0.000") & ".q.L² " & Lieu & " ; effort tranchant maximal VEd = " & kV.ToString("0.000") & ".q.L.")
            rtf.NewLine()
            rtf.WriteString("Mc,Rd = " & If(.Prof.Classe_Flexyy < 3, "Wpl", "Wel") & ".fy/γM0 = " & Wy.ToString("#0.0") & " cm³ x " & .Prof.fy.ToString("#0") & " MPa = " & McRd.ToString("#,##0") & " daN.m (§6.2.5)")
            rtf.NewLine()
            rtf.WriteString("Vpl,Rd = Av.(fy/√3)/γM0 avec Av = " & Av.ToString("#0.00") & " cm² : Vpl,Rd = " & VplRd.ToString("#,##0") & " daN (§6.2.6)")
            rtf.NewLine()
            For i = 1 To General.CombELU_StrZ.Count
                ' Each ELU combination load is turned into MEd and VEd for the actual span and
                ' support count.
                Efforts_Travee(General.CombELU_StrZ(i - 1).Charge_Pondere, .L, .Appui, MEd, VEd)
                rtf.NewLine()
                rtf.Bold = True
                rtf.WriteString("Combinaison ELU n°" & i.ToString("#0"))
                rtf.Bold = False
                rtf.NewLine()
                rtf.WriteString("MEd = " & MEd.ToString("#,##0") & " daN.m ; VEd = " & VEd.ToString("#,##0") & " daN")
                rtf.NewLine()
                rtf.WriteString("VEd/Vpl,Rd = " & (VEd / VplRd).ToString("#0.000") & If(VEd > VplRd, " > 1  - Condition de cisaillement NON vérifiée (eq. 6.17)", " ≤ 1  - Condition de cisaillement vérifiée (eq. 6.17)"))
                rtf.NewLine()
                If VEd > VplRd Then Aff.msg_Avertiss.Add("Combinaison ELU " & i.ToString("#0") & " : VEd/Vpl,Rd = " & (VEd / VplRd).ToString("#0.000") & " > 1")
                ' Reset on every combination so that a reduction computed for an earlier
                ' combination does not carry over.
                MvRd = McRd
                ' Sur appui intermédiaire le moment maximal et l'effort tranchant maximal coïncident (§6.2.8).
                If .Appui > 2 And VEd > 0.5 * VplRd Then
                    ρ = (2 * VEd / VplRd - 1) ^ 2
                    ' (hw.tw)²/(4.tw) is in mm³ with the mm dimensions, and /1000 converts it to
                    ' cm³ so it can be subtracted from Wply. The result is then converted like
                    ' McRd.
                    MvRd = (.Prof.Wply - ρ * (.Prof.hw * .Prof.tw) ^ 2 / (4 * .Prof.tw) / 1000) * .Prof.fy * 0.1 / Steel.ɣm0
                    ' The reduced resistance is capped so it never exceeds the section resistance
                    ' McRd.
                    If MvRd > McRd Then MvRd = McRd
                    rtf.WriteString("VEd > 0.5.Vpl,Rd : ρ = " & ρ.ToString("#0.000") & " - moment résistant réduit My,V,Rd = " & MvRd.ToString("#,##0") & " daN.m (eq. 6.30)")
                ElseIf .Appui > 2 Then
                    rtf.WriteString("VEd ≤ 0.5.Vpl,Rd : pas de réduction du moment résistant (§6.2.8(2))")
                Else
                    rtf.WriteString("Le moment maximal se trouve à mi-travée où l'effort tranchant est nul : pas d'interaction (§6.2.8)")
                End If
                rtf.NewLine()
                ' MvRd equals McRd unless the shear reduction above applied.
                rtf.WriteString("MEd/Mc,Rd = " & (MEd / MvRd).ToString("#0.000") & If(MEd > MvRd, " > 1  - Résistance en flexion NON vérifiée (eq. 6.12)", " ≤ 1  - Résistance en flexion vérifiée (eq. 6.12)"))
                rtf.NewLine()
                If MEd > MvRd Then Aff.msg_Avertiss.Add("Combinaison ELU " & i.ToString("#0") & " : MEd/Mc,Rd = " & (MEd / MvRd).ToString("#0.000") & " > 1")
            Next
            rtf.NewLine()

            '---------------------------------------------------------------- Déversement
            rtf.Underline = True
            rtf.WriteString(Nind.ToString("#0") & " - 3  Résistance au déversement (§6.3.2)")
            rtf.Underline = False
            rtf.NewLine()
            ' From here on, text goes through Ecriture_Texte_Poutre, which opens and closes its
            ' own group for each line.
            rtf.WriteEndGroup()

            Dim Lc, Lcmax, Mcr, ifz, λ1, Izsemel, Asemel, λLT0 As Double
            ' kc = 0,94 (tableau 6.6) et C1 = 1,132, C2 = 0,459 : diagramme parabolique d'une travée
            ' chargée uniformément, charge appliquée sur l'aile supérieure (zg = h/2).
            Const Kc As Double = 0.94
            Const C1 As Double = 1.132
            Const C2 As Double = 0.459
            ' h is in mm, so h/2000 is the half-height h/2 in m, the load position on the top
            ' flange.
            Dim Zg As Double = .Prof.h / 2000
            Select Case .devers
                Case 1
                    Ecriture_Texte_Poutre("Maintien latéral continu de l'aile comprimée : pas de risque de déversement (§6.3.2.1).", rtf)
                Case Else
                    ' With intermediate restraints (devers = 2), the buckling length is the
                    ' spacing L/(n+1); for example, L = 6 m with 2 restraints gives Lc = 2 m.
                    ' Otherwise it is the whole span.
                    Lc = If(.devers = 2, .L / (.devers_Nb + 1), .L)
                    ' A user-given Mcr is taken as already in kN.m and is used for every
                    ' combination.
                    If .Mcr_Choix = 2 Then
                        Mcr = .Mcr
                        Ecriture_Texte_Poutre("Moment critique de déversement donné par l'utilisateur : Mcr = " & Mcr.ToString("#,##0.00") & " kN.m, pour une longueur de déversement Lc = " & Lc.ToString("#0.000") & " m.", rtf)
                    Else
                        ' Mcr = C1.π²EIz/Lc².[√(Iw/Iz + Lc².G.It/(π².E.Iz) + (C2.zg)²) − C2.zg] en kN.m
                        ' (E et G en MPa, Iz et It en cm⁴, Iw en 10³ cm⁶, Lc et zg en m).
                        Mcr = C1 * PI ^ 2 * Steel.Ey * .Prof.Izz * 0.01 / Lc ^ 2 *
                            (Sqrt(.Prof.Iw / .Prof.Izz * 0.1 + Lc ^ 2 * Steel.G * .Prof.It / (PI ^ 2 * Steel.Ey * .Prof.Izz) + (C2 * Zg) ^ 2) - C2 * Zg) / 1000
                        ' Mcr depends only on Lc and the section, not on the load, so it is
                        ' computed once before the combination loop.
                        Ecriture_Texte_Poutre("Moment critique de déversement élastique calculé suivant l'annexe nationale française (diagramme de moment d'une travée sur appuis simples, valeur sécuritaire pour les travées continues) :", rtf)
                        Tableau_Mcr_Barre(Lc, C1, C2, Zg, Mcr, 1, 0, 0, rtf)
                    End If
                    ' MEd is recomputed here because the earlier section loop left only the last
                    ' combination's values in MEd and VEd.
                    For i = 1 To General.CombELU_StrZ.Count
                        Efforts_Travee(General.CombELU_StrZ(i - 1).Charge_Pondere, .L, .Appui, MEd, VEd)
                        Ecriture_Texte_Poutre("Combinaison ELU n°" & i.ToString("#0") & " : MEd = " & MEd.ToString("#,##0") & " daN.m", rtf)
                        If .devers = 2 Then
                            ' Espacement des maintiens ponctuels comparé à la longueur Lc maximale du §6.3.2.4.
                            Ifz_λLT0(.Prof.Izz, .Prof.b, .Prof.hw, .Prof.tw, .Prof.A, .Prof.h, Izsemel, Asemel, λLT0)
                            ' This call receives MEd, so the allowable length Lcmax is reworked
                            ' for each combination and compared with the actual spacing.
                            Longueur_Deversement_Barre_avec_PointsdeMaintien(Wy, Asemel, Izsemel, .Prof.fy, λLT0, MEd, Kc, ifz, λ1, Lcmax, rtf)
                            If Lc <= Lcmax Then
                                Ecriture_Texte_Poutre("Espacement des maintiens L/(n+1) = " & Lc.ToString("#0.000") & " m ≤ Lc = " & Lcmax.ToString("#0.000") & " m : pas de vérification au déversement nécessaire.", rtf)
                                ' Skips the buckling resistance check for this combination only;
                                ' the other combinations are still tested.
                                Continue For
                            End If
                            Ecriture_Texte_Poutre("Espacement des maintiens L/(n+1) = " & Lc.ToString("#0.000") & " m > Lc = " & Lcmax.ToString("#0.000") & " m : vérification au déversement entre points de maintien.", rtf)
                        End If
                        ' Reached for devers values other than 1 and 2 in every case, and for
                        ' devers = 2 only when the spacing exceeds Lcmax. It always uses the
                        ' single Mcr found above.
                        Deversement_λLT_MbRd(Wy, .Prof.fy, .Prof.b, .Prof.h, MEd, Kc, Mcr, rtf)
                    Next
            End Select
        End With

        ' Writes the messages added to Aff.msg_Avertiss during this run, under section Nind.
        Ecriture_Avertissements(Nind, rtf)
    End Sub

    ''' <summary>
    ''' Combinaisons d'un état limite ajoutées à Liste, charges vers le bas positives : γG.G + γQ.Q
    ''' (+ γQ.ψ0sn.Sn), γG.G + γQ.Sn (+ γQ.ψ0.Q), ou γG.G seule sans charge variable. ELS
    ''' caractéristique : γG = γQ = 1 ; ELU STR : γG = 1.35 et γQ = 1.5 (écrits devant G, Q et Sn).
    ''' </summary>
    Private Sub Combinaisons_Poutre(Titre As String, Etat As String, γG As Double, γQ As Double, Liste As List(Of ClsCombinaison), ByRef rtf As RtfAnsiTextWriter)
        Dim CombE As ClsCombinaison
        ' A factor of 1 prints nothing, so ELS labels read "G + Q". The invariant culture prints
        ' 1.35 with a dot whatever the system locale.
        Dim sG As String = If(γG = 1, "", γG.ToString(Globalization.CultureInfo.InvariantCulture))
        Dim sQ As String = If(γQ = 1, "", γQ.ToString(Globalization.CultureInfo.InvariantCulture))
        rtf.Italic = True
        rtf.WriteString(Titre)
        rtf.Italic = False
        rtf.NewLine()
        With General.Ptre.Chge
            ' Q leads this combination and snow joins it reduced by ψ0sn. The next block swaps the
            ' roles.
            If .Q > 0.01 Then
                CombE = New ClsCombinaison
                ' For example, at ELU with Gtot = 50, Q = 150 and Sn = 0, the load is 1.35×50 +
                ' 1.5×150 = 292.5 daN/ml.
                CombE.Charge_Pondere = γG * .Gtot + γQ * .Q + γQ * .ψ0sn * .Sn
                Ecriture_Combinaison_Poutre("Combinaison " & Etat & " " & (Liste.Count + 1).ToString("#0") & " : " & sG & "G + " & sQ & "Q" & If(.Sn > 0.01, " + " & sQ & "ψ0sn.Sn", ""), CombE, rtf)
                Liste.Add(CombE)
            End If
            If .Sn > 0.01 Then
                CombE = New ClsCombinaison
                CombE.Charge_Pondere = γG * .Gtot + γQ * .Sn + γQ * .ψ0q * .Q
                Ecriture_Combinaison_Poutre("Combinaison " & Etat & " " & (Liste.Count + 1).ToString("#0") & " : " & sG & "G + " & sQ & "Sn" & If(.Q > 0.01, " + " & sQ & "ψ0.Q", ""), CombE, rtf)
                Liste.Add(CombE)
            End If
            ' The G-only case is added only when neither variable load passed the 0.01 threshold.
            ' This relies on the caller having cleared the list.
            If Liste.Count = 0 Then
                CombE = New ClsCombinaison
                CombE.Charge_Pondere = γG * .Gtot
                ' Numbered 1 directly, which holds because the list is empty at this point.
                Ecriture_Combinaison_Poutre("Combinaison " & Etat & " 1 : " & sG & "G", CombE, rtf)
                Liste.Add(CombE)
            End If
        End With
        rtf.NewLine()
    End Sub

    ''' <summary>
    ''' Flèche w (mm) de la combinaison ELS n°i comparée à L/Limite (L en m) ; Nom : wmax ou w3.
    ''' </summary>
    Private Sub Verification_Fleche_Poutre(Nom As String, w As Double, Limite As Double, L As Double, i As Integer, ByRef rtf As RtfAnsiTextWriter)
        ' L is in m and w in mm, hence the ×1000. For example, L = 6 m with a limit of 250 allows
        ' 24 mm.
        If w > L * 1000 / Limite Then
            rtf.WriteString("   " & Nom & " > L/" & Limite.ToString("#0") & " = " & (L * 1000 / Limite).ToString("#0.0") & " mm - Flèche NON vérifiée")
            ' Each exceeded limit is also queued for the end-of-report warnings.
            Aff.msg_Avertiss.Add("Flèche ELS " & i.ToString("#0") & " : " & Nom & " = " & w.ToString("#0.0") & " mm > L/" & Limite.ToString("#0") & " = " & (L * 1000 / Limite).ToString("#0.0") & " mm")
        Else
            rtf.WriteString("   " & Nom & " ≤ L/" & Limite.ToString("#0") & " = " & (L * 1000 / Limite).ToString("#0.0") & " mm - Flèche vérifiée")
        End If
        rtf.NewLine()
    End Sub

    ''' <summary>
    ''' Prints the combination label in bold, then its factored distributed load in daN/ml.
    ''' </summary>
    Private Sub Ecriture_Combinaison_Poutre(Titre As String, CombE As ClsCombinaison, ByRef rtf As RtfAnsiTextWriter)
        rtf.Bold = True
        rtf.WriteString(Titre)
        rtf.Bold = False
        rtf.NewLine()
        rtf.WriteString("...Charge répartie : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
        rtf.NewLine()
    End Sub

    ''' <summary>
    ''' Wrapping the text in its own group at size 10 keeps its formatting from leaking into the
    ''' text that follows.
    ''' </summary>
    Private Sub Ecriture_Texte_Poutre(Texte As String, ByRef rtf As RtfAnsiTextWriter)
        rtf.WriteStartGroup()
        rtf.FontSize = 10
        rtf.WriteString(Texte)
        rtf.NewLine()
        rtf.WriteEndGroup()
    End Sub
#End Region

End Module
