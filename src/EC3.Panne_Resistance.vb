' Checks a steel section for shear in two planes and for biaxial bending, writes each step as a
' formatted report through the rtf writer, and appends each failure that the report flags with a
' warning to Aff.msg_Avertiss. The design forces and moments come from the caller, and the section
' data comes from Pan.Prof. Each shear check picks a plastic or an elastic formula from the
' section class for its plane. The bending check then may reduce the resistances for high shear
' before it evaluates an interaction criterion. All output sits in one RTF group that is opened at
' the start and closed on every exit path.
Partial Module EC3

    ''' <summary>
    ''' Vedz is the vertical shear and Myy, Mz are the moments in daN.m. Vedy is the horizontal
    ''' shear at the same abscissa as Vedz, while VedyMax is the largest horizontal shear.
    ''' Interaction_V_M turns on the shear-moment interaction. Verif is only ever set to False, on
    ''' the paths that abandon the check, so the caller must give it its starting value.
    ''' </summary>
    Private Sub Verification_Resistance_Panne_Incline(ByVal Vedz As Double, ByVal Vedy As Double, ByVal VedyMax As Double, ByVal Myy As Double, ByVal Mz As Double, ByVal Interaction_V_M As Boolean, ByRef Verif As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' Vérification de la résistance de la section
        Dim VplRd As Double = 0
        ' Av is reused for both planes and for the interaction step, and it is recomputed before
        ' each read, so no value carries over between checks.
        Dim Av As Double = 0
        Dim My_Rd, Mz_Rd As Double
        Dim VplRdyy, VplRdzz As Double
        ' Critere holds a dimensionless ratio for classes 1 and 2, which is compared with 1. For
        ' class 3 it holds a stress in MPa, which is compared with fy.
        Dim Critere As Double

        ' Sous_Titre first holds the profile family label for the shear lines. It is later
        ' overwritten with the interaction label once those lines are written.
        Dim Sous_Titre, mesg As String
        Sous_Titre = String.Empty

        'Résistance plastique
        'Par dimensionnement linéaire, axe yy, vérification au cisaillement
        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 10
        rtf.NewLine()
        rtf.InsertTab()
        rtf.Italic = True : rtf.Underline = True
        rtf.WriteString("Résistance au cisaillement de la section transversale")
        rtf.Italic = False : rtf.Underline = False
        rtf.NewLine()

        With Pan
            ' Appui only changes the sentence written to the report. The forces arrive already
            ' taken at the chosen position.
            Select Case .Appui
                Case 2
                    rtf.WriteString("L'effort maximal de cisaillement se trouve à l'appui. La vérification est réalisée à cette position.")
                    rtf.NewLine()
                Case Else
                    rtf.WriteString("L'effort maximal de cisaillement se trouve au 1ier appui intermédiaire. La vérification est réalisée à cette position.")
                    rtf.NewLine()
            End Select

            rtf.InsertTab()
            rtf.Bold = True
            rtf.WriteString("Cisaillement dans le plan vertical de la panne")
            rtf.Bold = False
            rtf.NewLine()
            rtf.WriteString("Effort de calcul Vedz = " & Vedz.ToString("#,##0.0") & " daN")
            rtf.NewLine()
            With .Prof
                ' A Mod_Prof of 1 gives "IPN" and any other value gives "IPE". The label is used
                ' only in report text.
                If .Mod_Prof = 1 Then : Sous_Titre = "IPN" : Else : Sous_Titre = "IPE" : End If
                ' The vertical-plane shear formula is chosen by Classe_Flexyy. Class 4, or any
                ' value outside 1 to 3, writes nothing for this plane.
                Select Case .Classe_Flexyy
                    Case 1, 2
                        'Vérification en plasticité
                        'Vérification ELU au cisaillement
                        Av = .A - (2 * (.b) * .tf / 100) + ((.tw + 2 * .r) * .tf / 100)
                        ' Av is floored at the web area hw·tw. With hw=88.6 and tw=4.1 the floor
                        ' is 3.63 cm², so the 5.0617 cm² from the example stands.
                        If Av < (.hw * .tw / 100) Then Av = (.hw * .tw / 100)
                        ' Av in cm² times fy in MPa gives units of 100 N, so the factor 10 turns
                        ' the result into daN. Example: 5.0617 × 235 × 10 / √3 ≈ 6867.5 daN.
                        VplRd = (Av * .fy * 10) / Math.Sqrt(3)         'only shear area, sans prise en compte de An ni de Av,net
                        rtf.WriteString("Section de classe  " & .Classe_Flexyy.ToString("#0") & " - Résistance plastique au cisaillement: VplRd = Av. (fy/√3)/γM0")
                        rtf.NewLine()
                        rtf.WriteString("   - Aire de cisaillement Av = " & Av.ToString("#0.000") & " cm².")
                        rtf.NewLine()
                        rtf.WriteString("   - Limite élastique fy = " & .fy.ToString("#0") & " MPa.")
                        rtf.NewLine()
                        rtf.WriteString("   - coefficient partiel γM0 = " & Steel.ɣm0.ToString("#0.00") & " ")
                        rtf.NewLine()
                        rtf.WriteString("Valeur de la résistance plastique au cisaillement pour profilé " & Sous_Titre.ToString & " " & .type_prof.ToString("#0") & " : VplRd = " & VplRd.ToString("#,##0.0") & " daN et 50%.VplRd = " & (0.5 * VplRd).ToString("#,##0.0") & " daN.")
                        rtf.NewLine()
                        ' The absolute value makes the sign of the shear irrelevant. A failure is
                        ' both reported and appended as a warning, while a pass only goes to the
                        ' report.
                        If Math.Abs(Vedz) > VplRd Then
                            rtf.WriteString("Ved/VplRd = " & (Math.Abs(Vedz) / VplRd).ToString("#0.000") & " > 1  - Condition de cisaillement NON vérifiée (eq. 6.17)")
                            rtf.NewLine()
                            mesg = "Résistance au cisaillement:" & Environment.NewLine & "Ved/VplRd = " & (Math.Abs(Vedz) / VplRd).ToString("#0.000") & " > 1  - Condition de cisaillement NON vérifiée (eq. 6.17)"
                            Aff.msg_Avertiss.Add(mesg)
                        Else
                            rtf.WriteString("Ved/VplRd = " & (Math.Abs(Vedz) / VplRd).ToString("#0.000") & " < 1  - Condition de cisaillement vérifiée (eq. 6.17)")
                            rtf.NewLine()
                        End If
                        rtf.NewLine()

                    Case 3
                        'Vérification en élasticité
                        rtf.WriteString("Section de classe 3 - Résistance élastique au cisaillement: τed / (fy/√3)/γM0 < 1")
                        rtf.NewLine()
                        Dim Aw, Af, TauEd, Sz As Double  'Sz = Moment statique par rapport à z
                        ' Both areas come from mm products divided by 100, giving cm². They are
                        ' used only to choose the stress formula and, for Aw, as its divisor.
                        Aw = .hw * .tw / 100        'cm²
                        Af = .b * .tf / 100
                        rtf.WriteString("   - Aire d'une semelle Af = " & Af.ToString("#0.000") & " cm².")
                        rtf.NewLine()
                        rtf.WriteString("   - Aire de l'âme Aw = " & Aw.ToString("#0.000") & " cm².")
                        rtf.NewLine()
                        rtf.WriteString("   - Limite élastique fy = " & .fy.ToString("#0") & " MPa.")
                        rtf.NewLine()
                        rtf.WriteString("   - coefficient partiel γM0 = " & Steel.ɣm0.ToString("#0.00") & " ")
                        rtf.NewLine()
                        ' When the flanges carry at least 0.6 times the web area, the mean stress
                        ' over the web is used. Otherwise the first-moment formula is used at
                        ' mid-web. In this class 3 vertical check a failure is only written to the
                        ' report; no warning is added.
                        If Af >= 0.6 * Aw Then
                            TauEd = 10 * Vedz / Aw
                            rtf.WriteString("Af >= 0,6.Aw -  τed = Ved / Aw = " & TauEd.ToString("#0.00") & " MPa.")
                            rtf.NewLine()
                        Else
                            ' The first moment about mid-web is one flange area times the lever
                            ' from mid-web to the flange centroid, plus half the web area times a
                            ' quarter of the web height. It is computed in mm³ and then divided by
                            ' 1000.
                            Sz = .b * .tf * (.h / 2 - .tf / 2) + .hw / 2 * .tw * .hw / 4     'cm3
                            Sz = Sz / 1000
                            TauEd = (10 * Vedz * Sz) / (.Iyy * .tw * 0.1)
                            rtf.WriteString(" Af < 0,6.Aw -  τed calculé par la formule générale, au milieu de la hauteur de l'âme.")
                            rtf.NewLine()
                            rtf.WriteString("   - Moment statique S par rapport au milieu de la hauteur de l'âme:  S = " & Sz.ToString("#0.000") & " cm².")
                            rtf.NewLine()
                            rtf.WriteString("   - Epaisseur de l'âme tw = " & .tw.ToString("#0.000") & " mm.")
                            rtf.NewLine()
                            rtf.WriteString("   - Moment d'Inertie Iyy = " & .Iyy.ToString("#0.000") & " cm4.")
                            rtf.NewLine()
                            rtf.WriteString("   - τed = Ved.S / Iyy.tw = " & TauEd.ToString("#0.00") & " MPa.")
                            rtf.NewLine()
                        End If
                        ' The stress is compared with fy/√3. A ratio of exactly 1 takes the
                        ' passing branch.
                        If TauEd / (.fy / Math.Sqrt(3)) > 1 Then
                            rtf.WriteString("τed / (fy/√3)/γM0 = " & (TauEd / (.fy / Math.Sqrt(3))).ToString("#0.00") & " > 1 - Condition KO - Profilé NON vérifié")
                            rtf.NewLine()
                        Else
                            rtf.WriteString("τed / (fy/√3)/γM0 = " & (TauEd / (.fy / Math.Sqrt(3))).ToString("#0.00") & " < 1 - Condition OK - Profilé vérifié")
                            rtf.NewLine()
                        End If
                End Select

                rtf.InsertTab()
                rtf.Bold = True
                rtf.WriteString("Cisaillement dans le plan horizontal de la panne")
                rtf.Bold = False
                rtf.NewLine()
                ' The horizontal-plane shear formula is chosen by Classe_Flexzz, independently of
                ' the vertical class. Class 4 or any value outside 1 to 3 writes nothing here.
                Select Case .Classe_Flexzz
                    Case 1, 2
                        'Vérification en plasticité
                        'Vérification ELU au cisaillement
                        rtf.WriteString("Effort de calcul Vedy = " & VedyMax.ToString("#,##0.0") & " daN - Effort tranchant maximal dans le plan yy.")
                        rtf.NewLine()
                        ' The shear area for load parallel to the flanges is 2·b·tf + (tw +
                        ' 2r)·tw, divided by 100. Example: b=55, tf=5.7, tw=4.1, r=7 gives 6.27 +
                        ' 0.7421 = 7.0121 cm², and VplRd ≈ 7.0121 × 2350 / √3 ≈ 9513.8 daN.
                        Av = (2 * .b * .tf / 100) + ((.tw + 2 * .r) * .tw / 100)
                        VplRd = (Av * .fy * 10) / Math.Sqrt(3)
                        rtf.WriteString("Section de classe  " & .Classe_Flexzz.ToString("#0") & " - Résistance plastique au cisaillement: VplRd = Av. (fy/√3)/γM0")
                        rtf.NewLine()
                        rtf.WriteString("   - Aire de cisaillement - Charge // aux semelles :  Av = " & Av.ToString("#0.000") & " cm².")
                        rtf.NewLine()
                        rtf.WriteString("   - Limite élastique fy = " & .fy.ToString("#0") & " MPa.")
                        rtf.NewLine()
                        rtf.WriteString("   - coefficient partiel γM0 = " & Steel.ɣm0.ToString("#0.00") & " ")
                        rtf.NewLine()
                        rtf.WriteString("Valeur de la résistance plastique au cisaillement pour profilé " & Sous_Titre.ToString & " " & .type_prof.ToString("#0") & " : VplRd = " & VplRd.ToString("#,##0.0") & " daN et 50%.VplRd = " & (0.5 * VplRd).ToString("#,##0.0") & " daN.")
                        rtf.NewLine()

                        ' This check uses VedyMax rather than the concurrent Vedy, and its
                        ' absolute value.
                        If Math.Abs(VedyMax) > VplRd Then     'Le rapport <1 pour être vérifié. Ici, vérification de la condition Not Vérifié
                            rtf.WriteString("Ved/VplRd = " & (Math.Abs(VedyMax) / VplRd).ToString("#0.000") & " > 1  - Condition de cisaillement NON vérifiée (eq. 6.17)")
                            rtf.NewLine()
                            mesg = "Résistance au cisaillement :" & Environment.NewLine & "Ved/VplRd = " & (Math.Abs(VedyMax) / VplRd).ToString("#0.000") & " > 1  - Condition de cisaillement NON vérifiée (eq. 6.17)"
                            Aff.msg_Avertiss.Add(mesg)
                        Else
                            rtf.WriteString("Ved/VplRd = " & (Math.Abs(VedyMax) / VplRd).ToString("#0.000") & " < 1  - Condition de cisaillement vérifiée (eq. 6.17)")
                            rtf.NewLine()
                        End If
                        rtf.NewLine()

                    Case 3
                        'Vérification en élasticité
                        rtf.WriteString("Section de classe 3 - Résistance élastique au cisaillement: τed / (fy/√3)/γM0 < 1")
                        rtf.NewLine()
                        rtf.WriteString("Calcul en élasticité - Cumul des contraintes de cisaillement  τMax semelle sous Vedz +  τmoyen semelle sous Vedy")
                        rtf.NewLine()
                        rtf.WriteString("-->  τMax semelle sous Vedz (= Vedz.h.b / (4.Iyy) :")
                        rtf.NewLine()
                        Dim TauMax, TauMoyen, TauEd, Afs As Double
                        TauMax = Vedz * .h * .b / (4 * .Iyy) / 10      'MPa
                        rtf.WriteString("   - h = " & .h.ToString("#0.0") & " mm.")
                        rtf.NewLine()
                        rtf.WriteString("   - b = " & .b.ToString("#0.0") & " mm.")
                        rtf.NewLine()
                        rtf.WriteString("   - Vedz = " & Vedz.ToString("#,##0.00") & " daN.")
                        rtf.NewLine()
                        rtf.WriteString("   - Iyy = " & .Iyy.ToString("#,##0.00") & " cm3")
                        rtf.NewLine()
                        rtf.WriteString("   - τMax = " & TauMax.ToString("#0.00") & " MPa")
                        rtf.NewLine()
                        rtf.WriteString("-->  τmoyen semelle sous Vedy :")
                        rtf.NewLine()
                        Afs = .b * .tf / 100   'cm² - semelle concernée
                        TauMoyen = 10 * Vedy / (2 * Afs)   'MPa
                        rtf.WriteString("   - b semelle = " & .b.ToString("#0.0") & " mm.")
                        rtf.NewLine()
                        rtf.WriteString("   - Epaisseur semelle tf = " & .tf.ToString("#0.00") & " mm.")
                        rtf.NewLine()
                        rtf.WriteString("   - Vedy = " & Vedy.ToString("#,##0.00") & " daN - Effort tranchant concomittant au même point d'abscisse que Vedz.")
                        rtf.NewLine()
                        rtf.WriteString("   - Aire semelle = " & Afs.ToString("#,##0.00") & " mm²")
                        rtf.NewLine()
                        rtf.WriteString("   - τmoyen = " & TauMoyen.ToString("#0.00") & " MPa")
                        rtf.NewLine()
                        ' The sum is treated as one design stress and compared with fy/√3 below.
                        ' Only this class 3 branch adds a warning on failure.
                        TauEd = TauMax + TauMoyen
                        rtf.WriteString("Cumul τMax  +  τmoyen  = τed = " & TauEd.ToString("#0.00") & " MPa.")
                        rtf.NewLine()
                        If TauEd / (.fy / Math.Sqrt(3)) > 1 Then
                            rtf.WriteString("τed / (fy/√3)/γM0 = " & (TauEd / (.fy / Math.Sqrt(3))).ToString("#0.00") & " > 1 - Condition KO - Profilé NON vérifié")
                            rtf.NewLine()
                            mesg = "Résistance au cisaillement :" & Environment.NewLine & "τed/(fy/√3) = " & (TauEd / (.fy / Math.Sqrt(3))).ToString("#0.00") & " > 1  NON vérifiée. Profilé insuffisant"
                            Aff.msg_Avertiss.Add(mesg)
                        Else
                            rtf.WriteString("τed / (fy/√3)/γM0 = " & (TauEd / (.fy / Math.Sqrt(3))).ToString("#0.00") & " < 1 - Condition OK - Profilé vérifié")
                            rtf.NewLine()
                        End If

                End Select

            End With

            'Vérification plastifiée de la section à la flexion DEVIEE
            rtf.NewLine()
            rtf.InsertTab()
            rtf.Italic = True : rtf.Underline = True
            rtf.WriteString("Vérification en flexion déviée:")
            rtf.Underline = False : rtf.Italic = False
            rtf.NewLine()

            'Détermination de Vpl
            If Interaction_V_M = True Then
                With .Prof
                    Av = .A - (2 * (.b) * .tf / 100) + ((.tw + 2 * .r) * .tf / 100)
                    If Av < (.hw * .tw / 100) Then Av = (.hw * .tw / 100)
                    VplRdyy = (Av * .fy * 10) / Math.Sqrt(3)         'only shear area, sans prise en compte de An ni de Av,net
                    Av = 2 * .b * .tf / 100 + ((.tw + 2 * .r) * .tw / 100)
                    VplRdzz = (Av * .fy * 10) / Math.Sqrt(3)
                End With

                If Vedy > 0.5 * VplRdyy OrElse Vedz > 0.5 * VplRdzz Then
                    Sous_Titre = "Vedy > 0.5 * VplRd et Vedz > 0.5 * VplRdz"
                    If Vedy < 0.5 * VplRdyy And Vedz > 0.5 * VplRdzz Then Sous_Titre = "Vedy < 0.5 * VplRd et Vedz > 0.5 * VplRdz"
                    If Vedy > 0.5 * VplRdyy And Vedz < 0.5 * VplRdzz Then Sous_Titre = "Vedy > 0.5 * VplRd et Vedz < 0.5 * VplRdz"

                    rtf.WriteString(Sous_Titre & "  - Prise en compte du cisaillement dans la valeur des Moments Résistants de flexion (art. 6.2.8(2))")
                    rtf.NewLine()
                Else
                    rtf.WriteString("Vedy < 50%.VplRd et Vedz < 50%.VplRdz  - Cisaillement sans objet pour la valeur des Moments Résistants de flexion (art. 6.2.8(2)) ")
                    rtf.NewLine()
                End If
            Else
                rtf.WriteString("Flexion maximale en milieu de travée, effort tranchant inférieur à la moitié de la valeur de la résistance plastique au cisaillement donc pas d'effet de réduction sur le calcul des moments résistants")
                rtf.NewLine()
            End If

            ' rho is shared by both reduction branches. Bending is classified by Classe_Flexyy
            ' alone.
            Dim rho As Double
            Select Case .Prof.Classe_Flexyy
                Case 1, 2
                    ' Wpl in cm³ times fy in MPa gives units of 0.1 daN.m, hence the division by
                    ' 10. Example: 39.41 × 235 / 10 ≈ 926.1 daN.m.
                    My_Rd = .Prof.Wply * .Prof.fy / 10          'daN.m
                    Mz_Rd = .Prof.Wplz * .Prof.fy / 10          'daN.m

                    ' And evaluates both sides. With the interaction off, the zero resistances
                    ' still produce False through the first operand, so neither reduction runs.
                    If Interaction_V_M = True And (Vedy > 0.5 * VplRdyy OrElse Vedz > 0.5 * VplRdzz) Then
                        If Vedy > 0.5 * VplRdyy Then
                            Dim Aw, Wply_red As Double
                            Aw = .Prof.hw * .Prof.tw * 0.01
                            ' rho grows from 0 when V is half of Vpl to 1 when V reaches Vpl.
                            ' Example: V = 0.75·Vpl gives (1.5 − 1)² = 0.25.
                            rho = (2 * Vedy / VplRdyy - 1) ^ 2
                            ' rho exceeds 0.99 once V/Vpl passes about 0.9975. The check then
                            ' stops, so no bending result is produced.
                            If rho > 0.99 Then
                                rtf.WriteString("Effort tranchant Ved = " & Vedy.ToString("#,##0.0") & " daN > " & VplRdyy.ToString("#,##0.0") & " = Vpl,Rd -> Non Conforme")
                                rtf.NewLine()
                                rtf.WriteString("La résistance de la section ne sera pas évaluée, vous devez changer de dimension de profilé.")
                                rtf.NewLine()
                                ' The group must be closed here because Exit Sub skips the final
                                ' WriteEndGroup. Without this call the RTF group opened at the
                                ' start would stay unbalanced.
                                rtf.WriteEndGroup()
                                Verif = False
                                Exit Sub
                            End If
                            rtf.WriteString("Réduction de la limite d'élasticité de " & (rho * 100).ToString("##.00") & "% pour l'aire de cisaillement Av (§6.2.8(3) et §6.2.10(3)")
                            rtf.NewLine()
                            ' Aw² is in cm⁴ and tw/10 is in cm, so the reduction is in cm³.
                            ' Example: rho=0.25, Aw=3.63, tw=4.1 gives 0.25 × 13.18 / 1.64 ≈ 2.01,
                            ' so Wply 39.41 becomes about 37.40.
                            Wply_red = .Prof.Wply - rho * Aw ^ 2 / (4 * .Prof.tw / 10)
                            My_Rd = Wply_red * .Prof.fy / 10        'daN.m
                        End If
                        ' On this branch Mz_Rd is set back to the unreduced plastic value. A
                        ' warning is still added.
                        If Vedz > 0.5 * VplRdzz Then
                            rho = (2 * Vedz / VplRdzz - 1) ^ 2
                            If rho > 0.99 Then
                                rtf.WriteString("Effort tranchant Vedz = " & Vedz.ToString("#,##0.0") & " daN > " & VplRdzz.ToString("#,##0.0") & " = Vpl,Rdz -> Non Conforme")
                                rtf.NewLine()
                                rtf.WriteString("La résistance de la section ne sera pas évaluée, vous devez changer de dimension de profilé.")
                                rtf.NewLine()
                                rtf.WriteEndGroup()
                                Verif = False
                                Exit Sub
                            End If
                            rtf.WriteString("Réduction de la limite d'élasticité de " & (rho * 100).ToString("##.00") & "% pour l'aire de cisaillement Av (§6.2.8(3) et §6.2.10(3)")
                            rtf.NewLine()
                            rtf.WriteString("Le calcul du moment résistant réduit plastique n'a pas été implémenté dans cette version logicielle. Il est pris égal au moment résistant plastique.")
                            rtf.NewLine()
                            mesg = "Vedz > 0.5 * VplRdz : Le calcul du moment résistant réduit plastique n'a pas été implémenté dans cette version logicielle. Il est pris égal au moment résistant plastique."
                            Aff.msg_Avertiss.Add(mesg)
                            Mz_Rd = .Prof.Wplz * .Prof.fy / 10              'daN.m
                        End If
                    End If

                    ' My enters squared and Mz enters linearly. Example: My/My_Rd = 0.5 and
                    ' Mz/Mz_Rd = 0.25 give 0.25 + 0.25 = 0.5.
                    Critere = ((Myy / My_Rd) ^ 2) + (Mz / Mz_Rd)

                    rtf.WriteString("Pour une section de classe " & .Prof.Classe_Flexyy.ToString("#0") & ", la résistance de la section à la flexion déviée est assurée si (My / Mry)^2 + (Mz / Mrz) < 1 : équation (6.41) de l'article 6.2.9.1(6)")
                    rtf.NewLine()
                Case 3
                    ' In class 3, My_Rd and Mz_Rd hold the elastic moduli in cm³, not moments.
                    ' Critere is later compared with fy, and the moduli are printed as Wely/Welz.
                    ' A moment in daN.m over a modulus in cm³, times 10, gives MPa.
                    My_Rd = .Prof.Wely          'cm3
                    Mz_Rd = .Prof.Welz          'cm3

                    ' On the class 3 reduction paths the elastic moduli are kept unchanged. Each
                    ' branch either aborts when rho > 0.99 or adds a warning.
                    If Interaction_V_M = True And (Vedy > 0.5 * VplRdyy OrElse Vedz > 0.5 * VplRdzz) Then
                        If Vedy > 0.5 * VplRdyy Then
                            rho = (2 * Vedy / VplRdyy - 1) ^ 2
                            If rho > 0.99 Then
                                rtf.WriteString("Effort tranchant Ved = " & Vedy.ToString("#,##0.0") & " daN > " & VplRdyy.ToString("#,##0.0") & " = Vpl,Rd -> Non Conforme")
                                rtf.NewLine()
                                rtf.WriteString("La résistance de la section ne sera pas évaluée, vous devez changer de dimension de profilé.")
                                rtf.NewLine()
                                rtf.WriteEndGroup()
                                Verif = False
                                Exit Sub
                            End If
                            rtf.WriteString("Réduction de la limite d'élasticité de " & (rho * 100).ToString("##.00") & "% pour l'aire de cisaillement Av (§6.2.8(3) et §6.2.10(3)")
                            rtf.NewLine()
                            rtf.WriteString("Le calcul du moment résistant réduit élastique n'a pas été implémenté dans cette version logicielle. Il est pris égal au moment résistant élastique.")
                            rtf.NewLine()
                            mesg = "Vedy > 0.5 * VplRd : Flexion dans le plan Le calcul du moment résistant réduit élastique n'a pas été implémenté dans cette version logicielle. Il est pris égal au moment résistant élastique."
                            Aff.msg_Avertiss.Add(mesg)
                            My_Rd = .Prof.Wely
                        End If
                        If Vedz > 0.5 * VplRdzz Then
                            rho = (2 * Vedz / VplRdzz - 1) ^ 2
                            If rho > 0.99 Then
                                rtf.WriteString("Effort tranchant Vedz = " & Vedz.ToString("#,##0.0") & " daN > " & VplRdzz.ToString("#,##0.0") & " = Vpl,Rdz -> Non Conforme")
                                rtf.NewLine()
                                rtf.WriteString("La résistance de la section ne sera pas évaluée, vous devez changer de dimension de profilé.")
                                rtf.NewLine()
                                rtf.WriteEndGroup()
                                Verif = False
                                Exit Sub
                            End If
                            rtf.WriteString("Réduction de la limite d'élasticité de " & (rho * 100).ToString("##.00") & "% pour l'aire de cisaillement Av (§6.2.8(3) et §6.2.10(3)")
                            rtf.NewLine()
                            rtf.WriteString("Le calcul du moment résistant réduit élastique n'a pas été implémenté dans cette version logicielle. Il est pris égal au moment résistant élastique.")
                            rtf.NewLine()
                            mesg = "Vedz > 0.5 * VplRdz : Flexion dans le plan Le calcul du moment résistant réduit élastique n'a pas été implémenté dans cette version logicielle. Il est pris égal au moment résistant élastique."
                            Aff.msg_Avertiss.Add(mesg)
                            Mz_Rd = .Prof.Welz
                        End If
                        Critere = (Myy / My_Rd + Mz / Mz_Rd) * 10
                        rtf.WriteString("Pour une section de classe " & .Prof.Classe_Flexyy.ToString("#0") & " en présence d'effet de l'effort tranchant sur la résistance de la section à l'effort de flexion, la résistance de la section à la flexion déviée est assurée si (My / WelRy) + (Mz / WelRz) < fy/γM0 : équation (6.42) de l'article 6.2.9.2(1)")
                        rtf.NewLine()

                    Else
                        Critere = (Myy / My_Rd + Mz / Mz_Rd) * 10
                        rtf.WriteString("Pour une section de classe " & .Prof.Classe_Flexyy.ToString("#0") & " en l'absence d'effet de l'effort tranchant sur la résistance de la section à l'effort de flexion, la résistance de la section à la flexion déviée est assurée si (My / Wely) + (Mz / Welz) < fy/γM0 : équation (6.42) de l'article 6.2.9.2(1)")
                        rtf.NewLine()
                    End If
                ' A class 4 section closes the group and sets Verif to False before returning, so
                ' no moments or criterion are written.
                Case 4       'Calcul d'une section de classe 4 - Supra
                    Verif = False
                    rtf.WriteEndGroup() 'Ce sous-programme Calcule avec un autre profilé
                    Exit Sub
            End Select
            ' This line is reached for classes 1, 2 and 3 and for any value outside 1 to 4. For
            ' such a value no case above sets Critere, so it stays 0, and the Select below prints
            ' nothing more.
            rtf.WriteString("My = " & Myy.ToString("#,##0.0") & " daN.m")
            rtf.NewLine()
            rtf.WriteString("Mz = " & Mz.ToString("#,##0.0") & " daN.m")
            rtf.NewLine()

            Select Case .Prof.Classe_Flexyy
                Case 1, 2
                    rtf.WriteString("Mry = " & My_Rd.ToString("#,##0.0") & " daN.m - Calculé en plasticité.")
                    rtf.NewLine()
                    rtf.WriteString("Mrz = " & Mz_Rd.ToString("#,##0.0") & " daN.m - Calculé en plasticité.")
                    rtf.NewLine()

                    ' Only a value strictly below 1 passes. A value of exactly 1 goes to the
                    ' failure branch and adds a warning.
                    If Critere < 1 Then
                        rtf.WriteString("(My / Mry)^2 + (Mz / Mrz) = " & Critere.ToString("#0.000") & " < 1 : équation (6.41) vérifié.")
                        rtf.NewLine()
                    Else
                        rtf.WriteString("(My / Mry)^2 + (Mz / Mrz) = " & Critere.ToString("#0.000") & " > 1 : équation (6.41) NON vérifié.")
                        rtf.NewLine()
                        mesg = "Résistance de la section à la flexion déviée :" & Environment.NewLine & "(My / Mry)^2 + (Mz / Mrz) = " & Critere.ToString("#0.000") & " > 1 : équation (6.41) NON vérifié."
                        Aff.msg_Avertiss.Add(mesg)
                    End If
                Case 3
                    rtf.WriteString("Wely = " & My_Rd.ToString("#,##0.0") & " cm3 - module élastique yy.")
                    rtf.NewLine()
                    rtf.WriteString("Welz = " & Mz_Rd.ToString("#,##0.0") & " cm3 - module élastique zz.")
                    rtf.NewLine()

                    ' The stress is compared with fy directly, and only a value strictly below fy
                    ' passes.
                    If Critere < .Prof.fy Then
                        rtf.WriteString("(My / Wely) + (Mz / Welz) = " & Critere.ToString("#0.00") & " < fy/γM0 = " & .Prof.fy.ToString("#0") & " : équation (6.42) vérifié.")
                        rtf.NewLine()
                    Else
                        rtf.WriteString("(My / Wely) + (Mz / Welz) = " & Critere.ToString("#0.00") & " > fy/γM0 = " & .Prof.fy.ToString("#0") & " : équation (6.42) NON vérifié.")
                        rtf.NewLine()
                        mesg = "Résistance de la section à la flexion déviée :" & Environment.NewLine & "(My / Wely) + (Mz / Welz) = " & Critere.ToString("#0.00") & " > fy/γM0 = " & .Prof.fy.ToString("#0") & " : équation (6.42) NON vérifié."
                        Aff.msg_Avertiss.Add(mesg)
                    End If
            End Select

            ' Closes the group opened at the start, on the normal path. Each early exit closes it
            ' itself.
            rtf.WriteEndGroup()
        End With

    End Sub

End Module
