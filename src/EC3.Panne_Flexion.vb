' Builds the purlin calculation report. From the shared General.Pan data it derives per-metre
' permanent, snow, wind and maintenance loads and writes them to the RTF writer. It then forms
' serviceability, ultimate and accidental load combinations, each split into a strong-axis part
' (cosine of the slope) and a weak-axis part (sine of the slope). Each combination is stored as
' two ClsCombinaison objects at the same index of a Z list and a Y list in General, and each pair
' of lists is cleared at the start of its section. After the ELS lists are filled, Fleche is
' called and the deflection limits are printed; every ULS and accidental pair then goes to the
' flat-roof or inclined-roof check, depending on the slope. The report ends with the optional
' lierne section and the warnings paragraph, numbered from Nind.
Imports System.Math
Imports To_Rtf


Partial Module EC3

#Region "Menu 1 Panne"

    ''' <summary>
    ''' Calcul d'une panne avec vérification de la flexion-déversement et
    ''' en tenant compte des charges suivant les axes y et z. 
    ''' </summary>
    Sub Panne_flexion(ByRef Verif As Boolean, ByRef rtf As RtfAnsiTextWriter)

        ' Stays True and is only used as the Case label in the two Select blocks below, so those
        ' branches match when the projection flag is True.
        Dim verifOK As Boolean = True
        ' Has two roles. First it counts the combinations printed in each limit-state section;
        ' from the resistance checks onward it holds the current report section number.
        Dim Nind As Integer              'Indice pour la combinaison la plus défavorable
        Dim Espace As String = String.Empty
        ' Every dotted member below refers to the shared purlin object. This method writes
        ' Chge.Gtot, Sn, Sna, Q, Q_H and the Q_H ψ factors, and the later combinations and checks
        ' read them.
        With General.Pan
            Dim Ds, Ts As Double            'Charge de plafond et autres charges permanentes

            'Les charges sont définies pour 1 m²
            'Charges diverses d'origine cumulative

            '    La norme NF P06-001 ne donne pas le montant d'autres charges à prendre en compte. 
            '    L'Annexe Nationale de l'EN 1991-1-1 donne des recommandations quant à ces charges. 
            '    Charge de plafond
            '    Les charges à prendre en compte sont : 5 daN/m2  en cas de plafond fixe 
            '                                           3 daN/m2 en cas de plafond mobile 
            '                                           5 daN/m2 pour les travaux 
            'Ici on retiendra 3 daN/m2 ou 5 daN/m2
            '    Charges de Ventilation.
            '    Suivant la destination des bâtiments, il y a lieu de prévoir un 
            '    système de ventilation (par convection thermique, ventilation mécanique, ou mixte) 
            '    Le projeteur devra prévoir les charges dues à la ventilation. 
            Dim CombE, CombF As ClsCombinaison
            ' The slope is used through Cos and Sin, so it is an angle in radians. Below 0.0001
            ' the ceiling and other permanent loads are taken as given, with no projection.
            If .Pente > 0.0001 Then
                Select Case .Chge.plafProjete
                    Case False
                        Ds = .Chge.Plaf
                    ' When the load is given on the horizontal plan, multiplying by Cos(slope)
                    ' converts it. For example, 5 daN/m² at 10° (0.1745 rad) becomes 5 × 0.985 ≈
                    ' 4.92.
                    Case verifOK    'Charge définie suivant le plan horizontal
                        Ds = .Chge.Plaf * Cos(.Pente)
                End Select

                ' Same rule as for the ceiling load, applied to the other permanent loads. A False
                ' flag keeps the value as entered.
                Select Case .Chge.GautreProjete
                    Case False
                        Ts = .Chge.Gautre
                    Case verifOK    'Charge définie suivant le plan horizontal
                        Ts = .Chge.Gautre * Cos(.Pente)
                End Select
            Else
                Ds = .Chge.Plaf
                Ts = .Chge.Gautre
            End If

            ' Per-m² loads times the purlin spacing Axe give a load per metre run; the profile
            ' self-weight PP is added as is. Couv_Iso scales only the covering term. Example: PP =
            ' 10, Couv = 15, Couv_Iso = 1, Ds = 5, Ts = 0, Axe = 1.5 gives 10 + 20 × 1.5 = 40
            ' daN/ml.
            .Chge.Gtot = .Prof.PP + (.Chge.Couv * .Couv_Iso + Ds + Ts) * .Axe

            'Nb :Le poids propre de la charpente est négligeable s'agissant d'une pente.

            .Chge.ψ0_Altitude()  'Valeurs par défaut

            ' Characteristic and accidental snow per m² are turned into line loads with
            ' Axe·cos(slope) and Couv_Iso. Example: Sn_s = 45, Axe = 1.5, slope 10° gives 45 × 1.5
            ' × 0.985 ≈ 66.5 daN/ml before Couv_Iso.
            .Chge.Sn = .Chge.Sn_s * (.Axe * Cos(.Pente)) * .Couv_Iso
            .Chge.Sna = .Chge.Sna_s * (.Axe * Cos(.Pente)) * .Couv_Iso

            'Dans le cas des séismes, l'EN 1998-1 mentionne qu'il faut prendre en compte au moins 30% des masses horizontales suivant les 3 directions (2.5.3 (4)P)
            .Chge.Q = .Chge.Q_s * .Axe * .Couv_Iso

            ' This group stays open through the load listing, all the combination sections and the
            ' deflection title, and is closed just before Fleche writes its own output.
            rtf.WriteStartGroup()
            ' The font is set to 12 and then straight to 10, so the group body is written at size
            ' 10.
            rtf.FontSize = 12

            rtf.FontSize = 10
            rtf.NewLine()

            rtf.Underline = True
            rtf.WriteString("1 - 4 Charges appliquées")
            rtf.Underline = False
            rtf.NewLine()
            rtf.WriteString("Charge permanente:")
            rtf.NewLine()
            rtf.WriteString(" - G : " & .Chge.Gtot.ToString("#0.00") & " daN/ml")
            rtf.NewLine()
            rtf.WriteString("Charges variables:")
            rtf.NewLine()
            rtf.WriteString(" - Neige  -  ")
            ' Only the altitude label is chosen here; the altitude-dependent ψ values were set by
            ' the ψ0_Altitude call above.
            If .Chge.Altitude > 1000 Then
                rtf.WriteString("Altitude > 1000m")
            Else
                rtf.WriteString("Altitude < 1000m")
            End If

            rtf.NewLine()
            rtf.InsertTab()
            rtf.WriteString("- Sn - Neige caractéristique: " & .Chge.Sn_s.ToString() & " daN/m²")
            rtf.NewLine()

            ' Below 0.01 daN/m² the accidental snow is reported as absent. The accidental section
            ' further down tests Sna_s for exact zero instead.
            If .Chge.Sna_s < 0.01 Then
                rtf.InsertTab()
                rtf.WriteString("- Pas de charge de neige accidentelle.")
                rtf.NewLine()
            Else
                rtf.InsertTab()
                rtf.WriteString("- Sn Acc- Neige accidentelle: " & .Chge.Sna_s.ToString() & " daN/m²")
                rtf.NewLine()
            End If
            rtf.WriteString(" - Vent")
            rtf.NewLine()
            rtf.InsertTab()
            rtf.WriteString("- Wdep  - Dépression : " & .Chge.Wdep.ToString("#0.00") & " daN/m²")
            rtf.NewLine()
            rtf.InsertTab()
            rtf.WriteString("- Wsurp  - Surpression : " & .Chge.Wsurp.ToString("#0.00") & " daN/m²  - Soulèvement de la toiture")
            rtf.NewLine()

            rtf.WriteString(" - Charge d'exploitation pour toiture classée en type H (cf EN 1991-1-1 §6.3.4.2)")
            rtf.NewLine()
            ' Entretien picks the maintenance-load model. Case 1 sets an 80 daN/m² distributed
            ' load, Case 2 sets it to zero, and both set its ψ factors to zero. Any other value,
            ' including 0, leaves Q_H and its ψ factors as they were.
            Select Case .Entretien
                Case 0  'Sans objet
                    rtf.InsertTab()
                    rtf.WriteString("- Sans objet - La toiture fait l'objet d'un autre classement.")
                    rtf.NewLine()
                Case 1 'Toiture type H'
                    rtf.InsertTab()
                    rtf.WriteString("- Toiture de pente inférieure à 15% recevant une étanchéité: qk = 0.8kN/m² sur 10 m² et Qk = 1.5kN")
                    rtf.NewLine()
                    .Chge.Q_H = 80
                    .Chge.Q_Hψ0 = 0.0
                    .Chge.Q_Hψ2 = 0.0

                    rtf.InsertTab()
                    rtf.WriteString("Coefficient partiel ψ0 : " & .Chge.Q_Hψ0.ToString("#0.00") & " et ψ2 : " & .Chge.Q_Hψ2.ToString("#0.00") & " - Suivant AN de l'EN1991-1-1, ces charges ne se cumulent pas avec les charges de neige et vent.")
                    rtf.NewLine()
                Case 2 'Toiture type H'
                    rtf.InsertTab()
                    rtf.WriteString("- Autre technologie de toiture: qk = 0 daN/m² et Qk = 150 daN")
                    rtf.NewLine()
                    .Chge.Q_H = 0
                    .Chge.Q_Hψ0 = 0.0
                    .Chge.Q_Hψ2 = 0.0

                    rtf.InsertTab()
                    rtf.WriteString("- Coefficient partiel ψ0 : " & .Chge.Q_Hψ0.ToString("#0.00") & " et ψ2 : " & .Chge.Q_Hψ2.ToString("#0.00") & " - Suivant AN de l'EN1991-1-1, ces charges ne se cumulent pas avec les charges de neige et vent.")
                    rtf.NewLine()
            End Select

            ' The optional extra variable load is listed only above 0.01 daN/m². The combination
            ' labels below test 0.1, but the load terms always include ψ·Q whatever its size.
            If .Chge.Q_s > 0.01 Then
                rtf.WriteString(" - Autres charges variables : ")
                rtf.NewLine()
                rtf.InsertTab()
                rtf.WriteString("- Q autre : " & .Chge.Q_s.ToString("#0.00") & " daN/m²")
                rtf.NewLine()
                rtf.InsertTab()
                rtf.WriteString("- Coefficient partiel ψ0 : " & .Chge.ψ0q.ToString("#0.00") & " et ψ2 : " & .Chge.ψ2Q.ToString("#0.00"))
                rtf.NewLine()
            End If

            rtf.NewLine()
            rtf.Underline = True

            rtf.WriteString("Détermination des combinaisons")
            rtf.Underline = False
            rtf.NewLine()

            'Détermination du type de combinaison(s) le(s) plus défavorable(s)
            'Les efforts suivant l'axe perpendiculaire au versant sont pris positifs 
            'Les efforts vers le bas (participant à la flexion du plan) sont positifs 

            CombE = New ClsCombinaison
            ' Each combination needs fresh objects, because Add stores the reference. Reusing an
            ' object after adding it would change the entry already in the list.
            CombF = New ClsCombinaison

            'Etat Limite de Service (ELS) de flèches
            General.CombELS_CarZ.Clear()
            ' Both ELS lists are cleared so that repeated runs rebuild them from empty instead of
            ' appending to the previous results.
            General.CombELS_CarY.Clear()
            rtf.Italic = True
            rtf.WriteString("---- Efforts à l'Etat Limite de Service Caractéristiques ----")
            rtf.Italic = False
            rtf.NewLine()
            'Rare cas où les flèches et contraintes sont vérifiées en même temps
            Nind = 0
            'Combinaison ELS 01 :  G+Sn 
            If .Chge.Sn > 0.01 Then
                'Combinaison des actions
                rtf.Bold = True
                rtf.WriteString("Combinaison ELS 1 : G + Sn")
                If .Chge.Wdep > 0.1 Then rtf.WriteString(" + ψ0w.Wdep")
                If .Chge.Q_s > 0.1 Then rtf.WriteString(" + ψ0.Q autre")
                rtf.Bold = False
                rtf.NewLine()
                ' The strong-axis load projects G, Sn and Q with cos(slope). Wind acts normal to
                ' the roof plane, so ψ0w·Wdep·Couv_Iso·Axe is added with no projection, and it has
                ' no weak-axis term.
                CombE.Charge_Pondere = (.Chge.Gtot + .Chge.Sn) * (Cos(.Pente)) + .Chge.ψ0w * .Chge.Wdep * .Couv_Iso * .Axe + .Chge.ψ0q * .Chge.Q * (Cos(.Pente))  'Uniquement l'appui côté pente est envisagé. Pas de soulèvement.
                rtf.WriteString("...Charge suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()

                ' The weak-axis part uses sin(slope) on the gravity loads only. On a flat roof
                ' (slope 0) it is 0.
                CombF.Charge_Pondere = (.Chge.Gtot + .Chge.Sn) * (Sin(.Pente)) + .Chge.ψ0q * .Chge.Q * (Sin(.Pente))
                rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()

                ' Nind goes up only when the combination was actually printed, so the next label
                ' number follows the printed ones.
                Nind = Nind + 1
            Else
                'Neutralisation
                CombE.Charge_Pondere = 0.0
                ' When there is no snow, a zero pair is still added. The ELS lists therefore
                ' always hold the snow case at index 0 and the wind-depression case at index 1,
                ' whether or not they apply.
                CombF.Charge_Pondere = 0.0
            End If
            General.CombELS_CarZ.Add(CombE)
            General.CombELS_CarY.Add(CombF)

            CombE = New ClsCombinaison
            CombF = New ClsCombinaison
            'ELS  02 :  G+Wdep 
            If .Chge.Wdep > 0.01 Then
                rtf.Bold = True
                rtf.WriteString("Combinaison ELS " & (Nind + 1).ToString("#0") & " : G + Wdep")
                If .Chge.Sn > 0.1 Then rtf.WriteString(" + ψ0sn.Sn")
                If .Chge.Q_s > 0.1 Then rtf.WriteString(" + ψ0.Q autre")
                rtf.Bold = False
                rtf.NewLine()
                ' Mirrors ELS 1 with wind as the leading action: Wdep enters in full (normal to
                ' the plane, no projection) and snow is reduced by ψ0sn.
                CombE.Charge_Pondere = (.Chge.Gtot + .Chge.Sn * .Chge.ψ0sn) * (Cos(.Pente)) + .Chge.Wdep * .Couv_Iso * .Axe + .Chge.ψ0q * .Chge.Q * (Cos(.Pente))  'Uniquement l'appui côté pente est envisagé. Pas de soulèvement.
                rtf.WriteString("...Charge suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()

                CombF.Charge_Pondere = (.Chge.Gtot + .Chge.Sn * .Chge.ψ0sn) * (Sin(.Pente)) + .Chge.ψ0q * .Chge.Q * (Sin(.Pente))
                rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()
                Nind = Nind + 1
            Else
                'Neutralisation
                CombE.Charge_Pondere = 0.0
                CombF.Charge_Pondere = 0.0
            End If
            General.CombELS_CarZ.Add(CombE)
            ' Same zero-placeholder rule as for snow, so the wind entry always sits at index 1 of
            ' both ELS lists.
            General.CombELS_CarY.Add(CombF)

            CombE = New ClsCombinaison
            CombF = New ClsCombinaison
            Dim Lbu, I_g, Lbu2, I_g2, Lbu3, I_g3 As Double
            Select Case .Entretien
                Case 1    'toiture type H
                    rtf.Bold = True
                    rtf.WriteString("Combinaison ELS " & (Nind + 1).ToString("#0") & " : G + qk")
                    rtf.Bold = False
                    rtf.NewLine()
                    ' qh is the maintenance load per metre run. L·Axe below is the plan area of
                    ' the strip carried by the purlin, in m².
                    Dim qh As Double = .Chge.Q_H * .Axe
                    ' The branches differ in how long a loaded length is assumed on the span. When
                    ' that length is at least the span, the full qh is used; otherwise a reduced
                    ' equivalent load is computed.
                    If .L * .Axe < 10 Then 'Longueur de recouvrement 2.L minimum de la destinée à recevoir la charge d'exploitation : moins de 10 m²
                        If .L < 2 * .Axe Then
                            CombE.Charge_Pondere = (.Chge.Gtot + qh) * Cos(.Pente)
                            CombF.Charge_Pondere = (.Chge.Gtot + qh) * Sin(.Pente)
                        Else
                            'Configuration par défaut
                            Lbu = 2 * .Axe
                            ' This is the full-span uniform load that gives the same midspan
                            ' deflection, 5wL⁴/384EI, as Q_H spread over a centred length Lbu.
                            ' Example: L = 4, Axe = 1.2, Lbu = 2.4 gives 80 × 2.4 × (512 − 92.16 +
                            ' 13.82) / 1280 ≈ 65.0.
                            I_g = .Chge.Q_H * Lbu * (8 * .L ^ 3 - 4 * .L * Lbu ^ 2 + Lbu ^ 3) / (5 * .L ^ 4)
                            CombE.Charge_Pondere = (.Chge.Gtot + I_g) * Cos(.Pente)
                            CombF.Charge_Pondere = (.Chge.Gtot + I_g) * Sin(.Pente)
                        End If
                    Else
                        'Cas d'un chemin de circulation
                        'Cas intermédiaire
                        If .Axe > 2.236 Then
                            ' 4.472 is twice 2.236, and 2.236 × 4.472 ≈ 10, the 10 m² area
                            ' referred to above. For spacings over 2.236 the loaded width is
                            ' capped at 2.236.
                            qh = .Chge.Q_H * 2.236
                            'Cas simple Lbu=4.472
                            Lbu2 = 4.472
                            If Lbu2 > .L Then
                                CombE.Charge_Pondere = (.Chge.Gtot + qh) * Cos(.Pente)
                                CombF.Charge_Pondere = (.Chge.Gtot + qh) * Sin(.Pente)
                            Else
                                'Configuration par défaut
                                I_g2 = .Chge.Q_H * Lbu2 * (8 * .L ^ 3 - 4 * .L * Lbu2 ^ 2 + Lbu2 ^ 3) / (5 * .L ^ 4)
                                CombE.Charge_Pondere = (.Chge.Gtot + I_g2) * Cos(.Pente)
                                CombF.Charge_Pondere = (.Chge.Gtot + I_g2) * Sin(.Pente)
                            End If
                        Else
                            ' For narrower spacing, the loaded length is twice the spacing. If
                            ' that length exceeds the span, the whole span takes qh.
                            Lbu3 = 2 * .Axe
                            If Lbu3 > .L Then
                                CombE.Charge_Pondere = (.Chge.Gtot + qh) * Cos(.Pente)
                                CombF.Charge_Pondere = (.Chge.Gtot + qh) * Sin(.Pente)
                            Else
                                'Configuration par défaut
                                I_g3 = .Chge.Q_H * Lbu3 * (8 * .L ^ 3 - 4 * .L * Lbu3 ^ 2 + Lbu3 ^ 3) / (5 * .L ^ 4)
                                CombE.Charge_Pondere = (.Chge.Gtot + I_g3) * Cos(.Pente)
                                CombF.Charge_Pondere = (.Chge.Gtot + I_g3) * Sin(.Pente)
                            End If
                        End If
                    End If
                    rtf.WriteString("...Charge suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    General.CombELS_CarZ.Add(CombE)
                    ' The qk case is stored at the next index after the two fixed entries and is
                    ' numbered Nind + 1.
                    General.CombELS_CarY.Add(CombF)

                    CombE = New ClsCombinaison
                    CombF = New ClsCombinaison

                    Nind = Nind + 1
                    rtf.Bold = True
                    rtf.WriteString("Combinaison ELS  " & (Nind + 1).ToString("#0") & " : G + Qk")
                    rtf.Bold = False
                    rtf.NewLine()
                    'Choc suivant l'axe longitudinal
                    CombE.Charge_Pondere = .Chge.Gtot * (Cos(.Pente))
                    rtf.WriteString("...Charge linéaire suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    ' The point load is only printed here: 150 × cos(slope) daN.
                    rtf.WriteString("...Charge ponctuelle suivant l'axe fort de la panne : " & (150 * Cos(.Pente)).ToString("#,##0.0") & " daN")
                    rtf.NewLine()
                    'Choc suivant l'axe transversal
                    CombF.Charge_Pondere = .Chge.Gtot * (Sin(.Pente))
                    rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    rtf.WriteString("...Charge ponctuelle suivant l'axe faible : " & (150 * Sin(.Pente)).ToString("#,##0.0") & " daN")
                    rtf.NewLine()
                    General.CombELS_CarZ.Add(CombE)
                    General.CombELS_CarY.Add(CombF)

                    CombE = New ClsCombinaison
                    CombF = New ClsCombinaison

                    Nind = Nind + 1
                ' Case 2 has no distributed load, so only the point-load combination with G is
                ' produced.
                Case 2 'Chargement 150 daN uniquement : Entretien difficile
                    rtf.Bold = True
                    rtf.WriteString("Combinaison ELS  " & (Nind + 1).ToString("#0") & " : G + Qk")
                    rtf.Bold = False
                    rtf.NewLine()
                    'Choc suivant l'axe longitudinal
                    CombE.Charge_Pondere = .Chge.Gtot * (Cos(.Pente))
                    rtf.WriteString("...Charge linéaire suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    rtf.WriteString("...Charge ponctuelle suivant l'axe fort de la panne : " & (150 * Cos(.Pente)).ToString("#,##0.0") & " daN")
                    rtf.NewLine()
                    'Choc suivant l'axe transversal
                    CombF.Charge_Pondere = .Chge.Gtot * (Sin(.Pente))
                    rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    rtf.WriteString("...Charge ponctuelle suivant l'axe faible : " & (150 * Sin(.Pente)).ToString("#,##0.0") & " daN")
                    rtf.NewLine()
                    General.CombELS_CarZ.Add(CombE)
                    General.CombELS_CarY.Add(CombF)

                    CombE = New ClsCombinaison
                    CombF = New ClsCombinaison

                    Nind = Nind + 1
            End Select
            'Combinaison P :  G + ΣWsurp 
            rtf.Bold = True
            rtf.WriteString("Combinaison ELS " & (Nind + 1).ToString() & " : G + Wsurp ")
            rtf.Bold = False
            rtf.NewLine()
            ' Surpressure is subtracted as a load normal to the roof. Example: Gtot = 40, slope
            ' 10°, Wsurp = 50, Axe = 1.5, Couv_Iso = 1 gives 39.4 − 75 = −35.6, an uplift. A
            ' negative value is the only case stored.
            CombE.Charge_Pondere = .Chge.Gtot * (Cos(.Pente)) - ((.Chge.Wsurp) * .Axe * .Couv_Iso)  'Charge surpression
            If CombE.Charge_Pondere < 0.0 Then     'Soulèvement résultant de la combinaison de la surpression toute négative
                rtf.WriteString("...Charge suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()
                ' The weak axis keeps only G·sin(slope), since the wind term has no component
                ' along the roof plane.
                CombF.Charge_Pondere = .Chge.Gtot * (Sin(.Pente))
                rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()

                General.CombELS_CarZ.Add(CombE)
                General.CombELS_CarY.Add(CombF)

                CombE = New ClsCombinaison
                CombF = New ClsCombinaison
            Else
                ' Without net uplift nothing is added. CombE is then reused by the ULS section,
                ' where its value is overwritten before it is stored.
                rtf.WriteString("- combinaison non significative car aucun soulèvement.")
                rtf.NewLine()
            End If

            rtf.WriteString("Les autres combinaisons ELS ne sont pas significatives.")
            rtf.NewLine()
            rtf.NewLine()

            'Combinaison Etat Limite Ultime STR
            General.CombELU_StrZ.Clear()
            ' Both ULS lists are rebuilt from empty. Unlike ELS, a ULS combination is added only
            ' when it applies, and Nind rises with every add, so the printed number N always
            ' matches position N in the check loop below.
            General.CombELU_StrY.Clear()
            rtf.Italic = True
            rtf.WriteString("---- Efforts à l'Etat Limite Ultime STR ----")
            rtf.Italic = False
            rtf.NewLine()
            'Rare cas où les flèches et contraintes sont vérifiées en même temps
            Nind = 0

            If .Chge.Sn > 0.01 Then
                rtf.Bold = True
                rtf.WriteString("Combinaison ELU " & (Nind + 1).ToString("#0") & " : 1.35G + 1.5Sn")
                If .Chge.Wdep > 0.1 Then rtf.WriteString(" + 1.5ψ0w.Wdep")
                If .Chge.Q_s > 0.1 Then rtf.WriteString(" + 1.5ψ0.Q autre")
                rtf.Bold = False
                rtf.NewLine()
                ' The ULS version of ELS 1: 1.35 on G and 1.5 on the leading snow, plus 1.5·ψ0 on
                ' the accompanying actions. Example: Gtot = 40 and Sn = 66.5 at 10° give (54 +
                ' 99.75) × 0.985 ≈ 151.4 daN/ml before the wind and Q terms.
                CombE.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * .Chge.Sn) * Cos(.Pente) + (1.5 * .Chge.ψ0w * .Chge.Wdep) * .Couv_Iso * .Axe + 1.5 * .Chge.ψ0q * .Chge.Q * Cos(.Pente) 'Mise en pression de l'appui côté pente par la neige et l'accumulation de neige contre le mur, sur appui
                rtf.WriteString("...Charge suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()
                CombF.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * .Chge.Sn) * (Sin(.Pente)) + 1.5 * .Chge.ψ0q * .Chge.Q * (Sin(.Pente))
                rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()

                General.CombELU_StrZ.Add(CombE)
                General.CombELU_StrY.Add(CombF)

                Nind = Nind + 1
                CombE = New ClsCombinaison
                CombF = New ClsCombinaison
            End If

            If .Chge.Wdep > 0.01 Then
                rtf.Bold = True
                rtf.WriteString("Combinaison ELU " & (Nind + 1).ToString("#0") & " : 1.35G + 1.5Wdep")
                If .Chge.Sn > 0.1 Then rtf.WriteString(" + 1.5ψ0sn.Sn")
                If .Chge.Q_s > 0.1 Then rtf.WriteString(" + 1.5ψ0.Q autre")
                rtf.Bold = False
                rtf.NewLine()
                ' Wind is the leading action at 1.5 with no projection; snow is reduced by ψ0sn
                ' before its 1.5 factor.
                CombE.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * .Chge.Sn * .Chge.ψ0sn) * Cos(.Pente) + 1.5 * .Chge.Wdep * .Couv_Iso * .Axe + 1.5 * .Chge.ψ0q * .Chge.Q * (Cos(.Pente)) 'Mise en pression de l'appui côté pente par la neige et l'accumulation de neige contre le mur
                rtf.WriteString("...Charge suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()
                CombF.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * .Chge.Sn * .Chge.ψ0sn) * (Sin(.Pente)) + 1.5 * .Chge.ψ0q * .Chge.Q * Sin(.Pente)
                rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()

                General.CombELU_StrZ.Add(CombE)
                General.CombELU_StrY.Add(CombF)

                Nind = Nind + 1
                CombE = New ClsCombinaison
                CombF = New ClsCombinaison
            End If

            Dim qh2 As Double
            Select Case .Entretien
                Case 1  'toiture type H'
                    rtf.Bold = True
                    rtf.WriteString("Combinaison ELU  " & (Nind + 1).ToString("#0") & " : 1.35G + 1.5qk")
                    rtf.Bold = False
                    rtf.NewLine()
                    ' Unlike ELS, the ULS maintenance line load is already projected by cos(slope)
                    ' before the second projection in the combination.
                    qh2 = .Chge.Q_H * .Axe * Cos(.Pente)
                    If .L * .Axe < 10 Then 'moins de 10 m²
                        If .L < 2 * .Axe Then
                            CombE.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * qh2) * (Cos(.Pente))
                            CombF.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * qh2) * (Sin(.Pente))
                        Else
                            Lbu = 2 * .Axe
                            ' Reduced ULS load for a loaded length Lbu shorter than the span. This
                            ' branch needs L ≥ Lbu, so the factor 2L − 2Lbu is never negative and
                            ' is zero when L = Lbu. Example: L = 4, Lbu = 2.4 gives 80 × 2.4 × 3.2
                            ' / 16 = 38.4.
                            I_g = .Chge.Q_H * Lbu * (2 * .L - 2 * Lbu) / .L ^ 2
                            CombE.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * I_g) * (Cos(.Pente))
                            CombF.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * I_g) * (Sin(.Pente))
                        End If
                    Else
                        If .Axe > 2.236 Then
                            ' The width cap of 2.236 and the loaded length 4.472 match the ELS
                            ' branch.
                            qh2 = .Chge.Q_H * 2.236 * Cos(.Pente)
                            Lbu2 = 4.472
                            If Lbu2 > .L Then
                                CombE.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * qh2) * Cos(.Pente)
                                CombF.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * qh2) * Sin(.Pente)
                            Else
                                I_g2 = .Chge.Q_H * Lbu2 * (2 * .L - 2 * Lbu2) / .L ^ 2
                                CombE.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * I_g2) * Cos(.Pente)
                                CombF.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * I_g2) * Sin(.Pente)
                            End If
                        Else
                            Lbu3 = 2 * .Axe
                            If Lbu3 > .L Then
                                CombE.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * qh2) * Cos(.Pente)
                                CombF.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * qh2) * Sin(.Pente)
                            Else
                                I_g3 = .Chge.Q_H * Lbu3 * (2 * .L - 2 * Lbu3) / .L ^ 2
                                CombE.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * I_g3) * Cos(.Pente)
                                CombF.Charge_Pondere = (1.35 * .Chge.Gtot + 1.5 * I_g3) * Sin(.Pente)
                            End If
                        End If
                    End If
                    rtf.WriteString("...Charge suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()

                    General.CombELU_StrZ.Add(CombE)
                    General.CombELU_StrY.Add(CombF)

                    CombE = New ClsCombinaison
                    CombF = New ClsCombinaison

                    Nind = Nind + 1
                    rtf.Bold = True
                    rtf.WriteString("Combinaison ELU " & (Nind + 1).ToString("#0") & " : 1.35G + 1.5Qk")
                    rtf.Bold = False
                    rtf.NewLine()

                    'Choc suivant l'axe longitudinal
                    CombE.Charge_Pondere = 1.35 * .Chge.Gtot * (Cos(.Pente))
                    rtf.WriteString("...Charge linéaire suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    ' The factored point load 1.5 × 150 = 225 daN is printed as acting at midspan,
                    ' split by cos and sin. Only the 1.35·G line load is stored.
                    rtf.WriteString("...Charge ponctuelle suivant l'axe fort de la panne : " & (1.5 * 150 * Cos(.Pente)).ToString("#,##0.0") & " daN à L/2.")
                    rtf.NewLine()
                    'Choc suivant l'axe transversal
                    CombF.Charge_Pondere = 1.35 * .Chge.Gtot * (Sin(.Pente))
                    rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    rtf.WriteString("...Charge ponctuelle suivant l'axe faible : " & (1.5 * 150 * Sin(.Pente)).ToString("#,##0.0") & " daN à L/2.")
                    rtf.NewLine()

                    General.CombELU_StrZ.Add(CombE)
                    General.CombELU_StrY.Add(CombF)

                    CombE = New ClsCombinaison
                    CombF = New ClsCombinaison
                    Nind = Nind + 1

                ' The point-load-only case. As in Case 1, the stored value is 1.35·G alone and the
                ' 225 daN is only printed.
                Case 2  'toiture type H' avec une charge ponctuelle de 150 daN uniquement
                    rtf.Bold = True
                    rtf.WriteString("Combinaison ELU  " & (Nind + 1).ToString("#0") & " : 1.35G + 1.5Qk")
                    rtf.Bold = False
                    rtf.NewLine()
                    'Choc suivant l'axe longitudinal
                    CombE.Charge_Pondere = 1.35 * .Chge.Gtot * (Cos(.Pente))
                    rtf.WriteString("...Charge linéaire suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    rtf.WriteString("...Charge ponctuelle suivant l'axe fort de la panne : " & (1.5 * 150 * Cos(.Pente)).ToString("#,##0.0") & " daN à L/2.")
                    rtf.NewLine()
                    'Choc suivant l'axe transversal
                    CombF.Charge_Pondere = 1.35 * .Chge.Gtot * (Sin(.Pente))
                    rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                    rtf.NewLine()
                    rtf.WriteString("...Charge ponctuelle suivant l'axe faible : " & (1.5 * 150 * Sin(.Pente)).ToString("#,##0.0") & " daN à L/2.")
                    rtf.NewLine()

                    General.CombELU_StrZ.Add(CombE)
                    General.CombELU_StrY.Add(CombF)

                    CombE = New ClsCombinaison
                    CombF = New ClsCombinaison
                    Nind = Nind + 1

            End Select

            'Combinaison Etat Limite Ultime Str 
            rtf.Bold = True
            rtf.WriteString("Combinaison ELU " & (Nind + 1).ToString() & " : G + 1.5.Wsurp")
            rtf.Bold = False
            rtf.NewLine()
            ' Permanent load enters with factor 1, not 1.35, against 1.5 × surpressure. Unlike
            ' ELS, this pair is always added, even without uplift, so the ULS list always ends
            ' with it.
            CombE.Charge_Pondere = .Chge.Gtot * (Cos(.Pente)) - (1.5 * .Chge.Wsurp * .Axe * .Couv_Iso)  'Charge surpression,: soulèvement résultant de la combinaison de la surpression toute négative
            ' A negative strong-axis value is uplift; the check loop below uses the same sign
            ' test.
            If CombE.Charge_Pondere < 0.0 Then
                rtf.WriteString("Combinaison ELU Str la plus défavorable au soulèvement ")
                rtf.NewLine()
            End If
            rtf.WriteString("...Charge suivant l'axe fort de la panne : " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
            rtf.NewLine()
            CombF.Charge_Pondere = .Chge.Gtot * (Sin(.Pente))
            rtf.WriteString("...Charge suivant l'axe faible : " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
            rtf.NewLine()

            General.CombELU_StrZ.Add(CombE)
            General.CombELU_StrY.Add(CombF)

            CombE = New ClsCombinaison
            CombF = New ClsCombinaison

            rtf.NewLine()
            rtf.Italic = True
            rtf.WriteString("---- Effort à l'Etat Limite Accidentel ----")
            rtf.Italic = False
            rtf.NewLine()
            General.CombEL_AccZ.Clear()
            ' The accidental lists are cleared even when no accidental snow is given, so their
            ' count is zero in that case and the accidental section is skipped.
            General.CombEL_AccY.Clear()

            If .Chge.Sna_s = 0 Then
                rtf.WriteString("Aucune combinaison à l'Etat Limite Accidentel n'a été renseignée.")
                rtf.NewLine()
            Else
                rtf.Bold = True
                rtf.WriteString("Combinaison EL Acc 1: G + Sn Accidentel")
                If .Chge.Q_s > 0.1 Then rtf.WriteString(" + ψ2.Q autre")
                rtf.Bold = False
                rtf.NewLine()

                ' Accidental snow uses the pre-projected Sna with factor 1, and the extra variable
                ' load enters with ψ2Q instead of ψ0.
                CombE.Charge_Pondere = (.Chge.Gtot + (.Chge.Sna)) * (Cos(.Pente)) + .Chge.ψ2Q * .Chge.Q * (Cos(.Pente))
                rtf.WriteString("Charge suivant l'axe fort de la panne: " & CombE.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()

                CombF.Charge_Pondere = (.Chge.Gtot + (.Chge.Sna)) * Sin(.Pente) + (.Chge.ψ2Q * .Chge.Q) * (Sin(.Pente))
                rtf.WriteString("Charge suivant l'axe faible: " & CombF.Charge_Pondere.ToString("#,##0.0") & " daN/ml")
                rtf.NewLine()

                General.CombEL_AccZ.Add(CombE)
                General.CombEL_AccY.Add(CombF)

                CombE = New ClsCombinaison
                CombF = New ClsCombinaison

            End If


            rtf.NewLine()

            ' The deflection title is written inside the open group, so its font settings apply
            ' within that group.
            Ecriture_Titre_Fleches(rtf)

            rtf.WriteEndGroup()

            ' Fleche runs after all the ELS lists are filled and after the first group is closed.
            Fleche(rtf)

            rtf.WriteStartGroup()
            rtf.FontSize = 12

            rtf.FontSize = 10
            rtf.NewLine()
            rtf.WriteString("Suivant la clause 7.2.1(1)B de l'Annexe Nationale de l'EN 1993-1-1, les limites sont les suivantes:")
            rtf.NewLine()


            ' L is in metres; dividing by the limit ratio and multiplying by 1000 gives mm.
            ' Example: L = 6 gives L/250 = 24.0 mm and L/200 = 30.0 mm.
            rtf.WriteString("1 - Pour les toitures en général: sous charges variables L/250 soit " & (.L / 250 * 1000).ToString("#0.0") & " mm et sous charge totale L/200 soit " & (.L / 200 * 1000).ToString("#0.0") & " mm")
            rtf.NewLine()


            rtf.WriteString("2 - Pour les toitures supportant fréquemment du personnel autre que le personnel d'entretien: sous charges variables L/300 soit " & (.L / 300 * 1000).ToString("#0.0") & " mm et sous charge totale L/200 soit " & (.L / 200 * 1000).ToString("#0.0") & " mm")
            rtf.NewLine()

            rtf.WriteString("3 - Pour les toitures supportant des matériaux fragiles ou rigides: sous charges variables L/350 soit " & (.L / 350 * 1000).ToString("#0.0") & " mm et sous charge totale L/250 soit " & (.L / 250 * 1000).ToString("#0.0") & " mm")
            rtf.NewLine()

            rtf.WriteString("4 - Cas où la flèche totale peut nuire à l'aspect du bâtiment: L/250 soit " & (.L / 250 * 1000).ToString("#0.0") & " mm")
            rtf.NewLine()


            rtf.NewLine()
            rtf.Bold = True
            rtf.Underline = True
            rtf.WriteString("Nota Bene:")
            rtf.Bold = False
            rtf.Underline = False
            rtf.NewLine()
            rtf.WriteString("  *  Valeur de la flèche combinée par excès en raison du défaut de coïncidence des flèches. Toutefois, l'erreur commise est relativement petite")
            rtf.NewLine()

            ' The remark about the weak-axis deflection is written only for a sloped roof, using
            ' the same 0.0001 threshold as the load projection.
            If .Pente > 0.0001 Then
                rtf.WriteString("  *  A la libre appréciation du projeteur, de la reprise ou pas, de la flèche suivant le plan yy par le bac de couverture.")
                rtf.NewLine()

            End If

            ' From here on Nind numbers report sections. The resistance section is 3, and each
            ' later optional section increments it.
            Nind = 3 'Va servir d'indice pour numéroter les paragraphe du compte rendu de calcul final
            rtf.NewLine()
            rtf.FontSize = 12
            rtf.Underline = True
            rtf.Bold = True
            rtf.WriteString(Nind.ToString("#0") & " - Vérification des conditions de résistance et d'instabilité à l'Etat Limite Ultime")
            rtf.Bold = False
            rtf.NewLine()
            rtf.FontSize = 10
            rtf.NewLine()
            rtf.WriteString(Nind.ToString("#0") & " - 1  Résistance au voilement par cisaillement")
            rtf.Underline = False
            rtf.NewLine()
            rtf.NewLine()

            ' ε = √(235/fy). Example: fy = 355 gives ε ≈ 0.814 and a limit 72ε ≈ 58.6, compared
            ' with hw/tw.
            If .Prof.hw / .Prof.tw < 72 * Sqrt(235 / .Prof.fy) Then 'Tableau 5.2 de l'EN1993-1-5 de l'article 5
                rtf.WriteString("Résistance au voilement par cisaillement: les dimensions géométriques du profilé satisfont l'équation (6.22) du §6.2.6 de l'EN 1993-1-1: hw/tw = " & (.Prof.hw / .Prof.tw).ToString("#0.0") & " < " & (72 * Sqrt(235 / .Prof.fy)).ToString("#0.0") & " = 72ε - Pas de nécessité de raidisseurs intermédiaires pour l'âme de la panne.")
                rtf.NewLine()
            Else
                rtf.WriteString("Résistance au voilement par cisaillement: les dimensions géométriques du profilé ne satisfont pas l'équation (6.22) du §6.2.6 de l'EN 1993-1-1: hw/tw = " & (.Prof.hw / .Prof.tw).ToString("#0.0") & " < " & (72 * Sqrt(235 / .Prof.fy)).ToString("#0.0") & " = 72ε - L'âme de la panne nécessite des raidisseurs intermédiaires (calcul 
                            non implémenté dans cette version logicielle) .")
                rtf.NewLine()
            End If
            rtf.NewLine()
            rtf.Underline = True
            rtf.WriteString(Nind.ToString("#0") & " - 2  Résistance structurale et instabilité aux Etats Limites Ultimes")
            rtf.Underline = False
            rtf.NewLine()
            ' The group closes before the loop so that each combination heading gets its own
            ' group, and the check routines write outside any group opened here.
            rtf.WriteEndGroup()

            'Une combinaison par ligne dans la feuille de rapport de calcul
            For kg As Integer = 1 To General.CombELU_StrZ.Count  'numéro de combinaisons Str
                rtf.WriteStartGroup()
                rtf.FontSize = 12

                rtf.FontSize = 10
                rtf.NewLine()
                rtf.Bold = True
                rtf.Underline = True
                rtf.WriteString("Combinaison ELU n°" & kg.ToString)
                rtf.Bold = False
                rtf.Underline = False
                rtf.NewLine()
                rtf.WriteEndGroup()

                ' A negative strong-axis load means net uplift, and only a note is written here.
                ' The check routine receives the signed value.
                If General.CombELU_StrZ(kg - 1).Charge_Pondere < 0.0 Then   'Soulèvement
                    rtf.WriteStartGroup()
                    rtf.FontSize = 12
                    rtf.FontSize = 10
                    rtf.WriteString("La panne est soulevée sous l'effet de cette combinaison. Il sera vérifié la résistance structurale et la vérification de résistance à l'instabilité au déversement.")
                    rtf.NewLine()
                    rtf.WriteEndGroup()
                End If
                ' Below 1e-6 rad the flat-roof check gets only the strong-axis load; otherwise
                ' both components and the combination number go to the inclined-roof check.
                If .Pente < 0.000001 Then ' La toiture est sensiblement plate et dépend de l'EN 1993-1-1 et non de l' EN 1993-1-3
                    Vérification_Panne_Toiture_Plate(General.CombELU_StrZ.Item(kg - 1).Charge_Pondere, Verif, rtf)
                Else
                    ' kg is passed as the combination identifier; the accidental loop passes 100 +
                    ' Q2 so its identifiers start at 101.
                    Vérification_Panne_Toiture_Inclinée(General.CombELU_StrZ.Item(kg - 1).Charge_Pondere, General.CombELU_StrY.Item(kg - 1).Charge_Pondere, kg, Verif, rtf)
                End If
            Next

            ' The accidental section appears only when an accidental pair was stored, that is,
            ' when Sna_s was not zero.
            If General.CombEL_AccZ.Count > 0 Then
                rtf.WriteStartGroup()
                rtf.NewLine()
                rtf.FontSize = 12
                rtf.Underline = True
                rtf.Bold = True
                ' The accidental section takes the next number after 3.
                Nind = Nind + 1
                rtf.WriteString(Nind.ToString("#0") & " - Vérification des conditions de résistance et d'instabilité à l'Etat Limite Accidentel")
                rtf.Bold = False
                rtf.FontSize = 10
                rtf.NewLine()
                rtf.WriteEndGroup()

                ' Q2 numbers the accidental combinations from 1; the identifier given to the
                ' inclined-roof check is 100 + Q2.
                For Q2 As Integer = 1 To General.CombEL_AccZ.Count 'Combinaisons Accidentelles
                    rtf.WriteStartGroup()
                    rtf.FontSize = 12
                    rtf.FontSize = 10
                    rtf.Bold = True
                    rtf.NewLine()
                    rtf.WriteString("Combinaison EL Accidentel n°" & Q2.ToString("#0") & " :")
                    rtf.Bold = False
                    rtf.Underline = False
                    rtf.NewLine()
                    rtf.WriteEndGroup()
                    If .Pente < 0.000001 Then ' La toiture est sensiblement plate et dépend de l'EN 1993-1-1 et non de l' EN 1993-1-3
                        Vérification_Panne_Toiture_Plate(General.CombEL_AccZ.Item(0).Charge_Pondere, Verif, rtf)
                    Else
                        Vérification_Panne_Toiture_Inclinée(General.CombEL_AccZ.Item(0).Charge_Pondere, General.CombEL_AccY.Item(0).Charge_Pondere, 100 + Q2, Verif, rtf)
                    End If
                Next
            End If

            'Si présence d'une lierne
            If .lierne >= 1 Then
                Nind = Nind + 1
                Calcul_Reaction_Lierne(Nind, rtf)
            End If

        End With

        ' Runs after the With block and takes the last section number used; the warnings are
        ' numbered one higher.
        Ecriture_Avertissements(Nind, rtf)

    End Sub

    ''' <summary>
    ''' Titre du paragraphe 2 de la note (flèches), commun à la panne et à la poutre.
    ''' </summary>
    Private Sub Ecriture_Titre_Fleches(ByRef rtf As RtfAnsiTextWriter)
        ' Opens no RTF group of its own, so the caller must have one open. It restores size 10 and
        ' clears bold and underline so the following text is unaffected.
        rtf.FontSize = 12
        rtf.Underline = True
        rtf.Bold = True
        rtf.WriteString("2 - Calcul des flèches:")
        rtf.FontSize = 10
        rtf.Bold = False
        rtf.Underline = False
        rtf.NewLine()
    End Sub

    ''' <summary>
    ''' Dernier paragraphe de la note (numéro Nind + 1) : les avertissements de Aff.msg_Avertiss,
    ''' commun à la panne et à la poutre.
    ''' </summary>
    Private Sub Ecriture_Avertissements(ByVal Nind As Integer, ByRef rtf As RtfAnsiTextWriter)
        ' i runs from 1 to Count, so each warning is read with Item(i − 1).
        Dim i As Integer
        rtf.WriteStartGroup()
        ' Nind is passed ByVal, so this increment numbers the warnings title without changing the
        ' caller's counter.
        Nind = Nind + 1
        rtf.FontSize = 12
        rtf.NewLine()
        rtf.Underline = True
        rtf.Bold = True
        rtf.WriteString(Nind.ToString("#0") & " - Avertissements")
        rtf.Underline = False
        rtf.Bold = False
        ' The warnings list is written at size 9, which applies only within this group.
        rtf.FontSize = 9
        rtf.NewLine()
        rtf.NewLine()
        ' An empty warnings list still produces the section, with a single line saying there is no
        ' warning.
        If General.Aff.msg_Avertiss.Count = 0 Then
            rtf.WriteString("Aucun avertissement.")
            rtf.NewLine()
        Else
            With General.Aff
                For i = 1 To .msg_Avertiss.Count
                    ' Each stored warning is written as its ToString text, one per line, in list
                    ' order.
                    rtf.WriteString(.msg_Avertiss.Item(i - 1).ToString)
                    rtf.NewLine()
                Next
            End With
        End If


        ' Closes the group opened at the top of this routine, so the size and style changes made
        ' here do not carry past it.
        rtf.WriteEndGroup()
    End Sub
#End Region

End Module
