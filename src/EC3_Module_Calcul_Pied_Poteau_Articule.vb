' Checks or sizes the base of a pinned steel column and writes each step into an RTF calculation
' note that is saved at the end. The steps run in a fixed order: bearing resistance of the
' foundation under compression, plate and anchor rods in uplift, column web in tension, anchorage
' length, shear through Verif_Effort_Tranchant_Pied, column-to-plate welds, rigidity criteria and
' a summary. Values found early feed later steps. The compression sizing sets the tp and fyp that
' the uplift sizing starts from, the effective length Lefft from the plate uplift check is reused
' for the web, and the bearing depth tcr is passed to the shear check. Sized dimensions and
' resistances go back to the caller through the ByRef parameters. When Avertiss is False, failed
' checks raise a dialog, and answering No to a Yes/No dialog saves the note written so far and
' leaves the sub.
Imports System.IO
Imports To_Rtf

Partial Module EC3
    ''' <summary>
    ''' Lengths are in metres and are printed in millimetres by multiplying by 1000, forces are in
    ''' kN, and strengths (fck, fyp, fyc) are in N/mm². The plate arguments bp, hp, tp, fyp and awc,
    ''' and the rod arguments Nbtige and Cl_Fub, are used as given when their dim_auto flag is False
    ''' and are replaced by sized values when it is True. Ars and hcal are ByVal, so their sized or
    ''' corrected values stay inside this sub.
    ''' </summary>
    Public Sub Calcul_Pied_Poteau_Articule(ByVal fck As Integer, ByVal fcMort As Integer, ByVal NcEd As Double, ByRef bp As Double, ByRef hp As Double,
                                           ByRef tp As Double, ByRef awc As Double, ByRef fyp As Integer, ByVal bc As Double, ByVal hc As Double,
                                           ByVal fyc As Integer, ByVal tf As Double, ByVal tw As Double, ByVal hw As Double, ByVal hf As Double,
                                           ByVal hcal As Double, ByVal NtEd As Double, ByVal Ars As Double, ByRef Nbtige As Integer, ByRef E_Tige As Double,
                                           ByRef Cl_Fub As Double, ByRef Mod_Prof_beche As Integer, ByRef type_prof_beche As Integer, ByRef dn As Double, ByRef fyb As Integer,
                                           ByVal VedMax As Double, ByVal Ned3 As Double, ByVal Ved1 As Double, ByVal Ved2 As Double, ByVal Nels As Double,
                                           ByVal teta As Double, ByVal Avertiss As Boolean, ByVal dim_auto_platine As Boolean,
                                           ByVal dim_auto_tige As Boolean, ByVal dim_auto_beche As Boolean, ByRef NcRd As Double,
                                           ByRef Hf1 As Double, ByRef Ft1Rd As Double, ByRef Ft3Rd As Double, ByRef Ftwc As Double,
                                           ByRef lbeq As Double, ByRef Vrd As Double, ByRef VplRd As Double, ByRef MplRd As Double,
                                           ByRef MnEd As Double, ByRef NsecEd As Double, ByRef NtfRd As Double, ByRef P_local_Ame As Double,
                                           ByRef a_beche As Double, ByRef A_sem As Double, ByRef C_rig1 As Double,
                                           ByRef C_rig2 As Double, ByRef Note_de_calcul As String)
        ' bcr is the bearing width along a flange and tcr the bearing depth across it. hcr is the
        ' width of the web strip and mp the actual plate overhang past the flange. res and res1
        ' are the current and previous estimates of the bearing strength.
        Dim bcr, tcr, hcr, mp, Fw, beta, hres As Double
        Dim Phi, Ft, m As Double
        Dim n1 As Integer
        Dim AireBc1, AireBc2, AireRes2, Xpbc As Double
        Dim alpha1, S2, lula1, lula2 As Double
        Dim Cw, c, Lefft1, Lefft2, Lefft, FtRd1 As Double
        Dim t, ep_conge As Double
        Dim fub, fyblin As Integer
        Dim fd, fy As Double
        Dim Tx_HEA As String
        Dim alpha_cc As Integer
        Dim gamma_M0, gamma_M2, beta_j, res, res1 As Double
        Dim f1, f2, f3, Sy As Double
        Dim N_semelle, N_ame As Double
        ' Starts True. It is handed to Verif_Effort_Tranchant_Pied and read back after that call,
        ' where False makes the sub return before the weld, rigidity and summary sections.
        Dim Avertiss1 As Boolean = True
        Dim f As IO.StringWriter = New IO.StringWriter
        ' Every paragraph goes through r into the in-memory writer f. Each save path calls
        ' r.Generate() before it takes f.ToString() and writes the text to a file.
        Dim r As New RtfAnsiTextWriter(f, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))
        Dim message As String = ""
        Dim rtfText As String
        Dim reponse As Integer
        Dim limite_traction_d_Acier As Double ' En N/mm²
        Dim beta_w As Double ' EN 1993-1-8 Tableau 4.1

        r.NewParagraph(RtfAnsiTextWriter.Align.Center)
        r.Bold = True
        r.FontSize = 18
        r.Underline = True
        r.WriteString("Note de calcul du pied de poteau articulé")
        r.NewLine()
        r.Bold = False
        r.FontSize = 10
        r.Underline = False
        r.NewParagraph(RtfAnsiTextWriter.Align.Left)
        r.WriteString("Note de calcul du : ")
        message = Mise_en_Forme_date(Date.Now)
        r.WriteString(message)
        r.NewLine()
        r.WriteString("Rédacteur : ")
        r.NewLine()
        r.WriteString("Chantier : ")
        r.NewLine()
        r.WriteString("Logiciel : Calculette Métal version 1.0  2010 - 2011")
        r.NewLine()
        r.NewLine()
        r.FontSize = 12
        r.Underline = True
        r.WriteString("1 - Rappel des hypothèses")
        r.FontSize = 10
        r.NewLine()
        r.NewLine()
        r.WriteString("Efforts à l'Etat Limite Ultime")
        r.Underline = False
        r.NewLine()
        r.WriteString("Effort de compression maximale:     Ned:" + (NcEd).ToString("#,##0.00") + " KN")
        r.NewLine()
        r.WriteString("Effort de traction maximale:     Ned:" + (NtEd).ToString("#,##0.00") + " KN")
        r.NewLine()
        r.WriteString("Effort tranchant maximal:     Ved: " + VedMax.ToString("#,##0.00") + " KN")
        r.NewLine()
        r.NewLine()
        ' The three dim_auto flags only choose the wording here; the matching sizing happens in
        ' the sections further down.
        If dim_auto_platine = True Then
            r.WriteString("-> Dimensionnement de la platine par le logiciel")
            r.NewLine()
        Else
            r.WriteString("-> Vérification des dimensions de la platine par le logiciel")
            r.NewLine()
            ' The plate values are held in metres and printed in millimetres, so hp = 0.22 appears
            ' as 220.0 mm.
            message = "Dimensions de la platine: hp = " + (hp * 1000).ToString("#,##0.0") + " mm, bp = " + (bp * 1000).ToString("#,##0.0") + " mm, tp = " + (tp * 1000).ToString("#,##0.0") + " mm, limite élasticité = " + fyp.ToString + " MPa"
            r.WriteString(message)
            r.NewLine()
        End If
        r.NewLine()
        If dim_auto_tige = True Then
            r.WriteString("-> Dimensionnement des tiges d'ancrage par le logiciel")
            r.NewLine()
        Else
            r.WriteString("-> Vérification des dimensions des tiges d'ancrage par le logiciel")
            r.NewLine()
        End If
        r.NewLine()
        If dim_auto_beche = True Then
            r.WriteString("-> Dimensionnement de la bèche par le logiciel")
            r.NewLine()
        Else
            r.WriteString("-> Vérification des dimensions de la bèche par le logiciel")
            r.NewLine()
        End If
        r.NewLine()
        r.WriteString("--> Vérification du pied de poteau à la compression pure: EN 1993-1-8 §6.2.8.2")
        r.NewLine()
        ' Calcul de la compression résistante
        alpha_cc = 1 ' Coeff de l'annexe nationale
        gamma_M0 = 1.0 ' Coeff de l'annexe nationale
        gamma_M2 = 1.25 ' Coeff de l'annexe nationale
        ' Example: fck = 25 gives fcd = 25 / 1.5 = 16.67 N/mm², the value used for the
        ' concentrated-load resistance in the bearing iteration.
        fd = alpha_cc * fck / 1.5 ' Résistance de calcul du béton en compression (γc = 1,5)
        r.WriteString("Résistance à la compression du béton: fcd = αcc.fck/γc")
        r.NewLine()
        r.WriteString("fcd = " + fd.ToString("#0.00"))
        r.NewLine()
        If dim_auto_platine = True Then
            ' Automatic sizing starts from a plate 10 mm wider than the column on each side. For
            ' example, a 200 x 190 mm column gives a first plate of 220 x 210 mm. The sizing loop
            ' grows both sides by 10 mm only after every thickness and grade has been tried.
            hp = hc + 2 * 0.01
            bp = bc + 2 * 0.01
        End If
        ' Contrôle de la résistance du mortier
        If fcMort < 1 / 5 * fck Then
            ' The limit is a fifth of fck: with fck = 25, any mortar below 5 N/mm² is replaced by
            ' the concrete strength.
            fcMort = fck
            r.WriteString("La résistance du matériau de scellement est insuffisante!.")
            r.NewLine()
            r.WriteString("Pour la suite du calcul, Fc mortier = Fc béton")
            r.NewLine()
        End If
        ' Epaisseur du calage
        If hcal > 0.2 * hp Or hcal > 0.2 * bp Then
            ' The test uses Or, so a calage too thick for either plate side triggers the reset,
            ' but the new value is always taken from hp. With hp = 0.22 m, 0.19 × 220 = 41.8 mm,
            ' which the next two lines round to 42 mm. The corrected value reaches the shear check
            ' called later.
            hcal = 0.19 * hp ' Epaisseur du calage préconisée
            hcal = Math.Round(hcal * 1000)
            hcal = hcal / 1000
            message = "Epaisseur du calage excède 0,2 fois la largeur/hauteur de la platine" + Environment.NewLine _
                + "La condition de l'EN 1993-1-8 §6.2.5(7) n'est pas respectée, l'épaisseur" + Environment.NewLine _
                + "est modifiée et prise égale à " + (hcal * 1000).ToString("#") + " mm." + Environment.NewLine _
                + "Voulez-vous continuer le calcul? (Oui/Non)"
            ' When Avertiss is True the dialog is skipped and the calculation goes on with the
            ' corrected value. When it is False, No saves the note up to this point and leaves the
            ' sub, and Yes carries on.
            If Avertiss = False Then
                reponse = MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If reponse = DialogResult.No Then
                    Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                    r.Generate()
                    rtfText = f.ToString()
                    File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                    Exit Sub
                End If

            End If
            r.WriteString("Epaisseur du calage excède 0,2 fois la largeur/hauteur de la platine" + Environment.NewLine _
                + "La condition de l'EN 1993-1-8 §6.2.5(7) n'est pas respectée, l'épaisseur" +
                "est modifiée et prise égale à " + (hcal * 1000).ToString("#") + " mm.")
            r.NewLine()
        End If
        ' Calcul de la resistance du matériau de scellement de la section en compression du pied!
        beta_j = 2 / 3 ' Vaut 2/3 ou 1 suivant le dosage du mortier - EN 1993-1-8 §6.2.5
        r.WriteString("Coefficient du matériau de scellement:  βj = 2/3")
        r.NewLine()
        ' Above 50 mm of calage the mortar must reach the concrete strength. When it is lower,
        ' fcMort is raised to fck after the same optional Yes/No dialog.
        If hcal > 0.05 Then
            If fcMort < fck Then
                message = "L'épaisseur de calage étant supérieure à 5 cm, la résistance caractéristique" + Environment.NewLine _
                    + "du mortier de calage doit être au moins égale à la résistance caractéristique" + Environment.NewLine _
                    + "du béton de fondation. La résistance du mortier est donc modifiée dans la suite" + Environment.NewLine _
                    + "du calcul." + Environment.NewLine _
                    + "Voulez-vous continuer le calcul? (Oui/Non)"
                If Avertiss = False Then
                    reponse = MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If reponse = DialogResult.No Then
                        Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                        r.Generate()
                        rtfText = f.ToString()
                        File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                        Exit Sub
                    End If
                End If
                fcMort = fck
                r.WriteString("L'épaisseur de calage étant supérieure à 5 cm, la résistance caractéristique" + "du mortier de calage doit être au moins égale à la résistance caractéristique" +
                              "du béton de fondation. La résistance du mortier est donc prise égale à celle du béton dans la suite" +
                              "du calcul.")
                r.NewLine()
            End If
        End If
        ' The bearing-strength iteration starts from 2·fck/3, for example 16.67 N/mm² when fck =
        ' 25. res keeps its last converged value from one outer sizing pass to the next, so a
        ' later pass starts close to the result for the previous plate.
        res1 = 2 * fck / 3 ' Valeur initiale de la résistance du matériau de scellement
        res = res1
        If dim_auto_platine Then
            ' The plate starts as thick as the thicker of flange and web, snapped up to the next
            ' of 10, 15, 20, 25 or 30 mm by the chain below. For example, tf = 10.7 mm becomes 15
            ' mm, and exactly 15 mm is kept because each test is strict. Anything above 25 mm
            ' becomes 30 mm. tp therefore always holds one of those five literals, which the
            ' Select Case below needs because it compares Doubles for equality.
            If tf > tw Then tp = tf Else tp = tw
            If tp < 0.01 Then tp = 0.01
            If tp > 0.01 And tp < 0.015 Then tp = 0.015
            If tp > 0.015 And tp < 0.02 Then tp = 0.02
            If tp > 0.02 And tp < 0.025 Then tp = 0.025
            If tp > 0.025 Then tp = 0.03
            ' Sizing starts with the column steel grade and a 4 mm weld throat awc. The uplift
            ' check uses awc through Cw, and awc is also passed to the shear check.
            fyp = fyc
            awc = 0.004
            n1 = 0
            ' This is the outer sizing loop. Each pass computes NcRd for the current plate, and as
            ' long as NcRd does not exceed NcEd the next pass makes the plate stronger. n1 is 0 on
            ' the first pass, so the starting plate is tested unchanged, and it is set to 1 after
            ' each pass.
            Do
                If n1 = 1 Then
                    ' Thickness steps 10 → 15 → 20 → 25 → 30 mm. After 30 mm it falls back to 10
                    ' mm with the next grade, S235 → S275 → S355 → S420 → S460. After S460 the
                    ' plate grows by 10 mm in each direction and restarts at S235. Example: a 15
                    ' mm S235 plate that fails is retried at 20 mm S235, and a 30 mm S235 plate is
                    ' retried at 10 mm S275.
                    Select Case tp
                        Case 0.01
                            tp = 0.015
                            n1 = 0
                        Case 0.015
                            tp = 0.02
                            n1 = 0
                        Case 0.02
                            tp = 0.025
                            n1 = 0
                        Case 0.025
                            tp = 0.03
                            n1 = 0
                        Case 0.03
                            tp = 0.01
                            n1 = 0
                            Select Case fyp
                                Case 235
                                    fyp = 275
                                Case 275
                                    fyp = 355
                                Case 355
                                    fyp = 420
                                Case 420
                                    fyp = 460
                                Case 460
                                    bp += 0.01
                                    hp += 0.01
                                    fyp = 235
                                    ' Growth stops once either plate side exceeds 1.5 times the
                                    ' matching column side; for example, bc = 0.2 m allows bp up
                                    ' to 0.30 m. The sub then shows an OK-only warning, saves the
                                    ' note and returns.
                                    If bp > 1.5 * bc Or hp > 1.5 * hc Then
                                        message = "Compression trop importante sur la platine: Nced = " + NcEd.ToString("#,##0.0") + " KN." + Environment.NewLine _
                                            + "Une platine d'épaisseur 30mm, de dimesions " + (hp * 1000).ToString + "x" + bp.ToString + " mm " _
                                            + "et de nuance d'acier S460 ne suffit pas à reprendre l'effort " + Environment.NewLine _
                                            + "Modifiez votre modélisation."
                                        MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                                        r.Generate()
                                        rtfText = f.ToString()
                                        File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                                        Avertiss1 = False
                                        Exit Sub
                                    End If
                            End Select
                    End Select
                End If
                ' Fixed-point iteration. The projection width m depends on the bearing strength,
                ' and the bearing strength depends on the area that m defines. It stops when two
                ' successive values differ by less than 1 %, or after the passes that
                ' Fin_Iteration_fjd allows.
                Do ' Début de la méthode itérative basée sur les résultats préconisés par l'EN 1993-1-8 §6.2.5

                    res1 = res ' valeur initiale
                    ' m is the additional bearing width c = tp·√(fy / (3·fjd·γM0)) of EN 1993-1-8
                    ' §6.2.5(4), with γM0 = 1. Example: tp = 0.02 m, fyp = 235 and fjd = 16.67
                    ' give √(235/50) = 2.168 and m = 0.0434 m. With bc = 0.2 m this gives bcr =
                    ' 0.287 m before the cap to bp.
                    m = tp * (fyp / (3 * res1)) ^ 0.5 ' Largeur saillante de la platine
                    bcr = bc + 2 * m ' Elargissement du fut du poteau dû à l'encrage de la platine
                    If bcr > bp Then bcr = bp ' La largeur de l'élargissement est limitée à la largeur de la platine
                    ' When the two flange projections 2m are deeper than the web height hw, the
                    ' strips under both flanges meet. The bearing area is then one rectangle
                    ' 2·bcr·tcr, with tcr reaching the web mid-height, and there is no separate
                    ' web strip (Fw = hcr = 0). Otherwise the area is the two flange strips plus a
                    ' web strip of length hw − 2m and width tw + 2m.
                    If 2 * m > hw Then ' Hauteur saillante de la platine
                        ' If the plate does not reach m beyond the column, the projection past the
                        ' flange is limited to the real overhang mp = (hp − hc)/2. For example, hp
                        ' = 0.21 m and hc = 0.19 m give mp = 10 mm.
                        If hp < hc + 2 * m Then
                            mp = (hp - hc) / 2
                            tcr = tf + mp + hw / 2
                        Else
                            tcr = tf + m + hw / 2
                        End If
                        AireBc2 = 2 * bcr * tcr ' Aire de béton comprimée sous le poteau
                        Fw = 0
                        hcr = 0
                    Else
                        If hp < hc + 2 * m Then
                            mp = (hp - hc) / 2
                            tcr = tf + mp + m
                        Else
                            tcr = tf + m * 2
                        End If
                        AireBc1 = 2 * bcr * tcr ' Aire de béton sous les semelles du poteau
                        Fw = hw - 2 * m
                        hcr = tw + 2 * m
                        AireBc2 = AireBc1 + Fw * hcr ' Aire de béton comprimée sous le poteau
                    End If

                    ' Hf1 = 2·bcr is reported in the note as the minimum foundation depth. beta is
                    ' the width of the distribution area: bcr + hf when the foundation is deeper
                    ' than 0.1 m but shallower than 2·bcr, and 3·bcr otherwise.
                    Hf1 = 2 * bcr
                    If hf > 0.1 And Hf1 > hf Then beta = bcr + hf Else beta = 3 * bcr

                    ' The distribution area AireRes2 follows the shape of the bearing area. It is
                    ' one block when the strips meet, and otherwise flange blocks of depth 3·tcr
                    ' plus a web block. In the second case AireBc1 and beta are overwritten as
                    ' scratch values, so they no longer hold the flange area or the width computed
                    ' just above.
                    If 2 * m + 2 * tcr > hw Then
                        hres = 2 * tcr + hw / 2
                        AireRes2 = 2 * beta * hres
                    Else
                        hres = 3 * tcr
                        AireBc1 = 2 * beta * hres
                        hres = 3 * hcr
                        beta = hw - 2 * m - 2 * tcr
                        AireRes2 = AireBc1 + beta * hres
                    End If
                    ' Xpbc is the concentrated-load resistance Ac0·fcd·√(Ac1/Ac0) of EN 1992-1-1
                    ' §6.7, with Ac0 = AireBc2 and Ac1 = AireRes2, and res = βj·Xpbc/Ac0 is the
                    ' new bearing strength. Example: Ac1 = 4·Ac0 with fcd = 16.67 gives res = 2/3
                    ' × 16.67 × 2 = 22.2 N/mm². A new res changes m, which changes the areas
                    ' again, hence the loop.
                    Xpbc = fd * AireBc2 * (AireRes2 / AireBc2) ^ 0.5
                    res = beta_j * Xpbc / AireBc2
                Loop Until Fin_Iteration_fjd(res, res1)
                ' NcRd uses res1, the strength the last areas were computed from, not the newest
                ' res. Areas in m² times N/mm² times 1000 give kN: 0.05 m² at 16.67 N/mm² gives
                ' 833.5 kN.
                NcRd = AireBc2 * res1 * 1000 ' Effort résistant du béton de fondation
                n1 = 1
            Loop Until NcRd > NcEd
            rtfText = "Les conditions de résistance du béton de fondation à la compression sont" + " satisfaites." + Environment.NewLine _
                + "Effort résistant NcRd = " + NcRd.ToString("#,##0.0") + "KN > Effort sollicitant Ned = " + NcEd.ToString("#,##0.0") + " KN." + Environment.NewLine _
                + "Dimensions de la platine: hp = " + (hp * 1000).ToString("#,##0.0") + " mm, bp = " + (bp * 1000).ToString("#,##0.0") + " mm, tp = " + (tp * 1000).ToString("#,##0.0") + " mm, limite élasticité = " + fyp.ToString + " MPa"
            r.WriteString(rtfText)
            r.NewLine()
            r.WriteString("Profondeur minimale de fondation pour valider le calcul de la platine: " + (Hf1 * 1000 + 1).ToString("#,##0") + " mm.")
            r.NewLine()
        Else
            ' Verification mode runs the same fixed-point iteration once on the given plate,
            ' without changing it. Any change to the bearing formulas must be made both in this
            ' loop and in the one in the sizing branch.
            Do ' Début de la méthode itérative basée sur les résultats préconisés par l'EN 1993-1-8 §6.2.5

                res1 = res ' valeur initiale
                m = tp * (fyp / (3 * res1)) ^ 0.5 ' Largeur saillante de la platine
                bcr = bc + 2 * m ' Elargissement du fut du poteau dû à l'encrage de la platine
                If bcr > bp Then bcr = bp ' La largeur de l'élargissement est limitée à la largeur de la platine
                If 2 * m > hw Then ' Hauteur saillante de la platine
                    If hp < hc + 2 * m Then
                        mp = (hp - hc) / 2
                        tcr = tf + mp + hw / 2
                    Else
                        tcr = tf + m + hw / 2
                    End If
                    AireBc2 = 2 * bcr * tcr ' Aire de béton comprimée sous le poteau
                    Fw = 0
                    hcr = 0
                Else
                    If hp < hc + 2 * m Then
                        mp = (hp - hc) / 2
                        tcr = tf + mp + m
                    Else
                        tcr = tf + m * 2
                    End If
                    AireBc1 = 2 * bcr * tcr ' Aire de béton sous les semelles du poteau
                    Fw = hw - 2 * m
                    hcr = tw + 2 * m
                    AireBc2 = AireBc1 + Fw * hcr ' Aire de béton comprimée sous le poteau
                End If

                Hf1 = 2 * bcr
                If hf > 0.1 And Hf1 > hf Then beta = bcr + hf Else beta = 3 * bcr

                If 2 * m + 2 * tcr > hw Then
                    hres = 2 * tcr + hw / 2
                    AireRes2 = 2 * beta * hres
                Else
                    hres = 3 * tcr
                    AireBc1 = 2 * beta * hres
                    hres = 3 * hcr
                    beta = hw - 2 * m - 2 * tcr
                    AireRes2 = AireBc1 + beta * hres
                End If
                Xpbc = fd * AireBc2 * (AireRes2 / AireBc2) ^ 0.5
                res = beta_j * Xpbc / AireBc2
            Loop Until Fin_Iteration_fjd(res, res1)
            NcRd = AireBc2 * res1 * 1000 ' Effort résistant du béton de fondation
            ' A failed bearing check is written to the note in every case; the dialog only decides
            ' whether the calculation goes on.
            If NcRd < NcEd Then
                message = "Résistance du béton de fondation insuffisante: fck = " + fck.ToString() + " Mpa" + Environment.NewLine _
                    + "Dimensions de la platine trop faibles: hp = " + (hp * 1000).ToString("#,##0.0") + " mm, bp = " + (bp * 1000).ToString("#,##0.0") + " mm, tp = " + (tp * 1000).ToString("#,##0.0") + " mm, limite élasticité = " + fyp.ToString + " MPa" + Environment.NewLine _
                    + "Effort résistant = " + NcRd.ToString("#,##0.0") + "KN < Effort sollicitant = " + NcEd.ToString("#,##0.0") + " KN."
                r.WriteString(message)
                r.NewLine()
                message = "Résistance du béton insuffisante, dimensions de la platine trop faibles" + Environment.NewLine _
                    + "Effort résistant = " + NcRd.ToString("#,##0.0") + "KN < Effort sollicitant = " + NcEd.ToString("#,##0.0") + " KN." + Environment.NewLine _
                    + "Voulez-vous continuer le calcul? (Oui/Non)"
                If Avertiss = False Then
                    reponse = MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If reponse = DialogResult.No Then
                        Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                        r.Generate()
                        rtfText = f.ToString()
                        File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                        Exit Sub
                    End If
                End If
            Else
                rtfText = "Les conditions de résistance du béton de fondation à la compression sont" + " satisfaites." + Environment.NewLine _
                    + "Effort résistant NcRd = " + NcRd.ToString("#,##0.0") + "KN > Effort sollicitant Ned = " + NcEd.ToString("#,##0.0") + " KN." + Environment.NewLine _
                    + "Dimensions de la platine: hp = " + (hp * 1000).ToString("#,##0.0") + " mm, bp = " + (bp * 1000).ToString("#,##0.0") + " mm, tp = " + (tp * 1000).ToString("#,##0.0") + " mm, limite élasticité = " + fyp.ToString + " MPa"
                r.WriteString(rtfText)
                r.NewLine()
                r.WriteString("Profondeur minimale de fondation pour valider le calcul de la platine: " + (Hf1 * 1000 + 1).ToString("#,##0") + " mm.")
                r.NewLine()
            End If
        End If

        ' EN 1993-1-8 §6.2.6.12   ' §6.2.6.3 §6.2.6.4 §6.2.4 (applicable assez facilement au pied suivant §6.2.8.3(1))
        r.WriteString("--> Vérification du pied de poteau à la traction pure: EN 1993-1-8")
        r.NewLine()
        ' 1) Vérification de la zone tendue sous la platine
        ' Soulèvement
        ' EN 1993-1-8 §6.2.6.5, facteur partiel γM0
        If Not dim_auto_platine Then
            ' Cw is the distance from a rod to the toe of the web weld, with the weld taken as
            ' 0.8·a·√2 on each side. For example, E_Tige = 0.15 m, tw = 0.0065 m and awc = 0.004 m
            ' give Cw = (0.15 − 0.0065 − 0.00905)/2 = 0.0672 m. c is the distance from a rod to
            ' the plate edge, for rods E_Tige apart.
            Cw = (E_Tige - tw - 1.6 * awc * 2 ^ 0.5) / 2
            c = (bp - E_Tige) / 2
            Lefft1 = 2 * Math.PI * Cw
            Lefft2 = 4 * Cw + 1.25 * c
            ' The effective length is the smaller of the circular pattern 2π·Cw and the
            ' non-circular pattern 4·Cw + 1.25·c. With the numbers above and bp = 0.22 m, c =
            ' 0.035 m, so the choice is between 0.4224 and 0.3126, and Lefft = 0.3126 m.
            Lefft = Math.Min(Lefft1, Lefft2)
            FtRd1 = 1 / 4 * Lefft * tp ^ 2 * fyp * 1000 / gamma_M0
            ' FtRd1 is the plastic moment 0.25·Lefft·tp²·fy/γM0 in kN·m, and the plate resistance
            ' is 2·FtRd1/Cw. Continuing the example with tp = 0.02 m and S235 gives FtRd1 = 7.35
            ' kN·m and Ft1Rd = 218.6 kN.
            Ft1Rd = 2 * FtRd1 / Cw ' Résistance à la traction de la platine sous poteau
            ' When the given plate fails in uplift, the failure is written to the note with both
            ' forces.
            If Ft1Rd < NtEd Then
                message = "Résistance de la platine sous poteau au soulèvement insuffisante"
                If Avertiss = False Then
                    reponse = MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If reponse = DialogResult.No Then
                        Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                        r.Generate()
                        rtfText = f.ToString()
                        File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                        Exit Sub
                    End If
                End If
                rtfText = "Résistance de la platine sous poteau au soulèvement insuffisante" + Environment.NewLine _
                    + "Mode de ruine par plastification totale de la platine ou partielle de la platine avec" +
                    " ruine des boulons" + Environment.NewLine + "Effort de soulèvement Fted = " +
                    NtEd.ToString("#,##0.0") + " KN > Résistance à la traction FtRd = " +
                    Ft1Rd.ToString("#,##0.0") + " KN -> Non satisfaisant"
                r.WriteString(rtfText)
                r.NewLine()
            Else
                rtfText = "Mode de ruine par plastification totale de la platine ou partielle de la platine avec" +
                    " ruine des boulons" + Environment.NewLine + "Effort résistant FtRd = " +
                    Ft1Rd.ToString("#,##0.0") + " KN > Effort de soulèvement Fted = " +
                    NtEd.ToString("#,##0.0") + " KN -> OK"
                r.WriteString(rtfText)
                r.NewLine()
            End If
        Else
            ' Uplift sizing starts from the tp and fyp left by the compression step. n1 counts
            ' passes, so the first pass tests that plate unchanged. The stepping order is the same
            ' as in compression, but this loop never changes bp or hp. After 30 mm at S460 the sub
            ' stops with a warning and saves the note.
            n1 = 0
            Do
                If n1 > 0 Then
                    Select Case tp
                        Case 0.01
                            tp = 0.015
                        Case 0.015
                            tp = 0.02
                        Case 0.02
                            tp = 0.025
                        Case 0.025
                            tp = 0.03
                        Case 0.03
                            tp = 0.01
                            Select Case fyp
                                Case 235
                                    fyp = 275
                                Case 275
                                    fyp = 355
                                Case 355
                                    fyp = 420
                                Case 420
                                    fyp = 460
                                Case 460
                                    message = "Traction trop importante sur la platine: Ft = " + NtEd.ToString("#,##0.0") + " KN." + Environment.NewLine _
                                        + "Une platine d'épaisseur 30mm et de nuance d'acier S460 ne suffit pas à reprendre l'effort " + Environment.NewLine _
                                        + "Modifiez votre modélisation."
                                    MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                                    r.Generate()
                                    rtfText = f.ToString()
                                    File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                                    Avertiss1 = False
                                    Exit Sub
                            End Select
                    End Select
                End If
                Cw = (E_Tige - tw - 1.6 * awc * 2 ^ 0.5) / 2
                c = (bp - E_Tige) / 2
                Lefft1 = 2 * Math.PI * Cw
                Lefft2 = 4 * Cw + 1.25 * c
                Lefft = Math.Min(Lefft1, Lefft2)
                FtRd1 = 1 / 4 * Lefft * tp ^ 2 * fyp * 1000 / gamma_M0
                Ft1Rd = 2 * FtRd1 / Cw ' Résistance à la traction de la platine sous poteau
                n1 = n1 + 1
            Loop Until Ft1Rd > NtEd ' Boucle de vérification de la platine
            rtfText = "Mode de ruine par plastification totale de la platine ou partielle de la platine avec" +
                " ruine des boulons" + Environment.NewLine + "Effort résistant FtRd = " +
                Ft1Rd.ToString("#,##0.0") + " KN > Effort de soulèvement Fted = " +
                NtEd.ToString("#,##0.0") + " KN -> OK"
            r.WriteString(rtfText)
            r.NewLine()
        End If

        ' 2) Vérification des tiges d'ancrage
        Select Case Cl_Fub
            ' fub and fyblin are the ultimate and yield strengths in N/mm² of the rod class.
            ' Cl_Fub is a Double matched exactly against these literals, and a class not listed
            ' leaves both at zero.
            Case 4.6
                fub = 400
                fyblin = 240
            Case 4.8
                fub = 400
                fyblin = 320
            Case 5.6
                fub = 500
                fyblin = 300
            Case 5.8
                fub = 500
                fyblin = 400
            Case 6.8
                fub = 600
                fyblin = 480
            Case 8.8
                fub = 800
                fyblin = 640
            Case 10.9
                fub = 1000
                fyblin = 900
        End Select
        ' Rod resistance uses k2 = 0.9 of EN 1993-1-8 Table 3.4 with γM2 = 1.25 and the stress
        ' area Ars in m². Example: 2 rods of class 4.6 with Ars = 0.000245 m² give 2 × 0.9 × 400 ×
        ' 245 / 1.25 / 1000 = 141.1 kN.
        Ft3Rd = Nbtige * 0.9 * fub * Ars * 1000 / gamma_M2 ' Résistance à la traction des boulons
        If dim_auto_tige Then
            ' Each pass moves one size up the rod table and then recomputes the resistance. The
            ' loop ends as soon as Ft3Rd is no longer below NtEd.
            Do While Ft3Rd < NtEd
                ' Here Ft is the current stress area in mm², used only to pick the next size. For
                ' example, 157 mm² is below 158, so the next size is M18 with 192 mm². The 84.3
                ' mm² of M12 is just below 84.4, so M12 moves on to M14.
                Ft = Ars * 1000 ^ 2
                If Ft < 84.4 Then
                    Phi = 14
                    Ars = 0.000115
                Else
                    If Ft < 116 Then
                        Phi = 16
                        Ars = 0.000157
                    Else
                        If Ft < 158 Then
                            Phi = 18
                            Ars = 0.000192
                        Else
                            If Ft < 193 Then
                                Phi = 20
                                Ars = 0.000245
                            Else
                                If Ft < 246 Then
                                    Phi = 22
                                    Ars = 0.000303
                                Else
                                    If Ft < 304 Then
                                        Phi = 24
                                        Ars = 0.000353
                                    Else
                                        If Ft < 354 Then
                                            Phi = 27
                                            Ars = 0.000459
                                        Else
                                            If Ft < 460 Then
                                                Phi = 30
                                                Ars = 0.000561
                                            Else
                                                ' Past M30 the diameter restarts at M12 and the
                                                ' class rises: 4.6 and 4.8 go to 5.6, 5.6 and 5.8 go
                                                ' to 6.8, then 8.8, then 10.9. At class 10.9 with
                                                ' two rods the count doubles to four and the class
                                                ' restarts at 4.6. Class 10.9 with any other rod
                                                ' count, or a class not listed, ends the sub with a
                                                ' warning.
                                                Phi = 12
                                                Ars = 0.0000843
                                                If Cl_Fub = 4.6 Then
                                                    Cl_Fub = 5.6
                                                ElseIf Cl_Fub = 4.8 Then
                                                    Cl_Fub = 5.6
                                                ElseIf Cl_Fub = 5.6 Then
                                                    Cl_Fub = 6.8
                                                ElseIf Cl_Fub = 5.8 Then
                                                    Cl_Fub = 6.8
                                                ElseIf Cl_Fub = 6.8 Then
                                                    Cl_Fub = 8.8
                                                ElseIf Cl_Fub = 8.8 Then
                                                    Cl_Fub = 10.9
                                                ElseIf Cl_Fub = 10.9 And Nbtige = 2 Then
                                                    Nbtige = 4
                                                    Cl_Fub = 4.6
                                                Else
                                                    message = "Traction trop importante sur la platine: Ft = " _
                                                        + NtEd.ToString("#,##0.0") + " KN." + Environment.NewLine _
                                                        + "4 tiges de ø30mm de nuance 10.9 ne suffisent pas" _
                                                        + " à reprendre l'effort " + Environment.NewLine _
                                                        + "Modifiez votre modélisation."
                                                    MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                    Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                                                    r.Generate()
                                                    rtfText = f.ToString()
                                                    File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                                                    Exit Sub
                                                End If

                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                ' The class may have changed above, so fub and fyblin are read again before Ft3Rd
                ' is recomputed.
                Select Case Cl_Fub
                    Case 4.6
                        fub = 400
                        fyblin = 240
                    Case 4.8
                        fub = 400
                        fyblin = 320
                    Case 5.6
                        fub = 500
                        fyblin = 300
                    Case 5.8
                        fub = 500
                        fyblin = 400
                    Case 6.8
                        fub = 600
                        fyblin = 480
                    Case 8.8
                        fub = 800
                        fyblin = 640
                    Case 10.9
                        fub = 1000
                        fyblin = 900
                End Select
                Ft3Rd = Nbtige * 0.9 * fub * Ars * 1000 / gamma_M2 ' Résistance à la traction des boulons
            Loop
            rtfText = "Mode de ruine par plastification des boulons" + Environment.NewLine + _
                "Effort résistant FtRd = " + Ft3Rd.ToString("#,##0.0") + " KN > Effort de soulèvement Fted = " + _
                NtEd.ToString("#,##0.0") + " KN -> OK"
            r.WriteString(rtfText)
            r.NewLine()
        Else
            ' In verification mode, rods that fail are reported as not satisfactory in the note
            ' unless a No answer ends the calculation first.
            If Ft3Rd < NtEd Then
                message = "Résistance des boulons au soulèvement insuffisante" + Environment.NewLine _
                    + "Effort résistant = " + Ft3Rd.ToString("#,##0.0") + "KN < Effort sollicitant = " + NtEd.ToString("#,##0.0") + " KN." _
                    + Environment.NewLine _
                    + "Voulez-vous continuer le calcul? (Oui/Non)"
                If Avertiss = False Then
                    reponse = MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If reponse = DialogResult.No Then
                        Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                        r.Generate()
                        rtfText = f.ToString()
                        File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                        Exit Sub
                    End If

                End If
                rtfText = "Mode de ruine par plastification des boulons" + Environment.NewLine + "Effort résistant FtRd = " + Ft3Rd.ToString("#,##0.0") + " KN < Effort de soulèvement Fted = " + NtEd.ToString("#,##0.0") + " KN -> Non satisfaisant"
                r.WriteString(rtfText)
                r.NewLine()
            Else
                rtfText = "Mode de ruine par plastification des boulons" + Environment.NewLine + "Effort résistant FtRd = " + Ft3Rd.ToString("#,##0.0") + " KN > Effort de soulèvement Fted = " + NtEd.ToString("#,##0.0") + " KN -> OK"
                r.WriteString(rtfText)
                r.NewLine()
            End If

        End If

        ' 3) Vérification de l'âme du poteau en traction
        ' EN 1993-1-8 §6.2.6.8
        r.WriteString("Vérification de l'âme du poteau en traction suivant EN 1993-1-8 §6.2.6.8")
        r.NewLine()
        ' The web resistance reuses Lefft from the plate uplift check as its effective width.
        ' Example: Lefft = 0.3126 m, tw = 0.0065 m and S235 give 0.3126 × 0.0065 × 235 × 1000 =
        ' 477.5 kN.
        Ftwc = Lefft * tw * fyc * 1000 / gamma_M0
        If Ftwc < NtEd Then
            message = "Résistance de l'âme du poteau au soulèvement insuffisant"
            If Avertiss = False Then
                reponse = MessageBox.Show(message, "EC3 : Module Calcul_Pied_Poteau_Articule", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If reponse = DialogResult.No Then
                    Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
                    r.Generate()
                    rtfText = f.ToString()
                    File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
                    Exit Sub
                End If
            End If
            rtfText = "Effort résistant Ftwc = " + Ftwc.ToString("#,##0.0") + " KN < Effort de soulèvement Fted = " + NtEd.ToString("#,##0.0") + " KN -> Non satisfaisant"
            r.WriteString(rtfText)
            r.NewLine()
        Else
            rtfText = "Effort résistant Ftwc = " + Ftwc.ToString("#,##0.0") + " KN > Effort de soulèvement Fted = " + NtEd.ToString("#,##0.0") + " KN -> OK"
            r.WriteString(rtfText)
            r.NewLine()
        End If

        ' Resistance en traction de l'ancrage

        ' Calcul de la longueur d'ancrage lbeq et définition du diamètre des tiges d'ancrage
        Ft = Ars * 1000 ^ 2
        ' The diameter for the anchorage length is read back from the stress area, using
        ' thresholds just above each tabulated area. For example, 245 mm² is below 248, so φ = 20.
        ' An area of 565 mm² or more leaves Phi as it was.
        If Ft < 85 Then
            Phi = 12
        Else
            If Ft < 118 Then
                Phi = 14
            Else
                If Ft < 159 Then
                    Phi = 16
                Else
                    If Ft < 195 Then
                        Phi = 18
                    Else
                        If Ft < 248 Then
                            Phi = 20
                        Else
                            If Ft < 306 Then
                                Phi = 22
                            Else
                                If Ft < 356 Then
                                    Phi = 24
                                Else
                                    If Ft < 463 Then
                                        Phi = 27
                                    Else
                                        If Ft < 565 Then
                                            Phi = 30
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' α1 grows linearly with fck, and S2 = 0.6·α1 is the bond stress. lula1 is the basic
        ' length φ·fyb/(4·S2) in metres.
        alpha1 = 0.6 + 0.06 * fck
        S2 = 0.6 * alpha1
        lula1 = Phi * 0.001 * fyblin / (4 * S2)
        ' lula2 is the utilisation of the rods at yield, with a factor of 1.15 on fyb. Multiplying
        ' by it scales the basic length to the required length, so a rod at half its design yield
        ' force needs half the length.
        lula2 = NtEd / (Nbtige * Ars * fyblin * 1000 / 1.15)
        lula1 *= lula2
        ' For example, fck = 25 gives τs = 1.26 MPa. With φ = 20 mm and fyb = 240 the basic length
        ' is 0.952 m. At 50 % utilisation that is 0.476 m, minus 0.268 m, giving 0.21 m. A small
        ' utilisation gives less than lb,min = max(0,3.lb,rqd ; 10ø ; 100 mm) of EN 1992-1-1
        ' §8.4.4(1), which then governs.
        lbeq = lula1 - 13.39 * Phi * 0.001 ' Longueur d'ancrage minimale
        ' The 0.3 term is taken on lula1 after the scaling. The 10φ term is converted from
        ' millimetres by the 0.001 factor.
        lbeq = Math.Max(lbeq, Math.Max(0.3 * lula1, Math.Max(10 * Phi * 0.001, 0.1)))

        ' Rounded to the nearest centimetre before printing, so 0.214 m is reported as 21 cm.
        lbeq = Math.Round(lbeq * 100)
        lbeq = lbeq / 100
        r.WriteString("L'ancrage sera de " + (lbeq * 100).ToString + " cm avec crochet à 120° et retour de 3ø" + Environment.NewLine)
        r.NewLine()

        ' The shear and shear-key check writes its own section into the same writer r. It receives
        ' the corrected calage hcal, fcd, the last bearing depth tcr and the sized tp, fyp and
        ' awc. This sub's shear-key outputs are passed through to it.
        Verif_Effort_Tranchant_Pied(hcal, hc, fd, tf, VedMax, tcr, tp, awc, tw, fyc, fyp, "Pied_Articule.txt", dim_auto_beche, Avertiss, fyb, dn, Mod_Prof_beche, type_prof_beche, Vrd, VplRd, MnEd, MplRd, NsecEd, NtfRd, P_local_Ame, a_beche, r, Avertiss1)
        If Avertiss1 = False Then
            Exit Sub
        End If
        r.WriteString("Dimensionnement des soudures du poteau sur la platine:")
        r.NewLine()
        ' Welds are designed for the weaker of the two steels; for example, an S355 column on an
        ' S235 plate uses fy = 235.
        If fyc > fyp Then
            fy = fyp
        Else
            fy = fyc
        End If
        ' fu and βw of EN 1993-1-8 Table 4.1 for every grade the plate sizing can reach.
        Select Case fy
            Case 235
                limite_traction_d_Acier = 360.0 ' En N/mm²
                beta_w = 0.8 ' EN 1993-1-8 Tableau 4.1
            Case 275
                limite_traction_d_Acier = 430.0 ' En N/mm²
                beta_w = 0.85 ' EN 1993-1-8 Tableau 4.1
            Case 355
                limite_traction_d_Acier = 510.0 ' En N/mm²
                beta_w = 0.9 ' EN 1993-1-8 Tableau 4.1
            Case 450
                limite_traction_d_Acier = 550.0 ' En N/mm²
                beta_w = 1.0 ' EN 1993-1-8 Tableau 4.1
            Case 420
                limite_traction_d_Acier = 520.0 ' En N/mm²
                beta_w = 1.0 ' EN 1993-1-8 Tableau 4.1
            Case 460
                limite_traction_d_Acier = 540.0 ' En N/mm²
                beta_w = 1.0 ' EN 1993-1-8 Tableau 4.1
        End Select

        r.WriteString("la vérification se fait sous les 3 combinaisons:")
        r.NewLine()
        r.WriteString("1 - N compression max")
        r.NewLine()
        r.WriteString("2 - N traction Max")
        r.NewLine()
        r.WriteString("3 - Ved Max")
        r.NewLine()
        ' Epaisseur dimensionnante (prise égale à la platine ou au poteau suivant l'épaisseur la plus grande)
        t = Math.Max(tf, tw)
        ' The governing thickness is the largest of flange, web and plate.
        t = Math.Max(tp, t)
        ' Définie dans nos tables des soudures:
        ep_conge = (t + 0.007) / 2 : If ep_conge > 0.015 Then ep_conge = 0.015  ' Epaisseur du congé de soudure
        ' Two throat estimates come from that thickness: the fillet size (t + 7 mm)/2, capped at
        ' 15 mm, and √t − 0.5 in millimetres, with a 3 mm floor. For example, t = 20 mm gives 13.5
        ' mm and 3.97 mm.
        t = (Math.Sqrt(t * 1000) - 0.5) / 1000 : If t < 0.003 Then t = 0.003

        ' The starting throat weights the two estimates 1:3 and is rounded to whole millimetres:
        ' (13.5 + 3 × 3.97)/4 = 6.35 mm, so 6 mm.
        A_sem = (ep_conge + 3 * t) / 4 ' Gorge de soudure initiale
        A_sem = Math.Round(A_sem * 1000)
        A_sem = A_sem / 1000

        ' Sollicitation en compression de la semelle = N*Aw/A
        N_semelle = NcEd * (tf * bc) / (2 * tf * bc + hw * tw)
        ' The axial force is shared by cross-section area. Each flange takes tf·bc out of the
        ' total 2·tf·bc + hw·tw, and the web takes the rest.
        N_ame = NcEd - 2 * N_semelle ' Sollicitation de compression de l'âme
        r.WriteString("la modélisation impose que les efforts normaux soient repris par la semelle et l'âme" + _
                      " et l'effort tranchant par l'âme")
        r.NewLine()
        ' Combinaison Nmax
        ' Semelle
        A_sem = A_sem - 0.001
        ' Each combination first steps the throat back by 1 mm, because the inner loop adds 1 mm
        ' before testing; this way the throat found so far is retested first. The throat is never
        ' reset between combinations, so the final A_sem is the largest any combination needs and
        ' never less than the rounded starting value.
        Do
            Do
                A_sem = A_sem + 0.001
                ' Two fillet welds of throat A_sem run along each flange width bc. The flange
                ' force, split at 45°, gives σ⊥ = τ⊥ = N/√2 over the weld area 2·A_sem·bc, and the
                ' flange welds carry no longitudinal shear.
                f1 = N_semelle * 2 ^ 0.5 / 2 / (2 * A_sem * bc * 1000)
                f2 = N_semelle * 2 ^ 0.5 / 2 / (2 * A_sem * bc * 1000)
                f3 = 0
                Sy = (f1 ^ 2 + 3 * (f2 ^ 2 + f3 ^ 2)) ^ 0.5
            Loop Until Sy < limite_traction_d_Acier / (beta_w * gamma_M2)
        Loop Until f1 < 0.9 * limite_traction_d_Acier / gamma_M2
        ' Ame
        A_sem = A_sem - 0.001
        Do
            Do
                A_sem = A_sem + 0.001
                ' Web welds run along hw and also carry the shear of this combination as τ∥ =
                ' V/(2·A_sem·hw).
                f1 = N_ame * 2 ^ 0.5 / 2 / (2 * A_sem * hw * 1000)
                f2 = N_ame * 2 ^ 0.5 / 2 / (2 * A_sem * hw * 1000)
                f3 = Ved1 / (2 * A_sem * hw * 1000)
                Sy = (f1 ^ 2 + 3 * (f2 ^ 2 + f3 ^ 2)) ^ 0.5
            Loop Until Sy < limite_traction_d_Acier / (beta_w * gamma_M2)
        Loop Until f1 < 0.9 * limite_traction_d_Acier / gamma_M2
        ' Combinaison Nt,Ed
        A_sem = A_sem - 0.001
        Do
            Do
                A_sem = A_sem + 0.001
                ' Under uplift the whole tension NtEd goes to the web welds together with Ved2.
                ' The flange welds are not checked for this combination.
                f1 = NtEd * 2 ^ 0.5 / 2 / (2 * A_sem * hw * 1000)
                f2 = NtEd * 2 ^ 0.5 / 2 / (2 * A_sem * hw * 1000)
                f3 = Ved2 / (2 * A_sem * hw * 1000)
                Sy = (f1 ^ 2 + 3 * (f2 ^ 2 + f3 ^ 2)) ^ 0.5
            Loop Until Sy < limite_traction_d_Acier / (beta_w * gamma_M2)
        Loop Until f1 < 0.9 * limite_traction_d_Acier / gamma_M2
        ' Combinaison compression accompagnée de l'effort tranchant max
        ' Semelle

        N_semelle = Ned3 * (tf * bc) / (2 * tf * bc + hw * tw)
        ' The third combination repeats the flange and web checks with Ned3 and the largest shear
        ' VedMax, starting from the throat reached so far.
        N_ame = Ned3 - 2 * N_semelle ' Sollicitation de compression de l'âme
        A_sem = A_sem - 0.001
        Do
            Do
                A_sem = A_sem + 0.001
                f1 = N_semelle * 2 ^ 0.5 / 2 / (2 * A_sem * bc * 1000)
                f2 = N_semelle * 2 ^ 0.5 / 2 / (2 * A_sem * bc * 1000)
                f3 = 0
                Sy = (f1 ^ 2 + 3 * (f2 ^ 2 + f3 ^ 2)) ^ 0.5
            Loop Until Sy < limite_traction_d_Acier / (beta_w * gamma_M2)
        Loop Until f1 < 0.9 * limite_traction_d_Acier / gamma_M2
        ' Ame
        A_sem = A_sem - 0.001
        Do
            Do
                A_sem = A_sem + 0.001
                f1 = N_ame * 2 ^ 0.5 / 2 / (2 * A_sem * hw * 1000)
                f2 = N_ame * 2 ^ 0.5 / 2 / (2 * A_sem * hw * 1000)
                f3 = VedMax / (2 * A_sem * hw * 1000)
                Sy = (f1 ^ 2 + 3 * (f2 ^ 2 + f3 ^ 2)) ^ 0.5

            Loop Until Sy < limite_traction_d_Acier / (beta_w * gamma_M2)
        Loop Until f1 < 0.9 * limite_traction_d_Acier / gamma_M2
        ' The printed throat is the single value used for both the flange welds and the web welds.
        r.WriteString("Tous calculs faits, gorge soudure du poteau sur la platine: " + (A_sem * 1000).ToString("#") + " mm")
        r.NewLine()
        r.WriteString("Par règle de bonne construction gorge de la semelle = gorge de l'ame" + Environment.NewLine)
        r.NewLine()
        ' Calcul des conditions de rigidité!
        r.WriteString("Vérification des conditions de rigidité:")
        r.NewLine()
        ' Select Case takes the first Is clause that matches, so their order matters. hp = 0.25 m
        ' matches the first case, hp = 0.45 m the second, and anything above 0.6 m goes to Case
        ' Else.
        Select Case hp
            Case Is <= 0.3 ' 300 mm
                r.WriteString("La longueur hors-tout de la platine est inférieure à 300 mm. Le poteau est donc considéré comme articulé suivant les conditions de la clause 5.2.1(2) de l'Annexe Nationale.")
                r.NewLine()
                C_rig1 = 0
                C_rig2 = 0
            Case Is <= 0.6 ' 600 mm
                r.WriteString("La longueur hors-tout de la platine est supérieure à 300 mm et inférieure à 600mm. Le poteau est donc considéré comme articulé si les conditions de la clause 5.2.1(2) de l'Annexe Nationale sont respectées. Voir ci-dessous.")
                r.NewLine()
                ' θ·hp is in metres and is compared with 3 mm. For example, θ = 0.005 and hp =
                ' 0.45 m give 2.25 mm, which passes.
                C_rig1 = teta * hp
                If C_rig1 > 3 / 1000.0 Then
                    r.WriteString("Condition 1: θ x hp = " + (C_rig1 * 1000).ToString("#,##0.0") + " mm > 3mm -> Non satisfaisant")
                    r.NewLine()
                Else
                    r.WriteString("Condition 1: θ x hp = " + (C_rig1 * 1000).ToString("#,##0.0") + " mm < 3mm -> OK")
                    r.NewLine()
                End If
                ' Nels·θ·hc is in kN·m and is compared with 1.5, printed as 1500 kN·mm. For
                ' example, Nels = 500 kN, θ = 0.005 and hc = 0.4 m give 1.0 kN·m, printed as
                ' 1000.0 kN·mm.
                C_rig2 = Nels * teta * hc
                If C_rig2 > 1.5 Then
                    r.WriteString("Condition 2: Ned x θ x hc = " + (C_rig2 * 1000).ToString("#,##0.0") + " KN.mm > 1500 KN.mm -> Non satisfaisant")
                    r.NewLine()
                Else
                    r.WriteString("Condition 2: Ned x θ x hc = " + (C_rig2 * 1000).ToString("#,##0.0") + " KN.mm < 1500 KN.mm -> OK")
                    r.NewLine()
                End If
            Case Else
                ' Above 600 mm both rigidity values are still computed and returned, and the note
                ' prints them for information only.
                C_rig1 = teta * hp
                C_rig2 = Nels * teta * hc
                r.WriteString("La longueur hors-tout de la platine est supérieure à 600 mm. Le poteau ne peut pas être considéré comme articulé suivant les conditions de la clause 5.2.1(2) de l'Annexe Nationale. Pour info:")
                r.NewLine()
                r.WriteString("Condition 1: θ x hp = " + (C_rig1 * 1000).ToString("#,##0.0") + " mm (limite sup. = 3mm)")
                r.NewLine()
                r.WriteString("Condition 2: Ned x θ x hc = " + (C_rig2 * 1000).ToString("#,##0.0") + " KN.mm (limite sup. = 1500KN.mm)")
                r.NewLine()
        End Select
        r.WriteString(Environment.NewLine + "Récapitulatif:")
        r.NewLine()
        ' Récapitulatif:
        r.WriteString("Platine: hauteur= " + (hp * 1000).ToString + " mm, largeur= " + (bp * 1000).ToString + " mm, épaisseur= " + (tp * 1000).ToString + " mm, nuance acier= S" + fyp.ToString + ", gorge soudure= " + (A_sem * 1000).ToString + " mm.")
        r.NewLine()
        ' Phi is the diameter chosen by the area lookup above, and Cl_Fub is the class, which rod
        ' sizing may have raised.
        r.WriteString("Tiges d'ancrage: nombre de tiges= " + Nbtige.ToString + " M" + Phi.ToString + " classe " + Cl_Fub.ToString)
        r.NewLine()
        ' Mod_Prof_beche 1 gives IPN, 2 IPE and 4 HEB. Any other value keeps HEA.
        Tx_HEA = "HEA"
        Select Case Mod_Prof_beche
            Case 1
                Tx_HEA = "IPN"
            Case 2
                Tx_HEA = "IPE"
            Case 4
                Tx_HEA = "HEB"
        End Select
        r.WriteString("Bèche " + Tx_HEA + " " + type_prof_beche.ToString + ", centrée sur la platine" + _
                      " et de profondeur " + (dn * 1000).ToString + "mm, gorge soudure= " + (a_beche * 1000).ToString + " mm.")
        r.NewLine()
        ' Enregistrement de la note de calcul
        Note_de_calcul = "Ndc_Pied_Articulé_" + Mise_en_Forme_date(Date.Now) + ".rtf"
        ' A run that reaches this point saves the note under a date-based name in the folder given
        ' by Aff.msgResult. File.WriteAllText replaces any file of the same name.
        r.Generate()
        rtfText = f.ToString()
        File.WriteAllText(Aff.msgResult + "\" + Note_de_calcul, rtfText)
    End Sub
End Module
