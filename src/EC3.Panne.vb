Imports System.Math
Imports To_Rtf

Partial Module EC3

#Region "Menu 1 Panne - flèches, vérifications ELU, liernes"

    ' Unités : charges linéiques en daN/ml, efforts en daN, moments en daN.m (Mcr en kN.m),
    ' portées en m, dimensions en mm, inerties en cm4 (Iw en 10³ cm6), E et G en MPa.
    ' Les travées continues sont supposées égales et toutes chargées.

    ''' <summary>
    ''' Coefficient k de la flèche maximale k.q.L^4/(E.I) d'une poutre à travées égales toutes
    ''' chargées : 2 appuis 5/384, 3 appuis 1/185 (0.00541), 4 appuis ou plus 0.0069 (travée de rive).
    ''' </summary>
    Function Coef_Fleche(ByVal Nappui As Integer) As Double
        Select Case Nappui
            Case Is <= 2 : Return 5 / 384
            Case 3 : Return 0.00541
            Case Else : Return 0.0069
        End Select
    End Function

    ''' <summary>
    ''' Flèche en mm d'une travée sous q (daN/ml), portée L (m), inertie I (cm4) :
    ''' 0.01 N/mm par daN/ml, 10^12 mm4 par m4, 10^4 mm4 par cm4.
    ''' </summary>
    Function Fleche_Travee(ByVal q As Double, ByVal L As Double, ByVal I As Double, ByVal Nappui As Integer) As Double
        Return Coef_Fleche(Nappui) * q * L ^ 4 * 1000000.0 / (Steel.Ey * I)
    End Function

    ''' <summary>
    ''' Moment maximal M (daN.m) et effort tranchant maximal V (daN) sous q (daN/ml), portée L (m) :
    ''' 2 appuis qL²/8 et qL/2 ; 3 appuis qL²/8 et 0.625qL à l'appui central ; 4 appuis ou plus
    ''' 0.107qL² et 0.607qL au premier appui intermédiaire, enveloppe de la classe (0.100qL² pour
    ''' 4 appuis, 0.1071qL² pour 5, 0.1053qL² pour 6, 0.1058qL² pour 7).
    ''' </summary>
    Sub Efforts_Travee(ByVal q As Double, ByVal L As Double, ByVal Nappui As Integer, ByRef M As Double, ByRef V As Double)
        Select Case Nappui
            Case Is <= 2
                M = q * L ^ 2 / 8 : V = q * L / 2
            Case 3
                M = q * L ^ 2 / 8 : V = 0.625 * q * L
            Case Else
                M = 0.107 * q * L ^ 2 : V = 0.607 * q * L
        End Select
    End Sub

    ''' <summary>
    ''' Axe faible de la panne : les liernes sont des appuis. Sans lierne, la portée et les appuis
    ''' sont ceux de l'axe fort ; 1 lierne : 2 travées de L/2 (3 appuis) ; 2 liernes : 3 travées de L/3.
    ''' </summary>
    Private Sub Travee_Axe_Faible(ByRef Ly As Double, ByRef Nappui_y As Integer)
        With Pan
            If .lierne > 0 Then
                Ly = .L / (.lierne + 1) : Nappui_y = .lierne + 2
            Else
                Ly = .L : Nappui_y = .Appui
            End If
        End With
    End Sub

    ''' <summary>
    ''' Flèches ELS de la panne pour chaque combinaison de CombELS_CarZ/Y (les combinaisons
    ''' neutralisées à 0 sont sautées), totales et sous charges variables (sans G), comparées à L/200
    ''' et L/250 ; un dépassement ajoute une ligne dans Aff.msg_Avertiss.
    ''' </summary>
    Private Sub Fleche(ByRef rtf As RtfAnsiTextWriter)
        Dim Ly As Double
        Dim Nappui_y, n As Integer
        Dim qz, qy, wz, wy, w, wzv, wyv, wv, Lim_tot, Lim_var As Double
        Dim Nom_Comb As String

        Travee_Axe_Faible(Ly, Nappui_y)
        With Pan
            Lim_tot = .L / 200 * 1000
            Lim_var = .L / 250 * 1000

            rtf.WriteStartGroup()
            rtf.FontSize = 12
            rtf.FontSize = 10
            rtf.NewLine()
            rtf.WriteString("Flèche suivant l'axe fort : wz = k.qz.L^4 / (E.Iyy) - portée L = " & .L.ToString("#0.000") & " m, panne sur " & .Appui.ToString & " appuis, k = " & Coef_Fleche(.Appui).ToString("#0.00000"))
            rtf.NewLine()
            If .Pente > 0.0001 Then
                rtf.WriteString("Flèche suivant l'axe faible : wy = k.qy.Ly^4 / (E.Izz) - portée Ly = " & Ly.ToString("#0.000") & " m")
                If .lierne > 0 Then rtf.WriteString(" entre liernes")
                rtf.WriteString(", " & Nappui_y.ToString & " appuis, k = " & Coef_Fleche(Nappui_y).ToString("#0.00000"))
                rtf.NewLine()
            End If
            rtf.WriteString("E = " & Steel.Ey.ToString("#0") & " MPa - Iyy = " & .Prof.Iyy.ToString("#,##0.00") & " cm4 - Izz = " & .Prof.Izz.ToString("#,##0.00") & " cm4.")
            rtf.NewLine()
            rtf.WriteString("Flèche sous charges variables : charges de la combinaison diminuées de G (G.cos α suivant l'axe fort et G.sin α suivant l'axe faible).")
            rtf.NewLine()

            n = 0
            For k As Integer = 1 To General.CombELS_CarZ.Count
                qz = General.CombELS_CarZ(k - 1).Charge_Pondere
                qy = General.CombELS_CarY(k - 1).Charge_Pondere
                ' Combinaison neutralisée (action absente)
                If Abs(qz) < 0.001 And Abs(qy) < 0.001 Then Continue For
                n = n + 1
                Nom_Comb = "Combinaison ELS " & n.ToString("#0")

                wz = Fleche_Travee(qz, .L, .Prof.Iyy, .Appui)
                wy = Fleche_Travee(qy, Ly, .Prof.Izz, Nappui_y)
                w = Sqrt(wz ^ 2 + wy ^ 2)
                wzv = Fleche_Travee(qz - .Chge.Gtot * Cos(.Pente), .L, .Prof.Iyy, .Appui)
                wyv = Fleche_Travee(qy - .Chge.Gtot * Sin(.Pente), Ly, .Prof.Izz, Nappui_y)
                wv = Sqrt(wzv ^ 2 + wyv ^ 2)

                rtf.NewLine()
                rtf.Bold = True
                rtf.WriteString(Nom_Comb & " : qz = " & qz.ToString("#,##0.0") & " daN/ml - qy = " & qy.ToString("#,##0.0") & " daN/ml")
                rtf.Bold = False
                rtf.NewLine()
                rtf.WriteString("...Charge totale : wz = " & wz.ToString("#0.0") & " mm - wy = " & wy.ToString("#0.0") & " mm - w = √(wz² + wy²) = " & w.ToString("#0.0") & " mm")
                rtf.NewLine()
                rtf.WriteString("...Charges variables : wz = " & wzv.ToString("#0.0") & " mm - wy = " & wyv.ToString("#0.0") & " mm - w = " & wv.ToString("#0.0") & " mm")
                rtf.NewLine()

                Verification_Fleche_Panne(w, Lim_tot, "L/200", "charge totale", Nom_Comb, rtf)
                Verification_Fleche_Panne(wv, Lim_var, "L/250", "charges variables", Nom_Comb & " sous charges variables", rtf)
            Next
            rtf.WriteEndGroup()
        End With
    End Sub

    ''' <summary>
    ''' Flèche w (mm) comparée à la limite Lim (mm) notée Limite (L/200, L/250) ; Cas : charge
    ''' totale ou charges variables ; Nom : combinaison, repris dans l'avertissement.
    ''' </summary>
    Private Sub Verification_Fleche_Panne(w As Double, Lim As Double, Limite As String, Cas As String, Nom As String, ByRef rtf As RtfAnsiTextWriter)
        If w <= Lim Then
            rtf.WriteString("...w = " & w.ToString("#0.0") & " mm ≤ " & Limite & " = " & Lim.ToString("#0.0") & " mm : flèche sous " & Cas & " vérifiée.")
        Else
            rtf.WriteString("...w = " & w.ToString("#0.0") & " mm > " & Limite & " = " & Lim.ToString("#0.0") & " mm : flèche sous " & Cas & " NON vérifiée.")
            Aff.msg_Avertiss.Add("Flèche - " & Nom & " : w = " & w.ToString("#0.0") & " mm > " & Limite & " = " & Lim.ToString("#0.0") & " mm.")
        End If
        rtf.NewLine()
    End Sub

    ''' <summary>
    ''' Toiture plate : efforts suivant l'axe fort seul, résistance de la section, puis déversement
    ''' quand la semelle comprimée n'est pas tenue (soulèvement, ou Pan.Verif_devers False).
    ''' </summary>
    Private Sub Vérification_Panne_Toiture_Plate(ByVal qz As Double, ByRef Verif As Boolean, ByRef rtf As RtfAnsiTextWriter)
        Dim My, Vz, χLT, λ0, λz As Double
        With Pan
            Efforts_Travee(qz, .L, .Appui, My, Vz)
            Ecriture_Efforts_Panne(qz, My, Vz, 0, 0, 0, 0, 0, rtf)
            Verification_Resistance_Panne_Incline(Abs(Vz), 0, 0, Abs(My), 0, .Appui > 2, Verif, rtf)
            If Not Verif Then Exit Sub
            If qz < 0 OrElse Not .Verif_devers Then
                Deversement_Panne(qz, Abs(My), χLT, λ0, λz, rtf)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Toiture inclinée : efforts suivant l'axe fort sur la portée et suivant l'axe faible entre
    ''' liernes, résistance de la section en flexion déviée, puis déversement et interaction de
    ''' l'annexe A de l'EN 1993-1-1 quand la semelle comprimée n'est pas tenue. Icomb : numéro de la
    ''' combinaison ELU, ou 100 + n pour les combinaisons accidentelles.
    ''' </summary>
    Private Sub Vérification_Panne_Toiture_Inclinée(ByVal qz As Double, ByVal qy As Double, ByVal Icomb As Integer, ByRef Verif As Boolean, ByRef rtf As RtfAnsiTextWriter)
        Dim My, Vz, Mz, VyMax, Vy, Ly, χLT, λ0, λz As Double
        Dim Nappui_y As Integer
        With Pan
            Efforts_Travee(qz, .L, .Appui, My, Vz)
            Travee_Axe_Faible(Ly, Nappui_y)
            Efforts_Travee(qy, Ly, Nappui_y, Mz, VyMax)
            ' Effort tranchant yy à l'appui de la panne, au droit de Vz : réaction de rive des
            ' travées entre liernes (0.375.qy.Ly sur 2 travées, 0.4.qy.Ly sur 3 travées).
            Select Case .lierne
                Case 0 : Vy = VyMax
                Case 1 : Vy = 0.375 * qy * Ly
                Case Else : Vy = 0.4 * qy * Ly
            End Select
            Ecriture_Efforts_Panne(qz, My, Vz, qy, Mz, VyMax, Ly, Nappui_y, rtf)
            Verification_Resistance_Panne_Incline(Abs(Vz), Abs(Vy), Abs(VyMax), Abs(My), Abs(Mz), .Appui > 2 OrElse .lierne > 0, Verif, rtf)
            If Not Verif Then Exit Sub
            If qz < 0 OrElse Not .Verif_devers Then
                Deversement_Panne(qz, Abs(My), χLT, λ0, λz, rtf)
                Interaction(1.132, χLT, λ0, λz, Abs(My), Abs(Mz), Icomb, rtf)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Écrit les charges et les efforts de calcul d'une combinaison (Ly = 0 : pas d'axe faible).
    ''' </summary>
    Private Sub Ecriture_Efforts_Panne(qz As Double, My As Double, Vz As Double, qy As Double, Mz As Double, Vy As Double, Ly As Double, Nappui_y As Integer, ByRef rtf As RtfAnsiTextWriter)
        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 10
        Ecriture_Sous_Titre_Panne("Efforts de calcul", rtf)
        rtf.WriteString("Axe fort - panne sur " & Pan.Appui.ToString & " appuis, portée " & Pan.L.ToString("#0.000") & " m : qz = " & qz.ToString("#,##0.0") & " daN/ml - My = " & My.ToString("#,##0.0") & " daN.m - Vz = " & Vz.ToString("#,##0.0") & " daN")
        rtf.NewLine()
        If Ly > 0 Then
            rtf.WriteString("Axe faible - " & Nappui_y.ToString & " appuis, portée " & Ly.ToString("#0.000") & " m : qy = " & qy.ToString("#,##0.0") & " daN/ml - Mz = " & Mz.ToString("#,##0.0") & " daN.m - Vy = " & Vy.ToString("#,##0.0") & " daN")
            rtf.NewLine()
        End If
        rtf.WriteEndGroup()
    End Sub

    ''' <summary>
    ''' Sous-titre d'une vérification de la panne : tabulation, italique souligné, puis retour à la ligne.
    ''' </summary>
    Private Sub Ecriture_Sous_Titre_Panne(Titre As String, ByRef rtf As RtfAnsiTextWriter)
        rtf.InsertTab()
        rtf.Italic = True : rtf.Underline = True
        rtf.WriteString(Titre)
        rtf.Italic = False : rtf.Underline = False
        rtf.NewLine()
    End Sub

    ''' <summary>
    ''' Moment critique de déversement (kN.m) d'une poutre sous charge répartie (Lc en m, Zg en mm) :
    ''' Mcr = C1.π²EIz/Lc².[√(Iw/Iz + Lc².G.It/(π².E.Iz) + (C2.Zg)²) - C2.Zg].
    ''' </summary>
    Private Function Mcr_Panne(C1 As Double, C2 As Double, Lc As Double, Zg As Double) As Double
        With Pan.Prof
            Dim Iz As Double = .Izz * 10000.0               'mm4
            Dim L As Double = Lc * 1000                     'mm
            Dim Ncr As Double = PI ^ 2 * Steel.Ey * Iz / L ^ 2
            Return C1 * Ncr * (Sqrt(.Iw * 1000000000.0 / Iz + L ^ 2 * Steel.G * .It * 10000.0 / (PI ^ 2 * Steel.Ey * Iz) + (C2 * Zg) ^ 2) - C2 * Zg) / 1000000.0
        End With
    End Function

    ''' <summary>
    ''' Déversement de la panne (§6.3.2 de l'EN 1993-1-1) : Mcr calculé (C1 = 1.132, C2 = 0.459,
    ''' charge répartie) ou donné par l'utilisateur, tableau Mcr, MbRd par Deversement_λLT_MbRd
    ''' (kc = 0.94). Rend χLT (modifié, comme MbRd), λ0 (Mcr sous moment uniforme) et λz pour
    ''' l'interaction de l'annexe A.
    ''' </summary>
    Private Sub Deversement_Panne(ByVal qz As Double, ByVal MyEd As Double, ByRef χLT As Double, ByRef λ0 As Double, ByRef λz As Double, ByRef rtf As RtfAnsiTextWriter)
        Const C1 As Double = 1.132
        Const C2 As Double = 0.459
        Const Kc As Double = 0.94
        Dim Lc, Zg, Mcr, Mcr0, Wy, λLT, λLT0, f, φLT, ƒ As Double

        With Pan
            ' lierne_devers n'est vrai qu'avec au moins une lierne (Lecture).
            If .lierne_devers Then Lc = .L / (.lierne + 1) Else Lc = .L
            ' Charge appliquée sur la semelle supérieure : déstabilisante si elle descend
            ' (Zg > 0), stabilisante au soulèvement, la semelle inférieure étant comprimée.
            If qz < 0 Then Zg = -.Prof.h / 2 Else Zg = .Prof.h / 2
            If .Prof.Classe_Flexyy <= 2 Then Wy = .Prof.Wply Else Wy = .Prof.Wely

            rtf.WriteStartGroup()
            rtf.FontSize = 12
            rtf.FontSize = 10
            rtf.NewLine()
            Ecriture_Sous_Titre_Panne("Vérification au déversement (§6.3.2 de l'EN 1993-1-1)", rtf)
            If qz < 0 Then
                rtf.WriteString("Soulèvement : la semelle inférieure comprimée n'est pas maintenue par la couverture.")
            Else
                rtf.WriteString("La semelle supérieure comprimée n'est pas maintenue de manière continue par la couverture.")
            End If
            rtf.NewLine()
            If .lierne_devers Then
                rtf.WriteString("Longueur de déversement entre liernes : Lc = " & Lc.ToString("#0.000") & " m.")
            Else
                rtf.WriteString("Longueur de déversement entre appuis : Lc = " & Lc.ToString("#0.000") & " m.")
            End If
            rtf.NewLine()
            If .Mcr_Choix = 2 Then
                Mcr = .Mcr
                Mcr0 = Mcr / C1
                rtf.WriteString("Moment critique de déversement donné par l'utilisateur : Mcr = " & Mcr.ToString("#,##0.00") & " kN.m.")
            Else
                Mcr = Mcr_Panne(C1, C2, Lc, Zg)
                Mcr0 = Mcr_Panne(1, C2, Lc, 0)
                rtf.WriteString("Moment critique de déversement calculé pour une charge répartie : Mcr = C1.π².E.Iz/Lc².[√(Iw/Iz + Lc².G.It/(π².E.Iz) + (C2.Zg)²) - C2.Zg]")
            End If
            rtf.NewLine()
            rtf.WriteEndGroup()

            Tableau_Mcr_Barre(Lc, C1, C2, Zg / 1000, Mcr, 1, 0, 0, rtf)
            Deversement_λLT_MbRd(Wy, .Prof.fy, .Prof.b, .Prof.h, MyEd, Kc, Mcr, rtf)

            ' χLT modifié, suivant la même règle que Deversement_λLT_MbRd (§6.3.2.3).
            λLT = Sqrt(Wy * 0.001 * .Prof.fy / Mcr)
            λLT0 = 0.2 + 0.1 * .Prof.b / .Prof.h
            If λLT <= λLT0 Then
                χLT = 1
            Else
                f = Max(0, 0.4 - 0.2 * .Prof.b * λLT ^ 2 / .Prof.h)
                φLT = 0.5 * (1 + f * (λLT - λLT0) + λLT ^ 2)
                χLT = Min(1, Min(1 / λLT ^ 2, 1 / (φLT + Sqrt(φLT ^ 2 - λLT ^ 2))))
                ƒ = Min(1, 1 - 0.5 * (1 - Kc) * (1 - 2 * (λLT - 0.8) ^ 2))
                χLT = Min(1, Min(χLT / ƒ, 1 / λLT ^ 2))
            End If
            λ0 = Sqrt(Wy * 0.001 * .Prof.fy / Mcr0)
            ' λz = (Lc/iz)/(93.9ε), iz en cm
            λz = (Lc * 100 / Sqrt(.Prof.Izz / .Prof.A)) / (93.9 * Sqrt(235 / .Prof.fy))
        End With
    End Sub

    ''' <summary>
    ''' Réaction des liernes : plus grande charge ELU (et accidentelle) suivant l'axe faible, panne
    ''' continue sur les liernes (1 lierne : 2 travées, R = 1.25.qy.L/2 ; 2 liernes : 3 travées,
    ''' R = 1.1.qy.L/3). Nind est le numéro du paragraphe de la note.
    ''' </summary>
    Private Sub Calcul_Reaction_Lierne(ByVal Nind As Integer, ByRef rtf As RtfAnsiTextWriter)
        Dim qy, Ly, R As Double
        For Each c As ClsCombinaison In General.CombELU_StrY.Concat(General.CombEL_AccY)
            If Abs(c.Charge_Pondere) > qy Then qy = Abs(c.Charge_Pondere)
        Next
        With Pan
            Ly = .L / (.lierne + 1)
            rtf.WriteStartGroup()
            rtf.NewLine()
            rtf.FontSize = 12
            rtf.Underline = True
            rtf.Bold = True
            rtf.WriteString(Nind.ToString("#0") & " - Effort dans les liernes")
            rtf.Underline = False
            rtf.Bold = False
            rtf.FontSize = 10
            rtf.NewLine()
            rtf.NewLine()
            rtf.WriteString("Charge maximale suivant l'axe faible de la panne à l'ELU : qy = " & qy.ToString("#,##0.0") & " daN/ml")
            rtf.NewLine()
            If .lierne = 1 Then
                R = 1.25 * qy * Ly
                rtf.WriteString("Une lierne à mi-portée : panne continue sur 2 travées de " & Ly.ToString("#0.000") & " m - réaction sur la lierne R = 1.25.qy.L/2 = " & R.ToString("#,##0.0") & " daN par panne.")
            Else
                R = 1.1 * qy * Ly
                rtf.WriteString("Deux liernes aux tiers de la portée : panne continue sur 3 travées de " & Ly.ToString("#0.000") & " m - réaction sur chaque lierne R = 1.1.qy.L/3 = " & R.ToString("#,##0.0") & " daN par panne.")
            End If
            rtf.NewLine()
            rtf.WriteString("L'effort dans la lierne se cumule de panne en panne vers le faîtage : n pannes reprises donnent n.R.")
            rtf.NewLine()
            rtf.WriteEndGroup()
        End With
    End Sub

    ''' <summary>
    ''' Rigidité en cisaillement S (N) d'une tôle nervurée fixée à chaque nervure, EN 1993-1-3
    ''' §10.1.1(10) : S = 1000.√(t³).(50 + 10.∛b_roof).s/hw, t, b_roof, s et hw en mm.
    ''' </summary>
    Public Sub Rigidite_cisaillement(ByVal t As Double, ByVal Broof As Double, ByVal s As Double, ByVal hw As Double, ByRef S_tole As Double, ByRef Verif As Boolean)
        If t <= 0 Or Broof <= 0 Or s <= 0 Or hw <= 0 Then
            MessageBox.Show("Les données t, b_roof, s et hw doivent être strictement positives.",
                            "Calculette Métal - module Rigidité Cisaillement : module Calcul",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Verif = False
            Exit Sub
        End If
        S_tole = 1000 * Sqrt(t ^ 3) * (50 + 10 * Broof ^ (1 / 3)) * s / hw
    End Sub

#End Region

End Module
