' Writes the calculation note for a fixed column base and returns the note's file name. It first
' scans the four load combinations for the largest flange compression Fc_max and tension Ft_max.
' In sizing mode it then grows the base plate and the anchor rods until they carry those forces,
' and it adjusts the plate thickness in either mode. Each combination is then checked for tension,
' compression and moment resistance, plus stiffness where required. Shear is checked in
' Verif_Effort_Tranchant_Pied and the weld throat is sized last. Every stop, and the normal end,
' renders the RTF built in the StringWriter and saves it under General.Aff.msgResult.
Imports System.IO
Imports To_Rtf

Partial Module EC3


    ''' <summary>
    ''' Lengths are in metres, strengths in MPa, forces in kN and moments in kN.m. MEd, NEd and VEd
    ''' are read at indices 1 to 4: 1 is maximum compression, 2 maximum tension, 3 maximum shear and
    ''' 4 maximum moment. Index 0 is never read. A positive NEd is tension and a negative one is
    ''' compression. hp, bp, tp, fyp, awc, Cl_Fub, nbTige, hcal and fcmort are ByVal, so changes
    ''' made while sizing stay local. The caller gets results only through the note and the ByRef
    ''' outputs such as Ars, NcRd, lbeq and a_sem.
    ''' </summary>
    Public Sub Calcul_Pied_Poteau_Encastre(ByVal fck As Integer, ByVal bc As Double, ByVal hc As Double, ByVal hwc As Double, ByVal tfc As Double, ByVal twc As Double, ByVal Fyc As Integer, ByVal SAc As Double, ByVal Wel As Double, ByVal Wpl As Double, ByVal Iyy As Double, ByVal Mod_prof As Integer, ByVal Type_prof As Integer, ByVal hcal As Double, ByVal fcmort As Integer, ByVal Hf As Double,
                                           ByVal hp As Double, ByVal bp As Double, ByVal tp As Double, ByVal fyp As Integer, ByVal dim_auto_Platine As Boolean, ByVal Avertiss As Boolean, ByVal dim_auto_tige As Boolean, ByRef Ars As Double, ByVal Cl_Fub As Double, ByVal nbTige As Integer, ByVal extige As Double, ByVal mtige As Double, ByVal E_Tige As Double, ByVal awc As Double, ByVal dim_auto_beche As Boolean, ByVal ossature As Integer, ByVal Lc As Double,
                                           ByRef fyb As Integer, ByRef dn As Double, ByRef Mod_Prof_beche As Integer, ByRef type_prof_beche As Integer, ByVal MEd As Double(), ByVal NEd As Double(), ByVal VEd As Double(), ByRef NcRd As Double, ByRef Hf1 As Double, ByRef lbeq As Double, ByRef Vrd As Double, ByRef VplRd As Double, ByRef MnEd As Double, ByRef MplRd As Double, ByRef NsecEd As Double, ByRef NtfRd As Double, ByRef P_local_Ame As Double, ByRef a_beche As Double, ByRef a_sem As Double, ByRef Note_de_calcul As String)
        '----------------------------------------------------------------------------------------------
        ' dimensionnement ou vérification d'un assemblage en pied de poteau encastré
        '---------------------generation de la note de calcul----------------------------------------------------------------------------
        Dim Fc_max As Double, Fc As Double, Ft_max As Double, Ft As Double, ti As Double, long_T As Double, larg_T As Double, A_tige As Double
        Dim beta_w As Double, lambda_mc As Double, d_tige As Double, limite_c1 As Double, limite_c1b As Double, limite_c2 As Double
        Dim Mc_Rd As Double, m_Rd1 As Double, m_Rd2 As Double
        Dim cas As Integer, fub As Integer, fyb_tige As Integer, Classe_Section_semelle As Integer, Classe_Section1 As Integer, fu As Integer
        Dim fcd As Double, fj As Double, fj2 As Double, e_1 As Double, e_2 As Double, e_bord As Double, m_x As Double, m_ext As Double, Mpl_Rd As Double
        Dim Aeff As Double, Ac1 As Double, leff_T As Double, dim_x As Double, beff As Double, leff_nc As Double, leff_cp As Double
        Dim lg1 As Double, lg2 As Double, lg3 As Double, leff As Double, c_T As Double, c_lim As Double, FRdu As Double
        Dim lb_rqd As Double, fctd As Double, Ft12Rd As Double, sigma As Double, alpha_cc As Double, beta_j As Double, gamaM0 As Double, gamaM2 As Double
        Dim fbd As Double, tau_perp As Double, tau_par As Double, Ft12Rd_int As Double, Ft3Rd As Double, FtRd As Double, Ftwc_Rd As Double
        Dim Ncr As Double, Nc_Rd As Double, Nc_Rd1 As Double, Nc_Rd2 As Double, z_lev As Double, zt As Double, Zc As Double, m_Rd As Double
        Dim N_sem As Double, N_mom As Double, N_ame As Double, a_sem1 As Double, a_ame As Double, a_max As Double, t_a As Double, sig_eq As Double
        ' i_comb is reused. It is the combination index in both force loops and the weld loop. In
        ' the plate sizing loop it is a flag: 0 means the first attempt, 1 means the previous
        ' attempt failed.
        Dim i_comb As Integer, Classe_Section As Integer, Evc As Integer, fy_min As Integer, rep As Integer
        Dim Classe_Section_ame As Integer
        Dim eps As String = String.Empty
        ' Suite is passed to Classification_Profile, Calcul_Rigidite_Pied and
        ' Verif_Effort_Tranchant_Pied. It is tested after each call to decide whether to save the
        ' note and stop.
        Dim Suite As Boolean = True


        'debut de generation du texte
        'avec utilitaires
        Dim sw As New StringWriter
        ' All RTF output goes into the StringWriter sw. Nothing reaches disk until rtf.Generate()
        ' runs and sw.ToString() is written with File.WriteAllText.
        Dim rtf As New RtfAnsiTextWriter(sw, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))
        rtf.NewParagraph(RtfAnsiTextWriter.Align.Center)
        rtf.Bold = True
        rtf.FontSize = 18
        rtf.Underline = True
        rtf.WriteString("Note de calcul du pied de poteau encastré")
        rtf.NewLine()
        rtf.Bold = False
        rtf.FontSize = 10
        rtf.Underline = False
        rtf.NewParagraph(RtfAnsiTextWriter.Align.Left)
        rtf.WriteString("Note de calcul du : ")
        ' The same date formatting also builds every note file name below, so the title date and
        ' the file name come from the same routine.
        eps = General.Mise_en_Forme_date(Now)
        rtf.WriteString(eps)
        rtf.NewLine()
        rtf.WriteString("Rédacteur : ")
        rtf.NewLine()
        rtf.WriteString("Chantier : ")
        rtf.NewLine()
        rtf.WriteString("Logiciel : Calculette Métal version 1.0  2010 - 2011")
        rtf.NewLine()
        rtf.NewLine()
        rtf.FontSize = 12
        rtf.Underline = True
        rtf.WriteString("1 - Rappel des hypothèses")
        rtf.FontSize = 10
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Efforts à l'Etat Limite Ultime")
        rtf.Underline = False
        rtf.NewLine()

        ' This needs NEd, VEd and MEd to hold at least five elements, because indices 1 to 4 are
        ' read directly.
        rtf.WriteString("Combinaison pour compression maximale:     Ned:" + NEd(1).ToString("#,##0.00") + " KN   -   Ved: " + VEd(1).ToString("#,##0.00") + " KN  -   Med: " + MEd(1).ToString("#,##0.00") + " KN.m")
        rtf.NewLine()
        rtf.WriteString("Combinaison pour traction maximale:     Ned:" + NEd(2).ToString("#,##0.00") + " KN   -   Ved: " + VEd(2).ToString("#,##0.00") + " KN  -   Med: " + MEd(2).ToString("#,##0.00") + " KN.m")
        rtf.NewLine()
        rtf.WriteString("Combinaison pour effort tranchant maximal:     Ned:" + NEd(3).ToString("#,##0.00") + " KN   -   Ved: " + VEd(3).ToString("#,##0.00") + " KN  -   Med: " + MEd(3).ToString("#,##0.00") + " KN.m")
        rtf.NewLine()
        rtf.WriteString("Combinaison pour moment de flexion maximal:     Ned:" + NEd(4).ToString("#,##0.00") + " KN   -   Ved: " + VEd(4).ToString("#,##0.00") + " KN  -   Med: " + MEd(4).ToString("#,##0.00") + " KN.m")
        rtf.NewLine()
        rtf.NewLine()
        If dim_auto_Platine Then
            rtf.WriteString("-> Dimensionnement de la platine par le logiciel")
            rtf.NewLine()
        Else
            rtf.WriteString("-> Vérification des dimensions de la platine par le logiciel")
            rtf.NewLine()
            'generation de la note de calcul
            eps = "Dimensions de la platine: hp = " + (hp * 1000).ToString("#,##0.0") + " mm, bp = " + (bp * 1000).ToString("#,##0.0") + " mm, tp = " + (tp * 1000).ToString("#,##0.0") + " mm, limite élasticité = " + fyp.ToString + " MPa"
            rtf.WriteString(eps)
            rtf.NewLine()
        End If

        rtf.NewLine()
        If dim_auto_tige Then
            rtf.WriteString("-> Dimensionnement des tiges d'ancrage par le logiciel")
            rtf.NewLine()
        Else
            rtf.WriteString("-> Vérification des dimensions des tiges d'ancrage par le logiciel")
            rtf.NewLine()
        End If

        rtf.NewLine()
        If dim_auto_beche Then
            rtf.WriteString("-> Dimensionnement de la bèche par le logiciel")
            rtf.NewLine()
        Else
            rtf.WriteString("-> Vérification des dimensions de la bèche par le logiciel")
            rtf.NewLine()
        End If

        rtf.NewLine()


        ' gamaM0 = 1 applies to plate bending, column web and section resistance. gamaM2 = 1.25
        ' applies to rod tension and welds.
        i_comb = 0
        gamaM0 = 1
        gamaM2 = 1.25
        ' Fc_max and Ft_max start at zero, the default for Double locals. A combination can only
        ' raise them, so they end as the largest flange compression and rod tension over the four
        ' combinations.
        Do
            i_comb = i_comb + 1
            '-------------------------------------------GEOMETRIE ET INERTIE DE LA SECTION ASSEMBLEE-------------------------------------------------------
            sigma = (Math.Abs(MEd(i_comb))) / (Wel * 0.000001) - (Math.Abs(NEd(i_comb))) / SAc

            ' Tension (NEd ≥ 0) with axial stress at least equal to bending stress means the whole
            ' base lifts (case 1). Compression with sigma < 0 means the whole base bears (case 3).
            ' Otherwise the base is partly compressed (case 2).
            If NEd(i_comb) >= 0 Then
                If sigma <= 0 Then
                    cas = 1
                Else
                    'bloc avec une partie en compression
                    cas = 2
                End If
            ElseIf NEd(i_comb) < -0.0000001 Then
                If sigma < 0 Then
                    cas = 3
                Else
                    cas = 2
                End If
            End If
            Select Case cas
                Case 1
                    'bloc tiré
                    Fc = 0
                    ' The moment becomes a flange couple over the lever arm hc − tfc, and half of
                    ' the axial force goes to each flange. Example: MEd = 100, hc = 0.30, tfc =
                    ' 0.02 gives 100/0.28 = 357.1 kN.
                    Ft = (Math.Abs(MEd(i_comb))) / (hc - tfc) + NEd(i_comb) / 2

                Case 2
                    'bloc avec une partie en compression
                    Fc = Math.Abs(MEd(i_comb)) / (hc - tfc) - NEd(i_comb) / 2
                    Fc = 2 * (Math.Abs(Fc))
                    Ft = Math.Abs(MEd(i_comb)) / (hc - tfc) + NEd(i_comb) / 2

                Case 3
                    'bloc en compression
                    Fc = Math.Abs(MEd(i_comb)) / (hc - tfc) - NEd(i_comb) / 2
                    Fc = 2 * (Math.Abs(Fc))
                    Ft = 0
            End Select

            If Fc_max < Fc Then Fc_max = Fc
            If Ft_max < Ft Then Ft_max = Ft
        Loop Until i_comb = 4

        alpha_cc = 1 'valeur proposé par l'EN 1992,1-1
        ' With alpha_cc = 1 and γc = 1.5, fck = 25 gives fcd = 16.67 MPa. Every bearing resistance
        ' below starts from fcd.
        fcd = alpha_cc * fck / 1.5 'resistance du béton de la fondation
        rtf.WriteString("Résistance à la compression du béton: fcd = αcc.fck/γc = " + fcd.ToString("#0.00") + " MPa.")
        rtf.NewLine()

        ' Grout weaker than 0.2·fck is reported and replaced by fck for the rest of the run.
        If fcmort < 0.2 * fck Then
            rtf.WriteString("La résistance du matériau de scellement est insuffisante!.")
            rtf.NewLine()
            rtf.WriteString("Pour la suite du calcul, Fc mortier = Fc béton")
            rtf.NewLine()
            fcmort = fck
        End If

        'verification des conditions concernant la platine---------------------------------------------------------------
        ' --- dimensionnement des plaques d'assise: --- 
        ' prédimensionnement automatique par le logiciel.
        If dim_auto_Platine Then
            ' Automatic sizing starts from a plate 200 mm deeper and 60 mm wider than the column.
            ' The sizing loop then enlarges it in 10 mm steps if needed.
            hp = hc + 0.2 'valeur arbitraire prise ici
            bp = bc + 0.06 'valeur arbitraire prise ici
        End If
        ' When the grout is thicker than 0.2 times either plate dimension, it is reset to 0.19·hp,
        ' rounded to the nearest millimetre. Example: hp = 0.50 gives hcal = 0.095 m, shown as 95
        ' mm.
        If hcal > 0.2 * hp Or hcal > 0.2 * bp Then
            'la condition de l'EN 1993-1-8 §6.2.5(7) pour la validité de la méthode n'est pas respectée
            'on affiche un message, on continue avec une épaisseur réduite à 0,19 fois la hauteur de la platine
            hcal = 0.19 * hp
            hcal = Math.Round(hcal * 1000)
            hcal = hcal / 1000
            eps = "Epaisseur du calage excède 0,2 fois la largeur/hauteur de la platine" + Environment.NewLine + _
                  "La condition de l'EN 1993-1-8 §6.2.5(7) n'est pas respectée, l'épaisseur" + Environment.NewLine + _
                  "est modifiée et prise égale à " + (hcal * 1000).ToString("#") + " mm." + Environment.NewLine + _
                  "Voulez-vous continuer le calcul? (Oui/Non)"
            ' With Avertiss True no dialog is shown and the run continues. Answering No saves the
            ' note as written so far and leaves the method.
            If Avertiss = False Then
                rep = MessageBox.Show(eps, "EC3 : Module Calcul_Pied_Poteau_Encastre", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If rep = vbNo Then
                    Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                    rtf.Generate()
                    Dim contents As String = sw.ToString()
                    File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                    Exit Sub
                End If
            End If
            rtf.WriteString("Epaisseur du calage excède 0,2 fois la largeur/hauteur de la platine")
            rtf.NewLine()
            eps = "La condition de l'EN 1993-1-8 §6.2.5(7) n'est pas respectée, l'épaisseur" + _
                      "est modifiée et prise égale à " + (hcal * 1000).ToString("#") + " mm."
            rtf.WriteString(eps)
            rtf.NewLine()

        End If

        ' beta_j = 2/3 is the joint coefficient that turns the concentrated bearing strength into
        ' the design bearing stress fj.
        beta_j = 2 / 3
        ' Grout thicker than 50 mm must be at least as strong as the foundation concrete, so a
        ' weaker fcmort is raised to fck.
        If hcal > 5 / 100 Then
            If fcmort < fck Then
                '32.6.4(6) Lorsque l'épaisseur de scellement est supérieure à 0,05 fois la dimension la plus faible de la plaque d'appui,
                '   il convient que la résistance caractéristique du matériau de scellement soit au moins égale à la résistance caractéristique du béton de la fondation
                eps = "L'épaisseur de calage étant supérieure à 5 cm, la résistance caractéristique" + Environment.NewLine + _
                      "du mortier de calage doit être au moins égale à la résistance caractéristique" + Environment.NewLine + _
                      "du béton de fondation. La résistance du mortier est donc modifiée dans la suite" + Environment.NewLine + _
                      "du calcul." + Environment.NewLine + _
                      "Voulez-vous continuer le calcul? (Oui/Non)"
                If Avertiss = False Then
                    rep = MessageBox.Show(eps, "EC3 : Module Calcul_Pied_Poteau_Encastre", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    If rep = vbNo Then
                        Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                        rtf.Generate()
                        Dim contents As String = sw.ToString()
                        File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                        Exit Sub
                    End If
                End If
                eps = "L'épaisseur de calage étant supérieure à 5 cm, la résistance caractéristique" + _
                      "du mortier de calage doit être au moins égale à la résistance caractéristique" + _
                      "du béton de fondation. La résistance du mortier est donc modifiée dans la suite" + _
                      "du calcul."
                rtf.WriteString(eps)
                rtf.NewLine()
                fcmort = fck
            End If
        End If

        ' Starting guess for the bearing stress fj. Both fixed-point loops on fj begin from this
        ' value.
        fj = 2 * fck / 3 'contrainte valeur initiale
        fj2 = fj ' valeur initiale

        If dim_auto_Platine Then
            rtf.NewLine()
            rtf.FontSize = 12
            rtf.Underline = True
            rtf.NewBulletListEntry()
            rtf.WriteString("2 - Prédimensionnement de la plaque d'assise:")
            rtf.FontSize = 10
            rtf.Underline = False
            rtf.NewLine()
            rtf.EndNumberedListEntry()
            eps = "Le prédimensionnement de la plaque d'assise est conduit suivant les dispositions figurant dans le document Access Steel SN043a §4.4"
            rtf.WriteString(eps)
            rtf.NewLine()

            'recherche de tp
            If tfc > twc Then
                tp = tfc
            Else
                tp = twc
            End If
            If tp < 0.01 Then tp = 0.01
            If tp > 0.01 And tp < 0.015 Then tp = 0.015
            If tp > 0.015 And tp < 0.02 Then tp = 0.02
            If tp > 0.02 And tp < 0.025 Then tp = 0.025
            If tp > 0.025 Then tp = 0.03

            'on prédimensionne la platine
            fyp = Fyc
            ' The 4 mm weld size is fixed here for sizing. It is reused later in m_x = e −
            ' 0.8·a·√2 and in the shear check.
            awc = 0.004 'taille des soudures des tiges 1993-1-8 Table 4.1

            ' On the first pass i_comb is 0, so the plate is tested unchanged. Each failing NcRd
            ' moves to the next step: thickness 10→15→20→25→30 mm, then back to 10 mm with the
            ' next grade. After S460, hp and bp grow by 10 mm and the grade resets to S235. Growth
            ' past 1.5 times the column size ends the run.
            i_comb = 0
            Do
                If i_comb = 1 Then

                    ' Select Case compares tp exactly, so tp must hold one of the five series
                    ' values set by the snapping above.
                    Select Case tp
                        Case 0.01
                            tp = 0.015
                            i_comb = 0
                        Case 0.015
                            tp = 0.02
                            i_comb = 0
                        Case 0.02
                            tp = 0.025
                            i_comb = 0
                        Case 0.025
                            tp = 0.03
                            i_comb = 0
                        Case 0.03
                            tp = 0.01

                            i_comb = 0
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
                                    bp = bp + 0.01
                                    hp = hp + 0.01
                                    fyp = 235
                                    If bp > 1.5 * bc Or hp > 1.5 * hc Then
                                        eps = "Compression trop importante sur la platine: " + Fc_max.ToString("#,##0.0") + " KN." + Environment.NewLine + _
                                            "Une platine d'épaisseur 30mm, de dimesions " + (hp * 1000).ToString("#0.0") + "x" + (bp * 1000).ToString("#0.0") + " mm et de nuance d'acier S460 ne suffit pas à reprendre l'effort " + Environment.NewLine + _
                                            "Modifiez votre modélisation."
                                        MessageBox.Show(eps, "EC3 : Module Calcul_Pied_Poteau_Encastre", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                                        rtf.Generate()
                                        Dim contents As String = sw.ToString()
                                        File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                                        Suite = False
                                        Exit Sub
                                    End If
                            End Select
                    End Select
                End If

                ' estimation de la largeur du T équivalent
                Do
                    fj = fj2

                    'largeur d'appui additionnelle c
                    c_T = tp * (fyp / (3 * fj)) ^ 0.5
                    'dimension du T équivalent: largeur efficace sous l'âme du poteau et au nu des soudures de la semelle, par soudures d'angle pour calcul du moment par flexion dans la platine. 

                    ' estimation de la largeur de l'aile du T équivalent : 
                    beff = bc + 2 * c_T

                    ' The equivalent T flange cannot be wider than the plate.
                    If beff > bp Then beff = bp

                    'recherche de la longueur du T équivalent


                    If 2 * c_T > hwc Then 'on raboute une platine de longueur L =2 * c qui se superpose à l'âme sur la longueur c
                        If hp < hc + 2 * c_T Then
                            c_lim = (hp - hc) / 2

                            leff_T = tfc + c_lim + hwc / 2
                        Else

                            leff_T = tfc + c_T + hwc / 2
                        End If
                    Else
                        If hp < hc + 2 * c_T Then
                            c_lim = (hp - hc) / 2

                            leff_T = tfc + c_lim + c_T
                        Else
                            leff_T = tfc + c_T * 2
                        End If
                    End If


                    ''-------------------------------------verification du béton de fondation------------------------------------
                    Aeff = 2 * beff * leff_T

                    ' Hf1 = 2·beff is the foundation depth needed for full spreading, and it is
                    ' reported as the minimum depth. A foundation depth over 0.1 m but below Hf1
                    ' limits the spread width to beff + Hf. Otherwise the spread width is 3·beff.
                    Hf1 = 2 * beff
                    If Hf > 0.1 And Hf1 > Hf Then
                        lg1 = beff + Hf
                    Else
                        lg1 = 3 * beff
                    End If
                    ' Length of the spread area along the column depth. It is 2·leff_T + hwc/2
                    ' when the stubs reach across the web, and 3·leff_T otherwise.
                    If 2 * c_T + 2 * leff_T > hwc Then
                        dim_x = 2 * leff_T + hwc / 2
                    Else
                        dim_x = 3 * leff_T
                    End If

                    Ac1 = 2 * lg1 * dim_x

                    ' Equal to fcd·√(Aeff·Ac1), so fj2 = beta_j·fcd·√(Ac1/Aeff). Example: Ac1/Aeff
                    ' = 9 and fcd = 16.67 give fj2 = 2/3 × 16.67 × 3 = 33.3 MPa.
                    FRdu = fcd * Aeff * (Ac1 / Aeff) ^ 0.5 'resistance uniforme de la section

                    fj2 = beta_j * FRdu / Aeff
                Loop Until Fin_Iteration_fjd(fj2, fj)

                ' m² × MPa × 1000 gives kN. Example: Aeff = 0.01 m² with fj = 30 MPa gives 300 kN.
                NcRd = Aeff * fj * 1000 'résistance de la semelle en compression
                i_comb = 1
            Loop Until NcRd > Fc_max

            ' The accepted T-stub dimensions are kept for the stiffness calculation. The
            ' per-combination loop overwrites beff and leff_T.
            larg_T = beff
            long_T = leff_T

            eps = "Les conditions de résistance du béton de fondation à la compression sont satisfaites."
            rtf.WriteString(eps)
            rtf.NewLine()
            eps = "Effort de compression résistant du béton de la fondation NcRd = " + NcRd.ToString("#,##0.0") + "KN."
            rtf.WriteString(eps)
            rtf.NewLine()
            eps = "Cette valeur de résistance est fonction des dimensions géométriques de la semelle, de la résistance du béton et de dimensions de la platine et du poteau. Cette valeur est déterminé suivant les dispositions de l'Eurocode 2."
            rtf.WriteString(eps)
            rtf.NewLine()
            eps = "Effort de compression sollicitant de la platine Ned = " + Fc_max.ToString("#,##0.0") + " KN."
            rtf.WriteString(eps)
            rtf.NewLine()
            eps = "Cette valeur est déterminée à partir du moment et de l'effort de compression sollicitant le pied du poteau."
            rtf.WriteString(eps)
            rtf.NewLine()
            eps = "Effort résistant NcRd = " + NcRd.ToString("#,##0.0") + "KN > Effort sollicitant Ned = " + Fc_max.ToString("#,##0.0") + " KN  -  OK"
            rtf.WriteString(eps)
            rtf.NewLine()

            'EDITION DES RESULTATS POUR LA SUITE DES CALCULS.
            eps = "Dimensions de la platine: hp = " + (hp * 1000).ToString("#,##0.0") + " mm, bp = " + (bp * 1000).ToString("#,##0.0") + " mm, tp = " + (tp * 1000).ToString("#,##0.0") + " mm, limite élasticité = " + fyp.ToString + " MPa"
            rtf.WriteString(eps)
            rtf.NewLine()
            ' The depth is converted to millimetres, and 1 mm is added before the format rounds
            ' it.
            eps = "Profondeur minimale de fondation pour valider le calcul de la platine sous l'effort maximal de compression: " + (Hf1 * 1000 + 1).ToString("#,##0") + " mm."
            rtf.WriteString(eps)
            rtf.NewLine()
            rtf.WriteString("Attention, cette profondeur doit être comparée avec la longueur nécessaire au scellement des tiges d'ancrages.")
            rtf.NewLine()

        Else
            rtf.NewLine()
            rtf.FontSize = 12
            rtf.Underline = True
            rtf.NewBulletListEntry()
            rtf.WriteString("2 - Prédimensionnement de la plaque d'assise:")
            rtf.FontSize = 10
            rtf.Underline = False
            rtf.NewLine()
            rtf.EndNumberedListEntry()
            eps = "Sans objet, les dimensions de la plaque d'assise ont été renseignées directement dans le logiciel."
            rtf.WriteString(eps)
            rtf.NewLine()
        End If

        'prédimensionnement ou vérification des tiges d'ancrage
        If dim_auto_tige Then
            rtf.NewLine()
            rtf.FontSize = 12
            rtf.Underline = True
            rtf.WriteString("3 - Prédimensionnement des tiges d'ancrage:")
            rtf.FontSize = 10
            rtf.Underline = False
            rtf.NewLine()
            eps = "Le prédimensionnement des tiges d'ancrage est conduit suivant les dispositions figurant dans le document Access Steel SN043a §4.5."
            rtf.WriteString(eps)
            rtf.NewLine()

            ' d_tige = 0 means no diameter fits yet. The loop repeats, with a stronger class or
            ' more rods, until a diameter is chosen.
            d_tige = 0

            Do
                'on cherche fub et fyb
                Select Case Cl_Fub
                    Case 4.6
                        fub = 400
                        fyb_tige = 240
                    Case 4.8
                        fub = 400
                        fyb_tige = 320
                    Case 5.6
                        fub = 500
                        fyb_tige = 300
                    Case 5.8
                        fub = 500
                        fyb_tige = 400
                    Case 6.8
                        fub = 600
                        fyb_tige = 480
                    Case 8.8
                        fub = 800
                        fyb_tige = 640
                    Case 10.9
                        fub = 1000
                        fyb_tige = 900
                End Select

                'calcul de la section de tige nécessaire (restriction de l'effort de traction aux boulons directement en traction)
                Select Case nbTige
                    Case 2
                        A_tige = Ft_max * gamaM2 * 0.001 / (1.8 * fub)
                    Case 4
                        A_tige = Ft_max * gamaM2 * 0.001 / (3.6 * fub)
                End Select

                'recherche du diamètre de tige
                Select Case A_tige * 1000000
                    Case Is < 84.3
                        d_tige = 12
                        Ars = 0.0000843
                    Case Is < 115
                        d_tige = 14
                        Ars = 0.000115
                    Case Is < 157
                        d_tige = 16
                        Ars = 0.000157
                    Case Is < 192
                        d_tige = 18
                        Ars = 0.000192
                    Case Is < 245
                        d_tige = 20
                        Ars = 0.000245
                    Case Is < 303
                        d_tige = 22
                        Ars = 0.000303
                    Case Is < 353
                        d_tige = 24
                        Ars = 0.000353
                    Case Is < 459
                        d_tige = 27
                        Ars = 0.000459
                    Case Is < 561
                        d_tige = 30
                        Ars = 0.000561
                    ' No diameter up to M30 is enough, so the class is raised in the order 4.6/4.8
                    ' → 5.6 → 6.8 → 8.8 → 10.9. After 10.9 with two rods, four rods of class 4.6
                    ' are tried. Four rods of 10.9 that still fail end the run.
                    Case Else
                        If Cl_Fub = 4.6 Then
                            Cl_Fub = 5.6
                            d_tige = 0
                        ElseIf Cl_Fub = 4.8 Then
                            Cl_Fub = 5.6
                            d_tige = 0
                        ElseIf Cl_Fub = 5.6 Then
                            Cl_Fub = 6.8
                            d_tige = 0
                        ElseIf Cl_Fub = 5.8 Then
                            Cl_Fub = 6.8
                            d_tige = 0
                        ElseIf Cl_Fub = 6.8 Then
                            Cl_Fub = 8.8
                            d_tige = 0
                        ElseIf Cl_Fub = 8.8 Then
                            Cl_Fub = 10.9
                            d_tige = 0
                        ElseIf Cl_Fub = 10.9 And nbTige = 2 Then
                            nbTige = 4
                            Cl_Fub = 4.6
                            d_tige = 0
                        Else
                            eps = "Traction trop importante sur la platine: Ft = " + Ft_max.ToString("#,##0.0") + " KN." + Environment.NewLine + _
                                "4 tiges de ø30mm de nuance 10.9 ne suffisent pas à reprendre l'effort " + Environment.NewLine + _
                                "Modifiez votre modélisation."
                            MessageBox.Show(eps, "EC3 : Module Calcul_Pied_Poteau_Encastre", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                            rtf.Generate()
                            Dim contents As String = sw.ToString()
                            File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                            Suite = False
                            Exit Sub
                        End If
                End Select
            Loop Until Not (d_tige = 0)


            ' Continuing the example: 2 × 0.9 × 400 × 353e-6 × 1000 / 1.25 = 203.3 kN, which is
            ' above 200 kN.
            Ft3Rd = nbTige * 0.9 * fub * Ars * 1000 / gamaM2
            rtf.WriteString("Modélisation utilisée: mode de ruine par plastification des boulons")
            rtf.NewLine()
            ' The total count is twice nbTige because rods are placed on both sides of the column.
            rtf.WriteString("Le prédimensionnement impose " + (nbTige * 2).ToString("#") + " tiges d'ancrage M" + d_tige.ToString + " au total soit " + nbTige.ToString + " tiges M" + d_tige.ToString + " par côté, classe " + Cl_Fub.ToString)
            rtf.NewLine()
            rtf.WriteString("Effort résistant FtRd = " + Ft3Rd.ToString("#,##0.0") + " KN > Effort de soulèvement Fted = " + Ft_max.ToString("#,##0.0") + " KN -> OK")

        Else 'verification des tiges

            Select Case Cl_Fub
                Case 4.6
                    fub = 400
                    fyb_tige = 240
                Case 4.8
                    fub = 400
                    fyb_tige = 320
                Case 5.6
                    fub = 500
                    fyb_tige = 300
                Case 5.8
                    fub = 500
                    fyb_tige = 400
                Case 6.8
                    fub = 600
                    fyb_tige = 480
                Case 8.8
                    fub = 800
                    fyb_tige = 640
                Case 10.9
                    fub = 1000
                    fyb_tige = 900
            End Select

            ' In check mode the diameter is read back from the given stress area. Each threshold
            ' sits 1 mm² above the tabulated value so the exact table areas match. An area of 562
            ' mm² or more matches no case and leaves d_tige at zero.
            Select Case Ars * 1000000
                Case Is < 85
                    d_tige = 12
                Case Is < 116
                    d_tige = 14
                Case Is < 158
                    d_tige = 16
                Case Is < 193
                    d_tige = 18
                Case Is < 246
                    d_tige = 20
                Case Is < 304
                    d_tige = 22
                Case Is < 354
                    d_tige = 24
                Case Is < 460
                    d_tige = 27
                Case Is < 562
                    d_tige = 30
            End Select

            Ft3Rd = nbTige * 0.9 * fub * Ars * 1000 / gamaM2

            rtf.NewLine()
            rtf.FontSize = 12
            rtf.Underline = True
            rtf.WriteString("3 - Vérification des tiges d'ancrage:")
            rtf.FontSize = 10
            rtf.Underline = False
            rtf.NewLine()
            rtf.WriteString("Caractéristiques renseignés:  " + nbTige.ToString + " tiges M" + d_tige.ToString + " par côté, classe " + Cl_Fub.ToString)
            rtf.NewLine()
            eps = "La vérification des dimensions des tiges d'ancrage est conduit suivant les dispositions figurant dans le document Access Steel SN043a §4.5."
            rtf.WriteString(eps)
            rtf.NewLine()
            rtf.WriteString("Modélisation utilisée: mode de ruine par plastification des boulons")
            rtf.NewLine()
            ' An insufficient rod resistance is written to the note in every case. The run stops
            ' only when the dialog is shown and the answer is No.
            If Ft3Rd < Ft_max Then

                eps = "Résistance des boulons au soulèvement insuffisante" + Environment.NewLine + _
                      "Effort résistant = " + Ft3Rd.ToString("#,##0.0") + "KN < Effort sollicitant = " + Ft_max.ToString("#,##0.0") + " KN." + Environment.NewLine + _
                      "Voulez-vous continuer le calcul? (Oui/Non)"
                rtf.WriteString("Résistance des boulons au soulèvement insuffisante:")
                rtf.NewLine()
                rtf.WriteString("Effort résistant FtRd = " + Ft3Rd.ToString("#,##0.0") + " KN < Effort de soulèvement Fted = " + Ft_max.ToString("#,##0.0") + " KN -> Non satisfaisant")
                rtf.NewLine()
                If Avertiss = False Then
                    rep = MessageBox.Show(eps, "EC3 : Module Calcul_Pied_Poteau_Encastre", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    If rep = vbNo Then
                        Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                        rtf.Generate()
                        Dim contents As String = sw.ToString()
                        File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                        Suite = False
                        Exit Sub
                    End If
                End If

                'on continue
            Else

                rtf.WriteString("Effort résistant FtRd = " + Ft3Rd.ToString("#,##0.0") + " KN > Effort de soulèvement Fted = " + Ft_max.ToString("#,##0.0") + " KN -> OK")
                rtf.NewLine()
            End If
        End If

        'limite d'élasticité des tiges
        Select Case Cl_Fub
            Case 4.6
                fyb_tige = 240
            Case 4.8
                fyb_tige = 320
            Case 5.6
                fyb_tige = 300
            Case 5.8
                fyb_tige = 400
            Case 6.8
                fyb_tige = 480
            Case 8.8
                fyb_tige = 640
            Case 10.9
                fyb_tige = 900
        End Select

        'verification de la longueur minimale pour le soulèvement
        fctd = 0.6 + 0.06 * fck
        fbd = 0.6 * fctd
        lb_rqd = d_tige * 0.001 * fyb_tige / (4 * fbd)
        lbeq = lb_rqd - 13.39 * d_tige * 0.001
        lbeq = Math.Round(lbeq * 100)
        lbeq = lbeq / 100
        rtf.NewLine()
        rtf.WriteString("Longueur de scellement = " + (lbeq * 100).ToString("#,##0") + " cm.")
        rtf.NewLine()
        rtf.WriteString("Cette longueur minimale requise est déterminée suivant le BAEL avec un retour de 3ø et crochet à 120°, l'Eurocode n'indiquant aucune valeur pour des tiges lisses")
        rtf.NewLine()
        ' Rods with a yield strength above 300 MPa give a warning. If the run continues, a note is
        ' added to the report.
        If fyb_tige > 300 Then
            eps = "L'EN1993-1-8 demande au §6.2.6.12(5) de ne pas utiliser de limite d'élasticité" + Environment.NewLine + _
                  "supérieure à 300 MPa. Les tiges d'ancrage utilisées pour reprendre les efforts" + Environment.NewLine + _
                  "exercés sur la platine ont une limite d'élasticité égale à " + fyb_tige.ToString + " MPa." + Environment.NewLine + _
                  "Voulez-vous continuer le calcul? (Oui/Non)"
            If Avertiss = False Then
                rep = MessageBox.Show(eps, "EC3 : Module Calcul_Pied_Poteau_Encastre", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If rep = vbNo Then
                    Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                    rtf.Generate()
                    Dim contents As String = sw.ToString()
                    File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                    Suite = False
                    Exit Sub
                End If
            End If
            rtf.WriteString("Nota:")
            rtf.NewLine()
            eps = "L'EN1993-1-8 demande au §6.2.6.12(5) de ne pas utiliser de limite d'élasticité supérieure à 300 MPa pour les tiges d'ancrage avec crochet. Celles utilisées pour reprendre les efforts exercés sur la platine ont une limite d'élasticité égale à " + fyb_tige.ToString + " MPa (classe " + Cl_Fub.ToString + ")."
            rtf.WriteString(eps)
            rtf.NewLine()

        End If


        'verification de l'epaisseur de la platine
        Do
            Select Case nbTige
                Case 2
                    ti = Math.Sqrt(Ft_max * gamaM0 / 1000 / (fyp * 2 * Math.PI))
                Case 4
                    ti = Math.Sqrt(Ft_max * gamaM0 / 1000 / (fyp * 4 * Math.PI))

            End Select

            ' Beyond 30 mm the grade is raised one step and the thickness computed again; at S460
            ' the run ends with the note written.
            If ti > 0.03 Then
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
                        eps = "Traction trop importante sur la platine: Ft = " + Ft_max.ToString("#,##0.0") + " KN." + Environment.NewLine + _
                            "L'épaisseur excède 3 cm pour une limite d'élasticité S460: tp = " + (ti * 1000).ToString("#0.0") + Environment.NewLine + _
                            "Modifiez votre modélisation."
                        MessageBox.Show(eps, "EC3 : Module Calcul_Pied_Poteau_Encastre", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                        rtf.Generate()
                        Dim contents As String = sw.ToString()
                        File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                        Suite = False
                        Exit Sub
                End Select

            ElseIf ti > tp Then
                tp = ti
                If tp > 0.01 And tp < 0.015 Then tp = 0.015
                If tp > 0.015 And tp < 0.02 Then tp = 0.02
                If tp > 0.02 And tp < 0.025 Then tp = 0.025
                If tp > 0.025 Then tp = 0.03
            End If
        Loop Until ti <= 0.03

        '**********************************************************************************************************
        '************************************VERIFICATION*********************************************************
        '*********************************************************************************************************

        rtf.NewLine()
        rtf.FontSize = 12
        rtf.Underline = True
        rtf.WriteString("4 - Vérification de l'assemblage suivant EN 1993-1-8§6.2.8.3 et tableau 6.7")
        rtf.FontSize = 10
        rtf.Underline = False
        rtf.NewLine()

        ' Each combination runs the full check: tension resistance, compression resistance,
        ' section class, moment resistance and, if the moment passes, stiffness.
        i_comb = 0
        Do
            i_comb = i_comb + 1
            rtf.NewLine()
            rtf.Underline = True
            rtf.Bold = True
            rtf.WriteString("Combinaison " + i_comb.ToString)
            rtf.Bold = False
            rtf.Underline = False

            rtf.NewLine()
            '-------------------------------------------GEOMETRIE ET INERTIE DE LA SECTION ASSEMBLEE-------------------------------------------------------
            sigma = (Math.Abs(MEd(i_comb))) / (Wel * 0.000001) - (Math.Abs(NEd(i_comb))) / SAc

            ' A 1e-7 kN tolerance separates tension from compression. The case text is only
            ' written to the note; the resistances below do not read cas.
            If NEd(i_comb) > 0.0000001 Then
                'compression/ traction

                If sigma < 0 Then
                    cas = 1

                    rtf.WriteString("Traction sur toute la hauteur de section du poteau = platine entièrement soulevée")
                    rtf.NewLine()
                Else
                    'bloc avec une partie en compression
                    cas = 2

                    rtf.WriteString("Compression/traction sur toute la hauteur de section du poteau = platine fléchie")
                    rtf.NewLine()
                End If
            ElseIf NEd(i_comb) < -0.0000001 Then

                If sigma < 0 Then
                    'bloc en compression
                    cas = 3

                    rtf.WriteString("Compression sur toute la hauteur de section du poteau = platine entièrement comprimée")
                    rtf.NewLine()
                Else
                    'bloc avec une partie en compression
                    cas = 2

                    rtf.WriteString("Compression/traction sur toute la hauteur de section du poteau = platine fléchie")
                    rtf.NewLine()
                End If
            End If

            '------------------------------------------------------1- CALCUL DE Ftd -----------------------------------------------------------------------------
            'longueur efficace de l'élément en T 

            rtf.WriteString("1 - calcul de Ft: plaque d'assise fléchie")
            rtf.NewLine()

            rtf.WriteString("1.1 - mode 1-2: pas d'effet de levier suivant EN1998 §6.2.6.11(2)")
            rtf.NewLine()
            rtf.WriteString("Calcul sur rangée extérieure de boulons d'ancrage")
            rtf.NewLine()

            'calcul du moment résistant de la platine
            e_1 = (hp - hc) / 2
            e_2 = e_1 - extige
            e_bord = (bp - E_Tige) / 2
            m_x = e_2 - 0.8 * awc * 2 ^ 0.5
            m_ext = m_x
            lg1 = 2 * Math.PI * m_x
            lg2 = Math.PI * m_x + E_Tige
            lg3 = Math.PI * m_x + 2 * e_bord
            ' The circular effective length is the smallest of the whole-circle pattern, the
            ' pattern limited by rod spacing E_Tige, and the pattern limited by the side edges.
            leff_cp = Math.Min(lg1, lg2)
            leff_cp = Math.Min(leff_cp, lg3)
            rtf.WriteString("mécanisme circulaire: leff = " + (leff_cp * 1000).ToString("#,##0") + " mm.")
            rtf.NewLine()
            lg1 = 4 * m_x + 1.25 * extige
            lg2 = e_bord + 2 * m_x + 0.625 * extige
            lg3 = bp / 2
            ' The non-circular length is the smallest of four candidates, including half the plate
            ' width. The controlling length leff is the smaller of the circular and non-circular
            ' values.
            leff_nc = 0.5 * E_Tige + 2 * m_x + 0.625 * extige
            lg1 = Math.Min(lg1, lg2)
            lg2 = Math.Min(lg3, leff_nc)
            leff_nc = Math.Min(lg1, lg2)
            rtf.WriteString("mécanisme non circulaire: leff = " + (leff_nc * 1000).ToString("#,##0") + " mm.")
            rtf.NewLine()
            leff = Math.Min(leff_nc, leff_cp)
            ' Plastic moment of the plate strip in kN.m, and Ft12Rd = 2·Mpl/m. Example: leff =
            ' 0.15, tp = 0.02, fyp = 235 give Mpl = 3.525 kN.m. With m = 0.05 this gives 141 kN.
            Mpl_Rd = 0.25 * leff * tp ^ 2 * fyp * 1000 / gamaM0
            Ft12Rd = 2 * Mpl_Rd / m_x
            ' With four rods per side, the inner row, at distance mtige, adds its own resistance.
            ' m_ext keeps the outer-row lever for the stiffness routine before m_x is overwritten.
            If nbTige = 4 Then
                'calcul du moment résistant de la platine pour la rangée intérieure
                m_x = mtige - 0.8 * awc * 2 ^ 0.5
                leff_cp = 2 * Math.PI * m_x
                leff_nc = 4 * m_x + 1.25 * e_bord
                leff = Math.Min(leff_nc, leff_cp)
                Mpl_Rd = 0.25 * leff * tp ^ 2 * fyp * 1000 / gamaM0
                Ft12Rd_int = 2 * Mpl_Rd / m_x
                Ft12Rd = Ft12Rd + Ft12Rd_int
            End If
            rtf.WriteString("Ft1_2Rd = " + Ft12Rd.ToString("#,##0.00") + " KN.")
            rtf.NewLine()

            '------------------------------------------------------1.2- Ruine du boulon de fixation---------------------------------------------------------

            rtf.WriteString("1.2 - mode 3: ruine du boulon d'ancrage")
            rtf.NewLine()
            ' The class is read again because the sizing loop may have changed Cl_Fub from the
            ' input value.
            Select Case Cl_Fub
                Case 4.6
                    fub = 400
                    fyb_tige = 240
                Case 4.8
                    fub = 400
                    fyb_tige = 320
                Case 5.6
                    fub = 500
                    fyb_tige = 300
                Case 5.8
                    fub = 500
                    fyb_tige = 400
                Case 6.8
                    fub = 600
                    fyb_tige = 480
                Case 8.8
                    fub = 800
                    fyb_tige = 640
                Case 10.9
                    fub = 1000
                    fyb_tige = 900
            End Select

            '  verification de la ruine des boulons d'ancrage
            Ft3Rd = nbTige * 0.9 * fub * Ars * 1000 / gamaM2
            rtf.WriteString("Ft3Rd = " + Ft3Rd.ToString("#,##0.00") + " KN.")
            rtf.NewLine()
            '------------------------------------------------------1.3- Ruine de l'âme du poteau-----------------------------------------------------------------
            rtf.WriteString("1.3 - calcul de Ft: ame de poteau tendue")
            rtf.NewLine()
            'vérification de l'âme en traction = beff.twc.fywc / gammaM0
            Ftwc_Rd = leff * twc * Fyc * 1000 / gamaM0
            rtf.WriteString(" FtwcRd = " + Ftwc_Rd.ToString("#,##0.00") + " KN.")
            rtf.NewLine()

            ' The governing tension resistance is the smallest of plate bending, rod failure and
            ' web tension.
            FtRd = Math.Min(Ft12Rd, Ft3Rd)
            FtRd = Math.Min(FtRd, Ftwc_Rd) 'plus petite valeur trouvée pour la résistance en traction

            rtf.WriteString("Soit valeur minimale retenue pour la résistance minimale à la traction de l'assemblage:  FtRd")
            rtf.NewLine()

            rtf.WriteString("FtRd = " + FtRd.ToString("#,##0.00") + " KN.")
            rtf.NewLine()

            '-----------------------------------------------------2 - CALCUL DE FcRd-----------------------------------------------------------------------

            rtf.WriteString("2 - calcul de FcRd: résistance à la compression")
            rtf.NewLine()
            rtf.WriteString("2.1 - résistance du béton sous semelle")
            rtf.NewLine()
            ' Same fj fixed-point loop as in sizing, now on the final plate and with a single
            ' T-stub. Aeff = beff·leff_T and Ac1 = lg1·dim_x.
            fj = 2 * fck / 3 'contrainte valeur initiale
            fj2 = fj ' valeur initiale
            Do
                fj = fj2

                'largeur d'appui additionnelle c
                c_T = tp * (fyp / (3 * fj)) ^ 0.5

                ' estimation de la largeur de l'aile du T équivalent : 
                beff = bc + 2 * c_T

                If beff > bp Then beff = bp

                'recherche de la longueur du T équivalent


                If 2 * c_T > hwc Then 'on raboute une platine de longueur L =2 * c qui se superpose à l'âme sur la longueur c
                    If hp < hc + 2 * c_T Then
                        c_lim = (hp - hc) / 2

                        leff_T = tfc + c_lim + hwc / 2
                    Else

                        leff_T = tfc + c_T + hwc / 2
                    End If
                Else
                    If hp < hc + 2 * c_T Then
                        c_lim = (hp - hc) / 2

                        leff_T = tfc + c_lim + c_T
                    Else
                        leff_T = tfc + c_T * 2
                    End If
                End If


                ''-------------------------------------verification du béton de fondation------------------------------------
                Aeff = beff * leff_T

                Hf1 = 2 * beff
                If Hf > 0.1 And Hf1 > Hf Then
                    lg1 = beff + Hf
                Else
                    lg1 = 3 * beff
                End If
                If 2 * c_T + 2 * leff_T > hwc Then
                    dim_x = 2 * leff_T + hwc / 2
                Else
                    dim_x = 3 * leff_T
                End If

                Ac1 = lg1 * dim_x

                FRdu = fcd * Aeff * (Ac1 / Aeff) ^ 0.5 'resistance uniforme de la section

                fj2 = beta_j * FRdu / Aeff
            Loop Until Fin_Iteration_fjd(fj2, fj)

            ' Concrete bearing resistance under one flange, in kN. It competes with the column's
            ' own flange resistance below.
            Nc_Rd1 = Aeff * fj * 1000
            rtf.WriteString(" FcRd = " + Nc_Rd1.ToString("#,##0.00") + " KN.")
            rtf.NewLine()
            '2-2 - Semelle et âme en compression
            rtf.WriteString("2.2 - résistance âme et semelle de poteau comprimé")
            rtf.NewLine()

            Dim m_prof As Integer = Mod_prof
            Dim t_prof As Integer = Type_prof
            Dim alpha As Double = 0
            Dim epsilon As Double = 0
            Dim beta_cl As Double = 0
            Dim n_cas As Double = 0
            Dim r1 As Double = 0
            Dim r5 As Double = 0
            Classe_Section_ame = 0
            Dim Classe_Section_prof As Integer = 0
            ' Column dimensions go in millimetres. The routine returns the flange class, the
            ' overall class Classe_Section1 and the compression limits used below. A cleared Suite
            ' saves the note and stops.
            Classification_Profile(m_prof, t_prof, alpha, epsilon, beta_cl, n_cas, r1, r5, Classe_Section_semelle, Classe_Section_ame, Classe_Section_prof, limite_c1, limite_c1b, limite_c2, Fyc, Classe_Section1, Suite, hc * 1000, bc * 1000, twc * 1000, tfc * 1000)
            If Not Suite Then
                Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                rtf.Generate()
                Dim contents As String = sw.ToString()
                File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                Exit Sub
            End If

            ' The governing class is the worse of the flange class and the overall class.
            If Classe_Section_semelle > Classe_Section1 Then
                Classe_Section = Classe_Section_semelle
            Else
                Classe_Section = Classe_Section1
            End If

            ' The tests are not exclusive. When -NEd is below several limits, the last one tested
            ' sets the class, so they run from the largest limit, limite_c2 (class 3), to the
            ' smallest, limite_c1 (class 1).
            If Classe_Section = 2 Then
                If -NEd(i_comb) < limite_c1 Then
                    Classe_Section = 1
                End If
            ElseIf Classe_Section = 3 Then
                If -NEd(i_comb) < limite_c1b Then
                    Classe_Section = 2
                End If
                If -NEd(i_comb) < limite_c1 Then
                    Classe_Section = 1
                End If

            ElseIf Classe_Section = 4 Then
                If -NEd(i_comb) < limite_c2 Then
                    Classe_Section = 3
                End If
                If -NEd(i_comb) < limite_c1b Then
                    Classe_Section = 2
                End If
                If -NEd(i_comb) < limite_c1 Then
                    Classe_Section = 1
                End If
            End If

            rtf.WriteString("Classement de la section transversale: " + Classe_Section.ToString)
            rtf.NewLine()

            ' Classes 1 and 2 use Wpl and class 3 uses Wel. Moduli in cm³ × MPa / 1000 give kN.m.
            ' Example: Wpl = 500, Fyc = 235 give 117.5 kN.m. Class 4 saves the note and ends the
            ' run.
            Select Case Classe_Section
                Case 1, 2
                    Mc_Rd = Wpl * Fyc / gamaM0 / 1000
                Case 3
                    Mc_Rd = Wel * Fyc / gamaM0 / 1000
                Case 4
                    eps = "Non pris en compte"
                    Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                    rtf.Generate()
                    Dim contents As String = sw.ToString()
                    File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                    Suite = False
                    Exit Sub
            End Select


            'determination de l'effort résistant
            Nc_Rd2 = Mc_Rd / (hc - tfc)
            Nc_Rd = Math.Min(Nc_Rd1, Nc_Rd2)
            rtf.WriteString("Ce qui détermine: Mcrd = " + Mc_Rd.ToString("#,##0.00") + "KN.m soit  FcRd2 = McRd / (hc - tfc) = " + Nc_Rd2.ToString("#,##.00") + " KN, l'effort résistant minimal étant pris égal à la valeur minimale soit FcRd = " + Nc_Rd.ToString("#,##.00") + " KN.m.")
            rtf.NewLine()

            '3- Calcul du moment résistant: 
            rtf.WriteString("3 - calcul du moment résistant")
            rtf.NewLine()

            ' Zc is the compression lever to the column axis. zt is the tension lever to the rod
            ' row; with four rods per side it is the midpoint between the two rows. z_lev is the
            ' full lever arm of the base moment.
            Zc = hc / 2 'z comp / sol flexion
            e_2 = (hp - hc) / 2 'longueur extérieure poteau / plat
            e_2 = e_2 - extige 'longueur entre int aile poteau et tige
            If nbTige = 4 Then e_2 = (e_2 - tfc - mtige) / 2 'cas de 2 tiges sur largeur sous semelle
            zt = hc / 2 + e_2 'z trac / sol flexion
            z_lev = zt + Zc 'bras de levier de MR
            ' The eccentricity takes the sign of NEd, so it is negative under compression. For NEd
            ' = 0 the division gives infinity or NaN, which the last branch handles.
            e_1 = Math.Abs(MEd(i_comb)) / NEd(i_comb) 'excentricité = M / N

            ' The resistance formulas follow the load case: large tension eccentricity, small
            ' tension eccentricity, large compression eccentricity, small compression
            ' eccentricity, then pure bending. Example: NEd = −200, MEd = 100 → e_1 = −0.5 ≤
            ' −0.15. With z = 0.35, zt = 0.2, FtRd = 150, Nc_Rd = 400: MRd1 = 52.5/0.7 = 75 and
            ' MRd2 = 140/1.4 = 100, so MRd = 75.
            If NEd(i_comb) > 0 And e_1 > zt Then
                m_Rd1 = FtRd * z_lev / (Zc / e_1 + 1)
                m_Rd2 = -Nc_Rd * z_lev / (zt / e_1 - 1)
            ElseIf NEd(i_comb) > 0 And e_1 >= 0 Then
                m_Rd1 = FtRd * z_lev / (zt / e_1 + 1)
                m_Rd2 = FtRd * z_lev / (zt / e_1 - 1)
            ElseIf NEd(i_comb) < 0 And e_1 <= -Zc Then
                m_Rd1 = FtRd * z_lev / (Zc / e_1 + 1)
                m_Rd2 = -Nc_Rd * z_lev / (zt / e_1 - 1)
            ElseIf NEd(i_comb) < 0 And e_1 < 0 Then
                m_Rd1 = -Nc_Rd * z_lev / (Zc / e_1 + 1)
                m_Rd2 = -Nc_Rd * z_lev / (Zc / e_1 - 1)
            ElseIf NEd(i_comb) = 0 Then
                ' Flexion seule (e infini) : limites des deux premières lignes du tableau 6.7
                m_Rd1 = FtRd * z_lev
                m_Rd2 = Nc_Rd * z_lev
            End If

            rtf.WriteString("ZC: " + Zc.ToString("#,##0.00") + ", ZT: " + zt.ToString("#,##0.00") + ", Z: " + z_lev.ToString("#,##0.00") + ", e1: " + e_1.ToString("#,##0.00") + ", e2: " + e_2.ToString("#,##0.00"))
            rtf.NewLine()
            'determine m_Rd minimal
            m_Rd = Math.Min(m_Rd1, m_Rd2)
            eps = "Conduisant à MRd1: " + m_Rd1.ToString("#,##0.00") + " KN.m, MRd2: " + m_Rd2.ToString("#,##0.00") + " KN.m, soit moment résistant retenu de la platine MRd = " + m_Rd.ToString("#,##0.00") + " KN.m."
            rtf.WriteString(eps)
            rtf.NewLine()

            ' With too little moment resistance, the stiffness check for this combination is
            ' skipped. Only the dialog, when shown and answered No, stops the run.
            If m_Rd < Math.Abs(MEd(i_comb)) Then
                eps = "Le moment résistant de la platine MRd = " + m_Rd.ToString("#,##0.0") + " KN.m < Moment sollicitant MEd = " + MEd(i_comb).ToString("#,##0.0") + " KN.m -> Non satisfaisant"
                rtf.WriteString(eps)
                rtf.NewLine()
                eps = "Le moment résistant de la platine MRd = " + m_Rd.ToString("#,##0.0") + " KN.m < Moment sollicitant MEd = " + MEd(i_comb).ToString("#,##0.0") + " KN.m" + Environment.NewLine + _
                      "Voulez-vous continuer le calcul? (Oui/Non)"
                If Avertiss = False Then
                    rep = MessageBox.Show(eps, "EC3 : Module Calcul_Pied_Poteau_Encastre", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    If rep = vbNo Then
                        Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                        rtf.Generate()
                        Dim contents As String = sw.ToString()
                        File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                        Suite = False
                        Exit Sub
                    End If
                End If

                rtf.WriteString("Le moment résistant étant insuffisant, la condition de rigidité en rotation suivant les dispositions de l'EN1993-1-8 §5.2.2.5(2), §6.3.1(4) et §6.3.4, du pied de poteau n'est pas évaluée.")
                rtf.NewLine()

                'on continue

            Else
                eps = "Le moment résistant de la platine MRd = " + m_Rd.ToString("#,##0.0") + " KN.m > Moment sollicitant MEd = " + MEd(i_comb).ToString("#,##0.0") + " KN.m -> OK"
                rtf.WriteString(eps)
                rtf.NewLine()


                ' on calcule la rigidité de l'assemblage.
                Evc = 210000
                Ncr = Math.PI ^ 2 * Evc * Iyy / Math.Pow(Lc, 2)
                Select Case Classe_Section
                    Case 1, 2, 3
                        lambda_mc = Math.Sqrt(SAc * Fyc / Ncr)
                    Case 4
                End Select

                ' With ossature = 1 and slenderness of at most 0.5, the base counts as rigid
                ' without computing its stiffness.
                If ossature = 1 And lambda_mc <= 0.5 Then
                    'ok
                    rtf.WriteString("Suivant les dispositions de l'EN1993-1-8 §5.2.2.5(2), les conditions de rigidité de l'assemblage en pied de poteau sont satisfaites:")
                    rtf.NewLine()
                    rtf.StartBulletList()
                    rtf.WriteString("Ossature ou le système de contreventement réduit le déplacement horizontal d'au moins 80% et ou les effets des déformations peuvent être négligés")
                    rtf.NewLine()
                    rtf.WriteString("Elancement du poteau = " + lambda_mc.ToString("0.00") + " < 0,5.")
                    rtf.EndBulletList()
                    rtf.NewLine()

                Else
                    ' En vérification (platine ou tiges données), le tronçon en T et l'aire de tige sont ceux de la platine et des tiges retenues.
                    If Not dim_auto_Platine Then larg_T = beff : long_T = leff_T
                    ' In rod sizing mode, A_tige keeps the required area from Ft_max rather than
                    ' the chosen stress area Ars.
                    If Not dim_auto_tige Then A_tige = Ars
                    ' The rod diameter is converted to metres. The outer-row lever m_ext and this
                    ' combination's eccentricity and levers describe the base for the stiffness
                    ' calculation.
                    Calcul_Rigidite_Pied(MEd, NEd, m_Rd, e_1, zt, z_lev, Zc, larg_T, tp, m_ext, A_tige, d_tige * 0.001, hcal, fck, long_T, ossature, Iyy, Lc, SAc, Fyc, Avertiss, Classe_Section, i_comb, rtf, Suite)
                    If Not Suite Then
                        Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
                        rtf.Generate()
                        Dim contents As String = sw.ToString()
                        File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
                        Exit Sub
                    End If
                End If

            End If

            ' Moves i_comb past following combinations whose NEd and MEd are both within 1e-9 of
            ' zero, so the outer loop skips them. Combination 4 always ends the loop.
            Do
                'on saute les combi nulles
                If i_comb = 4 Then
                    Exit Do
                End If
                ' Reading index i_comb + 1 stays within 1 to 4 because i_comb = 4 has already left
                ' the loop.
                If Math.Abs(NEd(i_comb + 1)) > 0.000000001 Or Math.Abs(MEd(i_comb + 1)) > 0.000000001 Then Exit Do
                i_comb = i_comb + 1
            Loop

        Loop While i_comb < 4


        ' Shear uses combination 3, the maximum-shear combination. leff_T is the value left by the
        ' last combination checked. The bearing-key results come back through the ByRef arguments.
        Verif_Effort_Tranchant_Pied(hcal, hc, fcd, tfc, VEd(3), leff_T, tp, awc, twc, Fyc, fyp, "Pied_encastre.txt", dim_auto_beche, Avertiss, fyb, dn, Mod_Prof_beche, type_prof_beche, Vrd, VplRd, MnEd, MplRd, NsecEd, NtfRd, P_local_Ame, a_beche, rtf, Suite)

        ' A stop during the shear check saves the note without the weld section.
        If Not Suite Then
            Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
            rtf.Generate()
            Dim contents As String = sw.ToString()
            File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)

        Else
            '6.2.6.9(1)
            rtf.NewLine()
            rtf.Underline = True

            rtf.WriteString("6.2 - dimensionnement des soudures du poteau sur la platine:")
            rtf.Underline = False
            ' Welds are sized from the weaker of column and plate steel. The table gives fu and
            ' the correlation factor beta_w. A grade missing from the table leaves both at zero.
            If Fyc > fyp Then
                fy_min = fyp
            Else
                fy_min = Fyc
            End If
            Select Case fy_min
                Case 235
                    fu = 360
                    beta_w = 0.8
                Case 275
                    fu = 430
                    beta_w = 0.85
                Case 355
                    fu = 510
                    beta_w = 0.9
                Case 450
                    fu = 550
                    beta_w = 1
                Case 420
                    fu = 520
                    beta_w = 1
                Case 460
                    fu = 540
                    beta_w = 1
            End Select
            rtf.NewLine()
            rtf.WriteString("la vérification se fait sous les 4 combinaisons:")
            rtf.NewLine()
            rtf.StartBulletList()
            rtf.WriteString("1 - N compression max")
            rtf.NewLine()
            rtf.WriteString("2 - N traction Max")
            rtf.NewLine()
            rtf.WriteString("3 - Ved Max")
            rtf.NewLine()
            rtf.WriteString("4 - Moment Max")
            rtf.EndBulletList()
            rtf.NewLine()
            'gorge initiale à partir de l'épaisseur de l'élément le plus épais
            t_a = Math.Max(tfc, twc)
            t_a = Math.Max(tp, t_a)

            a_max = (t_a + 0.007) / 2
            If a_max > 0.015 Then a_max = 0.015
            t_a = (Math.Sqrt(t_a * 1000) - 0.5) / 1000
            If t_a < 0.003 Then t_a = 0.003
            a_sem = (a_max + 3 * t_a) / 4
            a_sem = Math.Round(a_sem * 1000)
            a_sem = a_sem / 1000

            rtf.WriteString("La modélisation impose que les efforts normaux soient repris par la semelle et l'âme et l'effort tranchant par l'âme")
            i_comb = 1
            Do

                ' The axial force is shared between flanges and web by area. Each flange also
                ' carries the moment couple MEd/(hc − tfc).
                N_sem = NEd(i_comb) * (tfc * bc) / (2 * tfc * bc + hwc * twc)
                N_ame = NEd(i_comb) - 2 * N_sem
                N_mom = MEd(i_comb) / (hc - tfc)
                N_sem = N_sem + N_mom

                'verification resistance combinee des soudures de semelle
                a_sem = a_sem - 0.001
                Do
                    Do
                        a_sem = a_sem + 0.001
                        ' The flange force is split over two fillet welds of length bc and
                        ' resolved at 45°, so sigma and tau_perp are equal. kN divided by m²·1000
                        ' gives MPa. Example: N = 300, bc = 0.2, a = 0.006 give 88.4 MPa and
                        ' sig_eq = 176.8, below 360 for S235.
                        sigma = N_sem / (2 * a_sem * bc * 1000 * (2 ^ 0.5))
                        tau_perp = N_sem / (2 * a_sem * bc * 1000 * (2 ^ 0.5))
                        tau_par = 0
                        sig_eq = (sigma ^ 2 + 3 * (tau_perp ^ 2 + tau_par ^ 2)) ^ 0.5
                    Loop Until sig_eq < fu / (beta_w * gamaM2)
                Loop Until sigma < 0.9 * fu / gamaM2
                a_sem1 = a_sem

                'verification resistance combinee des soudures d'âme
                a_sem = a_sem - 0.001
                Do
                    Do
                        a_sem = a_sem + 0.001
                        sigma = N_ame / (2 * a_sem * hwc * 1000 * (2 ^ 0.5))
                        tau_perp = N_ame / (2 * a_sem * hwc * 1000 * (2 ^ 0.5))
                        ' The web welds also carry the shear VEd as parallel stress over two welds
                        ' of length hwc.
                        tau_par = VEd(i_comb) / (2 * a_sem * hwc * 1000)
                        sig_eq = (sigma ^ 2 + 3 * (tau_perp ^ 2 + tau_par ^ 2)) ^ 0.5
                    Loop Until sig_eq < fu / (beta_w * gamaM2)
                Loop Until sigma < 0.9 * fu / gamaM2
                ' The web search starts from the flange throat, so a_ame is never smaller than
                ' a_sem1, and flange and web end with one common throat.
                a_ame = a_sem
                a_sem = Math.Max(a_sem1, a_ame)
                i_comb = i_comb + 1
            Loop Until i_comb > 4

            rtf.NewLine()
            ' a_sem is also returned to the caller as the ByRef throat, in metres.
            rtf.WriteString("Tous calculs faits, gorge soudure du poteau sur la platine: " + (a_sem * 1000).ToString("#") + " mm")
            rtf.NewLine()
            rtf.WriteString("Par règle de bonne construction gorge de la semelle = gorge de l'âme" + Environment.NewLine)

            'FIN DE GENERATION DE LA NOTE DE CALCUL

            Note_de_calcul = "Ndc_Pied_Encastre_" + General.Mise_en_Forme_date(Now) + ".rtf"
            rtf.Generate()
            Dim contents As String = sw.ToString()
            File.WriteAllText(General.Aff.msgResult + "\" + Note_de_calcul, contents)
        End If

    End Sub


End Module
