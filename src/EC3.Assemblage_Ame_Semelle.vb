Imports System.Math
Imports To_Rtf

Partial Module EC3

    ''' <summary>
    ''' Détermine les longueurs efficaces dans les groupes de boulons pour la rupture de l'âme de la poutre
    ''' en traction avec les tableaux 6.4 et 6.5.  
    ''' </summary>
    ''' <param name="Traversant">Platine traversante ou non traversantes</param>
    ''' <param name="raide">Platine raidie ou non raidie</param>
    ''' <param name="debord">Platine débordante ou non débordante</param>
    ''' <param name="nbrange">Nombre de rangées de boulons</param>
    ''' <param name="P">Entraxes entre-rangées des boulons consécutifs</param>
    ''' <param name="e1">Distance du centre du premier boulon au bord; entraxe du premier boulon à 
    ''' l'axe de la partie raide en Té du profilé.</param>
    ''' <param name="ec">Entraxe vertical des boulons entre tirant haut et tirant bas</param>
    ''' <param name="m">Distance de l'axe du boulon au nu de l'âme du profilé.</param>
    ''' <param name="Ar">Coefficient réducteur de la soudure transversale associée.</param>
    ''' <param name="e1C">Distance du centre du premier boulon au bord de l'aile du poteau.</param>
    ''' <param name="tfb">Epaisseur de l'âme de la poutre.</param>
    ''' <param name="hr">Hauteur utile de la partie raide qui cède en flexion dans le cas des platines débordantes.</param>
    ''' <param name="Y1">Hauteur entre le nu du profilé et la réaction de la partie débordante de la 
    ''' platine d'about (au début de la soudure circulaire de compensation).</param>
    ''' <param name="thu">Epaisseur efficace des goussets associés au tirant haut déterminée en annexe E</param>
    ''' <param name="thd">Epaisseur efficace des goussets associés au tirant bas déterminée en annexe E</param>
    ''' <param name="epu">Epaisseur de la platine dépassant vers le haut</param>
    ''' <param name="leffncCg">Longueur effective équivalente en mécanisme non circulaire des rangées au niveaux des goussets</param>
    ''' <param name="leffcpCg">Longueur effective équivalente en mécanisme  circulaire des rangées au niveaux des goussets</param>
    Private Sub leff_tab6_4et6_5_groupe(Traversant As Boolean, raide As Boolean, debord As Boolean, nbrange As Integer,
                                     P() As Double, e1 As Double, ec As Double, m As Double, Ar As Double, e1C As Double,
                                     tfb As Double, hr As Double, Y1 As Double, thu As Double, thd As Double, epu As Double,
                                     ByRef leffncCg() As Double, ByRef leffcpCg() As Double)

        ' P, leffncCg and leffcpCg are indexed from 1 to nbrange, so each array needs at least
        ' nbrange + 1 elements. Each row depends only on its own P(i) and the flags.
        For i = 1 To nbrange
            Select Case Traversant
                Case True
                    Select Case raide
                        Case True
                            Select Case i

                                Case Is = 1
                                    ' A thickness below 1e-7 means there is no upper gusset.
                                    ' The first row then takes the inner-row values: 2·p for
                                    ' circular patterns and p for non-circular ones.
                                    If thu < 0.0000001 Then
                                        leffcpCg(1) = 2 * P(1)
                                        leffncCg(1) = P(1)
                                    Else
                                        leffcpCg(1) = PI * m + P(1) 'Eq. 6.11 NF EN 1993-1-8
                                        ' Ym is the distance from the first bolt row to the
                                        ' upper gusset weld. It is the edge distance minus the
                                        ' upward plate extension, half the flange, half the
                                        ' gusset and the weld leg 0.8·Ar·√2. Example: e1 =
                                        ' 0.08, epu = 0.01, tfb = 0.012, thu = 0.01, Ar =
                                        ' 0.005 give Ym ≈ 0.0533.
                                        Dim Ym = e1 - epu - tfb / 2 - thu / 2 - 0.8 * Ar * Sqrt(2)
                                        Dim Alph = Alpha(ec, m, Ym) 'valeur coefficiente alpha
                                        ' The group value is half the pitch plus the stiffened
                                        ' single value α·m, minus the unstiffened end value 2m
                                        ' + 0.625·ec.
                                        leffncCg(1) = P(1) / 2 + Alph * m - (2 * m + 0.625 * ec)  'Eq.6.12 NF EN 1993-1-8
                                    End If
                                ' When nbrange = 1, Case Is = 1 matches first, so the
                                ' lower-gusset formula never applies to a single row.
                                Case Is = nbrange
                                    If thd < 0.0000001 Then
                                        leffcpCg(nbrange) = 2 * P(nbrange)
                                        leffncCg(nbrange) = P(nbrange)
                                    Else
                                        leffcpCg(nbrange) = PI * m + P(nbrange) 'Eq. 6.11 NF EN 1993-1-8
                                        ' For the bottom row the distance is measured from hr
                                        ' instead of e1, and only half the lower gusset
                                        ' thickness is subtracted.
                                        Dim Ym = hr - thd / 2 - 0.8 * Ar * Sqrt(2)
                                        Dim Alph = Alpha(ec, m, Ym) 'valeur coefficiente alpha
                                        leffncCg(nbrange) = P(nbrange) / 2 + Alph * m - (2 * m + 0.625 * ec)  'Eq.6.12 NF EN 1993-1-8
                                    End If
                                Case Else
                                    leffcpCg(i) = 2 * P(i)
                                    leffncCg(i) = P(i)
                            End Select
                        Case False
                            leffcpCg(i) = 2 * P(i)
                            leffncCg(i) = P(i)
                    End Select

                Case False
                    Select Case raide
                        Case False
                            If i = 1 Then
                                ' The first row is also limited by the column flange edge.
                                ' Example: m = 0.04, p = 0.1, e1C = 0.03 give πm + p = 0.2257
                                ' and 2·e1C + p = 0.16, so 0.16 is kept.
                                leffcpCg(i) = Min(PI * m + P(i), 2 * e1C + P(i))
                                leffncCg(i) = Min(2 * m + 0.625 * ec + P(i) / 2, e1C + P(i) / 2)
                            Else
                                leffcpCg(i) = 2 * P(i)
                                leffncCg(i) = P(i)
                            End If
                        Case True
                            ' This test uses 1e-8, whereas the other gusset tests use 1e-7 or
                            ' 1e-6.
                            If thu < 0.00000001 Then
                                Select Case i
                                    Case Is = 1
                                        leffcpCg(i) = Min(PI * m + P(i), 2 * e1 + P(i))
                                        leffncCg(i) = Min(2 * m + 0.625 * ec + P(i) / 2, e1C + P(i) / 2)
                                    Case Is = nbrange
                                        leffcpCg(i) = PI * m + P(i) 'Eq. 6.11 NF EN 1993-1-8
                                        Dim Ym = hr - thd / 2 - 0.8 * Ar * Sqrt(2)
                                        Dim Alph = Alpha(ec, m, Ym) 'valeur coefficiente alpha
                                        leffncCg(i) = P(i) / 2 + Alph * m - (2 * m + 0.625 * ec)  'Eq.6.12 NF EN 1993-1-8
                                    Case Else
                                        leffcpCg(i) = 2 * P(i)
                                        leffncCg(i) = P(i)
                                End Select
                            Else
                                Select Case debord
                                    Case False
                                        If i = 1 Then
                                            leffcpCg(i) = PI * m + P(i) 'Eq. 6.11 NF EN 1993-1-8
                                            Dim Ym = e1 - epu - tfb / 2 - thu / 2 - 0.8 * Ar * Sqrt(2)
                                            Dim Alph = Alpha(ec, m, Ym) 'valeur coefficiente alpha
                                            leffncCg(i) = P(i) / 2 + Alph * m - (2 * m + 0.625 * ec)  'Eq.6.12 NF EN 1993-1-8
                                        ElseIf thd < 0.0000001 Then
                                            leffcpCg(i) = 2 * P(i)
                                            leffncCg(i) = P(i)
                                        ElseIf i = nbrange Then
                                            leffcpCg(i) = PI * m + P(i) 'Eq. 6.11 NF EN 1993-1-8
                                            Dim Ym = hr - thd / 2 - 0.8 * Ar * Sqrt(2)
                                            Dim Alph = Alpha(ec, m, Ym) 'valeur coefficiente alpha
                                            leffncCg(i) = P(i) / 2 + Alph * m - (2 * m + 0.625 * ec)  'Eq.6.12 NF EN 1993-1-8
                                        Else
                                            leffcpCg(i) = 2 * P(i)
                                            leffncCg(i) = P(i)
                                        End If
                                    Case True
                                        Select Case i
                                            Case 1
                                                ' With an extended plate, row 1 lies in the extended
                                                ' part and is given zero group length in both modes.
                                                leffcpCg(i) = 0
                                                leffncCg(i) = 0
                                            Case 2
                                                leffcpCg(i) = PI * m + P(i) 'Eq. 6.11 NF EN 1993-1-8
                                                ' Y1 is added so that row 2 measures from the
                                                ' reaction of the extended part rather than from the
                                                ' profile face.
                                                Dim Ym = e1 + Y1 - epu - tfb / 2 - thu / 2 - 0.8 * Ar * Sqrt(2)
                                                Dim Alph = Alpha(ec, m, Ym) 'valeur coefficiente alpha
                                                leffncCg(i) = P(i) / 2 + Alph * m - (2 * m + 0.625 * ec)  'Eq.6.12 NF EN 1993-1-8
                                            Case Else
                                                ' For nbrange = 2, row 2 is caught by Case 2 first,
                                                ' so the lower-gusset formula is never reached for
                                                ' it.
                                                If thd < 0.0000001 Then
                                                    leffcpCg(i) = 2 * P(i)
                                                    leffncCg(i) = P(i)
                                                ElseIf i = nbrange Then
                                                    leffcpCg(i) = PI * m + P(i) 'Eq. 6.11 NF EN 1993-1-8
                                                    Dim Ym = hr - thd / 2 - 0.8 * Ar * Sqrt(2)
                                                    Dim Alph = Alpha(ec, m, Ym) 'valeur coefficiente alpha
                                                    leffncCg(i) = P(i) / 2 + Alph * m - (2 * m + 0.625 * ec)  'Eq.6.12 NF EN 1993-1-8
                                                Else
                                                    leffcpCg(i) = 2 * P(i)
                                                    leffncCg(i) = P(i)
                                                End If
                                        End Select
                                End Select
                            End If
                    End Select

            End Select
        Next

    End Sub

    ''' <summary>
    ''' Détermine les longueurs efficaces unitaires pour la rupture de l'âme de la poutre
    ''' en traction avec les tableaux 6.6.
    ''' </summary>
    ''' <param name="debord"></param>
    ''' <param name="nbrange"></param>
    ''' <param name="Abt"></param>
    ''' <param name="mp"></param>
    ''' <param name="tfb"></param>
    ''' <param name="P"></param>
    ''' <param name="e1"></param>
    ''' <param name="e2"></param>
    ''' <param name="epu"></param>
    ''' <param name="leffncgP"></param>
    ''' <param name="leffcpgP"></param>
    Private Sub leff_tab6_6_groupe(debord As Boolean, nbrange As Integer, Abt As Double, mp As Double, tfb As Double,
                                   P() As Double, e1 As Double, e2 As Double, epu As Double, ByRef leffncgP() As Double,
                                   ByRef leffcpgP() As Double)
        Dim Yt As Double
        Dim alph As Double
        'calcul effectué de bas en haut
        For i = 1 To nbrange
            ' Row 1 takes priority over the last-row case, so a single row always gets the row
            ' 1 values.
            Select Case i
                Case Is = 1
                    Select Case debord
                        Case False
                            leffcpgP(i) = PI * mp + P(i)
                            ' Yt subtracts the full flange thickness tfb, unlike the half
                            ' thickness used in the table 6.4/6.5 routine.
                            Yt = e1 - epu - tfb - 0.8 * Abt * Sqrt(2)
                            alph = Alpha(e2, mp, Yt) 'valeur coefficient alpha
                            leffncgP(i) = 0.5 * P(i) + alph * mp - (2 * mp + 0.625 * e2) 'eq. 6.22
                        Case True
                            ' An extended plate contributes no group length from row 1.
                            leffcpgP(i) = 0
                            leffncgP(i) = 0
                    End Select
                Case Is = nbrange
                    leffcpgP(i) = PI * mp + P(i)
                    ' The last row adds 2mp + 0.625·e2 to half the pitch instead of using the
                    ' α formula.
                    leffncgP(i) = 0.5 * P(i) + 2 * mp + 0.625 * e2
                Case Else
                    leffcpgP(i) = 2 * P(i)
                    leffncgP(i) = P(i)
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Effectue la vérification vis à vis du cisaillement dans l'âme du poteau 
    ''' avec la prise en compte des raidisseurs d'âme s'il y en a (détermine la VwpRd avec ou sans raidisseurs)
    ''' </summary>
    ''' <param name="Raide">Assemblage poteau raidi ou non raidis</param>
    ''' <param name="bc">Largeur de la section du poteau</param>
    ''' <param name="twc">Epaisseur de l'âme du poteau</param>
    ''' <param name="rc">Rayon de congé du poteau</param>
    ''' <param name="Ac">Section de l'âme du poteau</param>
    ''' <param name="tfc">Epaisseur de la semelle du poteau</param>
    ''' <param name="hc">Hauteur hors-tout du poteau</param>
    ''' <param name="dc">Longueur de l'âme égale à (hc-2*tfc-2*rc)</param>
    ''' <param name="fy">Limite élastique de l'acier utilisé</param>
    ''' <param name="γm0">coeff de sécurité entre autre</param>
    ''' <param name="hp">Hauteur totale de la platine</param>
    ''' <param name="epu">Epaisseur de la platine dépassant vers le haut</param>
    ''' <param name="epd">Epaisseur de la platine dépassant vers le bas</param>
    ''' <param name="tfb">Epaisseur de la semelle du profilé</param>
    ''' <param name="Z">Bras de levier</param>
    ''' <param name="thd">Epaisseur du raidisseur de rencontre</param>
    ''' <param name="Mb1">Moment de la travée sur l'AppAu de gauce avec std = 1.35</param>
    ''' <param name="Mb2">Moment  de la travée sur l'AppAu de droite avec std=1.35. Le moment Mb2 doit toujours être négatif</param>
    ''' <param name="Vc1">Effort tranchant dans le poteau en dessous du noeud avec std=1.35</param>
    ''' <param name="Vc2">Effort tranchant dans le poteau au dessus du noeud avec std=1.35. L'effort Vc2 doit toujours être négatif</param>
    ''' <param name="VwpRd">Résistance de calcul en cisaillement de l'âme du poteau avec prise en compte du raidisseur s'il est présent</param>
    ''' <param name="rtf">Flux Rtf pour la note de calcul</param>
    Private Sub Cisaillement_Ame_Poteau(Raide As Boolean, bc As Double, twc As Double, rc As Double, Ac As Double,
                                            tfc As Double, hc As Double, dc As Double, fy As Integer, γm0 As Double,
                                            hp As Double, epu As Double, epd As Double, tfb As Double, Z As Double,
                                            thd As Double, Mb1 As Double, Mb2 As Double, Vc1 As Double, Vc2 As Double,
                                            ByRef VwpRd As Double, ByRef rtf As RtfAnsiTextWriter)


        ' The group opened here is closed by the WriteEndGroup at the end. There is no early
        ' exit in this routine.
        rtf.WriteStartGroup() 'Début RtfGroup
        rtf.FontSize = 12
        rtf.FontSize = 9

        'Section transversale de l'âme non raidie
        Dim Avc As Double
        'Résistance de calcul au cisaillement de l'âme non raidie
        Dim Vwpad As Double
        Dim Vwpad1 As Double
        Dim Vwpad2 As Double
        Dim Ics As Double
        Dim Nf As Double
        Dim VwpEd As Double
        Dim εc As Double
        With rtf
            εc = Sqrt(235 / fy) 'Facteur tenant compte du type d'acier utilisé
            'Vérification concernant les élancements de l'âme (NF EN 1993-1-8 -- Paragraphe 6.2.6.1 (1))
            If dc / twc > 69 * εc Then
                .WriteString("d/tw = " & (dc / twc).ToString("#0.0") & " > 69.ɛ = " & (69 * εc).ToString("#0.0") & " - Critère d'élancement de l'âme du poteau non satisfait [6.2.6.1(1)]")
                .NewLine()
            Else
                .WriteString("d/tw = " & (dc / twc).ToString("#0.000") & " < 69.ɛ = " & (69 * εc).ToString("#0.000") & " - Critère d'élancement de l'âme du poteau satisfait [6.2.6.1(1)]")
                .NewLine()
            End If
            'détermination de l'aire de cisaillement de l'âme non raidie
            Dim Ainterm As Double
            ' The shear area is A − 2·b·tf + (tw + 2r)·tf, floored at (hc − 2·tfc)·tw.
            ' Example: A = 0.00538, b = 0.2, tf = 0.01, tw = 0.0065, r = 0.018, hc = 0.19 give
            ' 0.001805 m², which is above the floor of 0.001105 m².
            Ainterm = hc - 2 * tfc
            Avc = Ac - 2 * bc * tfc + (twc + 2 * rc) * tfc
            If Avc < Ainterm * twc Then Avc = Ainterm * twc
            .WriteString("Avc = " & (Avc * 1000 ^ 2).ToString("#0.0") & " mm² - Aire de cisaillement de l'âme du poteau.")
            .NewLine()
            '
            'résistance de calcul en cisaillement de l'âme du poteau non raidie (avec raidisseur)
            '   la vérification proposée est effectuée selon des hypothèses visant à simplifier les calculs
            VwpRd = 0.9 * fy * Avc * 100000 / (γm0 * Sqrt(3))
            .WriteString("VwpRd = " & VwpRd.ToString("#,##0.0") & " daN - Résistance de calcul en cisaillement de l'âme du poteau.")
            .NewLine()
            If Raide = True Then
                'Modif version 7: On n'oublie pas de tenir compte de la contribution de l'âme du raidisseur à la résistance au cisaillement de l'âme!!!
                .WriteString("Présence de raidisseurs: complément de résistance à apporter à la résistance de calcul en cisaillement de l'âme du poteau")
                .NewLine()
                'd'abord le complément dû aux semelles du raidisseur
                Dim Ass As Double
                Dim ds As Double
                ' Ass is the plastic modulus tfc²·bc/4 of the column flange. Ics is its
                ' plastic moment in daN·m, since m³ × MPa × 100000 gives daN·m.
                Ass = tfc ^ 2 * bc / 4
                Ics = Ass * fy * 100000 / γm0
                ' ds is the plate height less both extensions and one flange thickness.
                ' Example: hp = 0.5, epu = epd = 0.05, tfb = 0.012 give ds = 0.388 m.
                ds = hp - epu - epd - tfb
                .WriteString("ds = " & (ds * 1000).ToString("#0.0") & " mm - Distance entre les centres de gravité des raidisseurs.")
                .NewLine()
                Vwpad1 = 4 * Ics / ds
                .WriteString("Vwpad1 = " & Vwpad1.ToString("#,##0.0") & " daN - Limite 1 résistance additionnelle.")
                .NewLine()
                'puis le complément dû à l'âme du raidisseur
                Ass = (bc - twc) * thd ^ 2 / 4
                Nf = Ass * fy * 100000 / γm0
                Vwpad2 = 2 * (Nf + Ics) / ds
                .WriteString("Vwpad2 = " & Vwpad2.ToString("#,##0.0") & " daN - Limite 2 résistance additionnelle.")
                .NewLine()
                ' The smaller of the two additional resistances is kept.
                If Vwpad1 > Vwpad2 Then
                    Vwpad = Vwpad2
                Else
                    Vwpad = Vwpad1
                End If
                .WriteString("Vwpad = min(Vwpad1,Vwpad2) = " & Vwpad.ToString("#,##0.0") & " daN - Résistance additionnelle retenue.")
                .NewLine()
                'Nouvelle valeur de VwpRd (avec raidisseur):
                VwpRd = VwpRd + Vwpad
                .WriteString("VwpRd = " & VwpRd.ToString("#,##0.0") & " daN - = VwpRd + Vwpad.")
                .NewLine()
            End If
            'Calcul de l'AppAu de cisaillement s'exerçant sur l'âme du poteau
            VwpEd = (Mb1 - Mb2) / Z - (Vc1 - Vc2) / 2
            .WriteString("Z = " & (Z * 1000).ToString("#0.0") & " mm - Bras de levier.")
            .NewLine()
            .WriteString("VwpEd = " & VwpEd.ToString("#,##0.0") & " daN - Effort tranchant de calcul.")
            .NewLine()

            'Vérification du cisaillement de l'âme du poteau
            If VwpEd < VwpRd Then
                .WriteString("VwpEd = " & VwpEd.ToString("#,##0.0") & " < VwpRd = " & VwpRd.ToString("#,##0.0") & " - Condition de cisaillement satisfaisant.")
                .NewLine()
            Else
                .WriteString("VwpEd = " & VwpEd.ToString("#,##0.0") & " > VwpRd = " & VwpRd.ToString("#,##0.0") & " - Condition de cisaillement NON satisfaisant.")
                .NewLine()
            End If
            .WriteEndGroup() 'Fin du RtfGroup
        End With


    End Sub

    ''' <summary>
    ''' Effectue les vérifications à réaliser vis à vis de l'âme du poteau soumise à la compression transversale.
    ''' </summary>
    ''' <param name="hc">Hauteur hors-tout du poteau</param>
    ''' <param name="bc">Largeur de la section du poteau</param>
    ''' <param name="twc">Epaisseur de l'âme du poteau</param>
    ''' <param name="rc">Rayon de congé du poteau</param>
    ''' <param name="tfc">Epaisseur de la S. du poteau</param>
    ''' <param name="Ac">Aire de la section du poteau</param>
    ''' <param name="tfb">Epaisseur de la semelle du profilé</param>
    ''' <param name="Mod_Prof">Type de profilé</param>
    ''' <param name="fyC">Limite élastique de l'acier des poteaux</param>
    ''' <param name="γm0">Coefficient de sécurité</param>
    ''' <param name="β">Coefficient de transfert</param>
    ''' <param name="tp">Epaisseur de la platine</param>
    ''' <param name="ap">Epaisseur de la soudure marquant le recouvrement de la platine et de la poutre</param>
    ''' <param name="Welc">Module élastique de section du poteau</param>
    ''' <param name="thd">Epaisseur des raidisseurs appliquées sur l'âme du poteau à l'effort normal de compression et au 
    ''' cisaillement s'appliquant sur l'âme du poteau</param>
    ''' <param name="epd">Epaisseur de la platine dépassant vers le bas</param>
    ''' <param name="Mc">Moment de la travée sur le poteau avec std=1.35</param>
    ''' <param name="Nc">Effort normal de compression du poteau avec std=1.35</param>
    ''' <param name="beff">Longueur efficace de l'âme du poteau à retenir pour prise en compte dans la charge résistante</param>
    ''' <param name="FcwcRd">Résistance de calcul de l'âme non raidie du poteau</param>
    ''' <param name="rtf">Flux Rtf pour la note de calcul</param>
    ''' <remarks>
    '''  REFERENCE : NF EN1993-1-8 Paragraphe 6.2.6.3
    ''' </remarks>
    Private Sub Compression_Ame_Poteau(hc As Double, bc As Double, twc As Double, rc As Double, tfc As Double,
                                           Ac As Double, Welc As Double, fyC As Integer, tfb As Double, Mod_Prof As Integer,
                                           γm0 As Double, γm1 As Double, β As Double, tp As Double, ap As Double, thd As Double,
                                           epd As Double, Mc As Double, Nc As Double, ByRef beff As Double, ByRef FcwcRd As Double,
                                           ByRef rtf As RtfAnsiTextWriter)


        Dim Apoteau As Double
        Dim Abr As Double
        Dim ss As Double
        Dim FAs As Double
        'Facteur réducteur pour interaction avec le cisaillement
        Dim Omeg As Double
        'Facteur réducteur pour interaction avec la compression dans le poteau
        Dim kwc As Double
        Dim sigma_com As Double
        Dim Ew As Integer = 210000 'module d'élasticité de l'acier (MPa)
        Dim dwc As Double
        Dim lambd_p As Double
        'Coefficient réducteur pour le flambement
        Dim ρ As Double
        Dim FcwcRd1 As Double
        Dim ch As Double
        Dim rf As Double
        Dim aux As Double


        rtf.WriteStartGroup() 'Début RtfGroup
        rtf.FontSize = 12
        rtf.FontSize = 9

        With rtf
            'Détermination de l'AppAu total au cisaillement
            ch = hc - 2 * tfc
            ' This is the same shear area rule as in the column web shear check. It is passed
            ' to Omega with beff, twc and β.
            Apoteau = Ac - 2 * bc * tfc + (twc + 2 * rc) * tfc
            If Apoteau < ch * twc Then Apoteau = ch * twc

            ' dwc and rf are set only for Mod_Prof 1 to 3. For other values they stay at zero.
            Select Case Mod_Prof
                Case 1, 2, 3
                    rf = rc
                    dwc = hc - 2 * (tfc + rc)
            End Select

            'Calcul de la largeur efficace de l'âme du poteau sollicitée à une compression transversale
            If epd > tp Then aux = 2 * tp Else aux = epd + tp

            ' Example: tfb = 0.012, ap = 0.006, tfc = 0.01, rf = 0.018, aux = 0.035 give beff
            ' ≈ 0.204 m, reported as 204.0 mm.
            beff = tfb + 2 * Sqrt(2) * ap + 5 * (tfc + rf) + aux
            .WriteString("beff = " & (beff * 1000).ToString("#,##0.0") & " mm - Largeur efficace de l'âme du poteau en compression")
            .NewLine()

            'Calcul du coefficient de réduction ω pour l'interaction avec le cisaillement {6.2.6.3(6) et 1.1(1.2)f)}
            Omeg = Omega(beff, twc, Apoteau, β)
            .WriteString("ω = " & Omeg.ToString("0.00") & " - Coefficient réducteur pour interaction avec cisaillement")
            .NewLine()

            'Calcul du coefficient de réduction kwc pour l'interaction avec la compression dans le poteau{6.2.6.3(7)}
            sigma_com = 10 * Mc / Welc + Nc / Ac / 100000
            If sigma_com > 0.7 * fyC Then
                kwc = 1.7 - sigma_com / fyC
            Else
                kwc = 1
            End If
            .WriteString("kwc = " & kwc.ToString("0.00") & " - Coefficient réducteur pour interaction avec compression âme")
            .NewLine()

            'résistance de calcul de l'âme non raidie (cas sans flambement de l'âme)
            FcwcRd = Omeg * kwc * beff * twc * fyC * 100000 / γm0
            .WriteString("FcwcRd = " & FcwcRd.ToString("#,##0.0") & " daN - Résistance de calcul de l'âme du poteau comprimé non raidie.")
            .NewLine()

            'Ajout de la contribution du raidisseur renforçant l'âme non raidie
            If thd > 0.000001 Then
                ss = bc - twc
                Abr = ss * thd
                .WriteString("As = " & (Abr * 1000 ^ 2).ToString("#") & " mm² - Aire de la section du raidisseur renforçant l'âme.")
                .NewLine()
                FAs = Abr * fyC * 100000 / γm0
                .WriteString("Fcas = " & FAs.ToString("#,##0.0") & " daN - Complément de résistance par le raidisseur.")
                .NewLine()
                FcwcRd = FcwcRd + FAs
                .WriteString("FcwcRd1 = " & FcwcRd.ToString("#,##0.0") & " daN - Résistance de calcul de l'âme du poteau avec raidisseur.")
                .NewLine()
            End If

            'Calcul de la charge résistante d'une âme raidie en prenant en compte le flambement de l'âme
            'remarque: pas de prise en compte des l'effet de la traction dans Vwc (modif V6 ==> V7)

            .NewLine()
            .Italic = True
            .WriteString("Calcul de l'effort limite: ")
            .Italic = False
            .NewLine()
            .WriteString("dwc = " & (dwc * 1000).ToString("#,##0.0") & " mm ")
            .NewLine()

            'Application de la norme NF EN 1993-1-5 au calcul du flambement
            'élancement de cette plaque flambante
            lambd_p = 0.932 * Sqrt(beff * dwc * fyC / (Ew * (twc ^ 2)))
            .WriteString("λp = " & lambd_p.ToString("#0.00") & " - élancement de plaque")
            .NewLine()
            If lambd_p > 0.72 Then
                ρ = (lambd_p - 0.2) / lambd_p ^ 2
            Else
                ρ = 1
            End If
            .WriteString("ρ = " & ρ.ToString("0.00") & " - Coefficient réducteur pour flambement")
            .NewLine()

            ' This is the buckling limit. It divides by γm1 rather than γm0 and adds ρ to the
            ' same product used for the resistance without buckling.
            FcwcRd1 = Omeg * kwc * ρ * beff * twc * fyC * 100000 / γm1
            .WriteString("FcwcRd = " & FcwcRd1.ToString("#,##0.0") & " daN - Limite de résistance de calcul de l'âme du poteau comprimé non raidie.")
            .NewLine()
            If thd > 0.000001 Then
                ' FAs is only assigned under the same thd > 1e-6 test, so it always holds the
                ' stiffener term computed above.
                FcwcRd1 = FcwcRd1 + FAs
                .WriteString("FcwcRd2 = " & FcwcRd1.ToString("#,##0.0") & " daN - Limite avec complément raidisseur.")
                .NewLine()
            End If
            ' The smaller of the resistance without buckling and the buckling limit is
            ' returned in FcwcRd.
            FcwcRd = System.Math.Min(FcwcRd, FcwcRd1)
            .NewLine()
            .WriteString("FcwcRd = min(FcwcRd1,FcwcRd2)  = " & FcwcRd.ToString("#,##0.0") & " daN - Valeur retenue résistance de calcul.")
            .NewLine()
            .WriteEndGroup() 'Fin RtfGroup
        End With
    End Sub

    ''' <summary>
    ''' Effectue les Vérifications à l'ELU vis à vis de la résistance de calcul de la semelle  
    ''' et de l'âme de la poutre comprimées avec, s'il y a lieu, le jarret 
    ''' </summary>
    ''' <param name="hb">Hauteur hors-tout de la poutre</param>
    ''' <param name="bb">Largeur de la semelle de la poutre</param>
    ''' <param name="tfb">Epaisseur de la semelle de la poutre</param>
    ''' <param name="twb">Epaisseur de l'âme de la poutre</param>
    ''' <param name="rb">Rayon de congé de la poutre</param>
    ''' <param name="Ab">Section de la poutre</param>
    ''' <param name="Wplb">Module plastique de la poutre</param>
    ''' <param name="Welb">Module élastique de la poutre</param>
    ''' <param name="hp">Hauteur hors-tout de la platine</param>
    ''' <param name="epu">Epaisseur dépassant vers le haut</param>
    ''' <param name="epd">Epaisseur dépassant vers le bas</param>
    ''' <param name="Mod_Prof">Type de profile sur Alu (non considéré en version ACIER)</param>
    ''' <param name="type_Prof">Type de section</param>
    ''' <param name="fyP">Limite élastique de la poutre</param>
    ''' <param name="γm0">Coefficient de sécurité</param>
    ''' <param name="Vb">Effort tranchant dans la poutre à avec prise en compte du coefficient de sécurité</param>
    ''' <param name="Mb">Moment</param>
    ''' <param name="FcfbRd">Résistance de calcul de la poutre comprimée avec, s'il y a lieu, jarret</param>
    ''' <param name="Verif">Résultat du calcul de la résistance</param>
    ''' <param name="rtf">Flux Rtf pour la note de calcul</param>
    Private Sub Compression_Semelle_Poutre(hb As Double, bb As Double, tfb As Double,
                                          twb As Double, rb As Double, Ab As Double,
                                          Wplb As Double, Welb As Double, hp As Double,
                                          epu As Double, epd As Double, Mod_Prof As Integer,
                                           type_Prof As Integer, fyP As Integer, γm0 As Double,
                                          Vb As Double, Mb As Double, ByRef FcfbRd As Double,
                                          ByRef Verif As Boolean, ByRef rtf As RtfAnsiTextWriter)

        Dim Aw2 As Double
        Dim Classe_Ame As Integer
        Dim Classe_Semelle As Integer
        'Longueur de l'âme formant jarret
        Dim ljar As Double
        Dim Wplj As Double
        Dim Welj As Double
        'Moment résistant plastique de la poutre
        Dim McRd As Double
        'Moment résistant plastique modifié de la poutre (pour valeur de Vb > 50%VplRd)
        Dim MyRd As Double
        Dim AvRd As Double
        'résistance au cisaillement de la poutre
        Dim VplRd, Sig, Av As Double
        Dim c As Integer
        Dim εc As Double 'Facteur tenant compte du type d'acier utilisé
        Dim h As Double 'hauteur de la platine
        Dim hi As Double 'hauteur nue de l'âme de la poutre


        'Initialisation
        h = hp - epu - epd
        ljar = h - hb
        εc = Sqrt(235 / fyP)
        hi = hb - 2 * tfb

        ' Every class 4 exit calls WriteEndGroup before Exit Sub, so the group is always
        ' closed.
        rtf.WriteStartGroup() 'Début RtfGroup
        rtf.FontSize = 12
        rtf.FontSize = 10

        With rtf
            Select Case Mod_Prof
                Case 2, 3, 4 'cas des sections en I ou H
                    Av = Ab - 2 * bb * tfb + (twb + 2 * rb) * tfb 'Aire de cisaillement de la section soudée
                    If ljar < 0.0001 Then
                        .WriteString("Poutre sans jarret soudée sur platine d'about")
                        .NewLine()
                        'Calcul de la classe de l'âme et de la semelle de la poutre
                        Call Classification_Profile(Mod_Prof, type_Prof, 0, 0, 0, 0, 0, 0, Classe_Semelle, Classe_Ame, 0, 0, 0, 0, fyP, 0, Verif)
                        ' Classe_Ame and Classe_Semelle are read back after the call. The higher class number
                        ' governs.
                        c = System.Math.Max(Classe_Ame, Classe_Semelle)
                        .WriteString("Classe = " & c.ToString("#") & " : classe de la poutre.")
                        .NewLine()

                        'calcul du moment résistant plastique
                        Select Case c
                            Case 1, 2
                                McRd = Wplb * fyP / γm0 / 10
                            Case 3
                                McRd = Welb * fyP / γm0 / 10
                            Case 4
                                ' For class 4 a modal message blocks the interface, Verif
                                ' becomes False and FcfbRd is left unchanged.
                                MessageBox.Show("Profilé de classe 4 - Non pris en compte dans cette version logicielle", "Module Compression_semelle_Poutre", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Verif = False
                                .WriteEndGroup() 'Fin RtfGroup
                                Exit Sub
                        End Select
                        .WriteString("McRd = " & McRd.ToString("#,##0.0") & " daN.m - Moment résistant plastique de la section.")
                        .NewLine()

                        'calcul de la résistance de calcul au cisaillement de la poutre
                        If Av < hi * twb Then Av = hi * twb
                        .WriteString("Av = " & (Av * 10000).ToString("#,##0.00") & " cm² - Aire de la section au cisaillement.")
                        .NewLine()
                        VplRd = Av * fyP * 100000 / (γm0 * Sqrt(3))
                        .WriteString("VplRd = " & VplRd.ToString("#,##0.0") & " daN - Résistance de calcul de la section au cisaillement.")
                        .NewLine()

                        'Moment Mb obtenu par le tableur en réalisant ( Vb < 50% VplRd )
                        If Vb > 0.5 * VplRd Then
                            .WriteString("Vb = " & Vb.ToString("#,##0.0") & " daN > 50% VplRd  - McRd doit être diminué pour tenir compte des effets du cisaillement.")
                            .NewLine()
                            Sig = (2 * Vb / VplRd - 1) ^ 2
                            AvRd = hi * twb
                            MyRd = ((Wplb / 1000 ^ 2) - Sig * AvRd ^ 2 / (4 * twb)) * fyP * 100000 / γm0
                            .WriteString("MyRd = " & MyRd.ToString("#,##0.0") & " daN.m - Moment résistant plastique modifié de la section.")
                            .NewLine()
                            If McRd > MyRd Then
                                McRd = MyRd
                                .NewLine()
                                .WriteString("McRd = " & McRd.ToString("#,##0.0") & " daN.m - Moment résistant retenu.")
                                .NewLine()
                            End If
                        Else
                            .WriteString("Vb = " & Vb.ToString("#,##0.0") & " daN < 50% VplRd  - Cisaillement sans effet sur la valeur de McRd.")
                            .NewLine()
                        End If
                    Else
                        .WriteString("Poutre avec jarret soudés sur platine d'about")
                        .NewLine()
                        'calcul des caractéristiques de la section composée de la poutre et de son jarret
                        'classification de la section
                        Aw2 = (bb - twb) / 2 - rb
                        'Calcul de la classe de l'âme et de la semelle de la poutre avec jarret 
                        If Aw2 / tfb > 14 * εc Then
                            Classe_Semelle = 4
                        ElseIf Aw2 / tfb > 10 * εc Then
                            Classe_Semelle = 3
                        ElseIf Aw2 / tfb > 9 * εc Then
                            Classe_Semelle = 2
                        Else
                            Classe_Semelle = 1
                        End If

                        ' The web depth here includes the haunch. Example: fyP = 355 gives web
                        ' limits of about 58.6, 67.5 and 100.9.
                        If (hi + ljar - tfb) / twb > 124 * εc Then
                            Classe_Ame = 4
                        ElseIf (hi + ljar - tfb) / twb > 83 * εc Then
                            Classe_Ame = 3
                        ElseIf (hi + ljar - tfb) / twb > 72 * εc Then
                            Classe_Ame = 2
                        Else
                            Classe_Ame = 1
                        End If

                        c = System.Math.Max(Classe_Ame, Classe_Semelle)
                        .WriteString("Classe = " & c.ToString("#") & " : classe du profilé formé par la poutre et le jarret.")
                        .NewLine()
                        'calcul des caractéristiques plastiques et élastiques de la section
                        Call Inertie(Wplj, hb, bb, twb, tfb, rb, ljar)
                        .WriteString("Wpl= " & (Wplj * 1000 ^ 2).ToString("#,##0.00") & " cm3 - Module plastique de la section.")
                        .NewLine()
                        Welj = (bb * (hb + ljar) ^ 2) / 6 - ((bb - twb) * (hb + ljar - 2 * tfb) ^ 3) / (6 * (hb + ljar))
                        .WriteString("Wel= " & (Welj * 1000 ^ 2).ToString("#,##0.00") & " cm3 - Module élastique de la section.")
                        .NewLine()
                        'calcul du moment résistant plastique
                        Select Case c
                            Case 1, 2
                                McRd = Wplj * fyP * 100000 / γm0
                            Case 3
                                McRd = Welj * fyP * 100000 / γm0
                            Case 4
                                MessageBox.Show("Profilé de classe 4 - Non pris en compte dans cette version logicielle", "Module Compression_semelle_Poutre", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Verif = False
                                .WriteEndGroup() 'Fin RtfGroup
                                Exit Sub
                        End Select
                        .WriteString("McRd = " & McRd.ToString("#,##0.0") & " daN.m - Moment résistant plastique de la section.")
                        .NewLine()
                        'calcul de la résistance de calcul du cisaillement de la poutre avec jarret
                        Av = Av + (ljar * twb)
                        If Av < (hi + ljar) * twb Then Av = (hi + ljar) * twb
                        .WriteString("Av = " & (Av * 10000).ToString("#,##0.00") & " cm² - Aire de la section au cisaillement.")
                        .NewLine()
                        VplRd = Av * fyP * 100000 / (γm0 * Sqrt(3))
                        .WriteString("VplRd = " & VplRd.ToString("#,##0.0") & " daN - Résistance de calcul de la section au cisaillement.")
                        .NewLine()

                        'Moment Mb obtenu par le tableur en réalisant ( Vb < 50% VplRd )
                        If Vb > 0.5 * VplRd Then
                            .WriteString("Vb = " & Vb.ToString("#,##0.0") & " daN > 50% VplRd  - McRd doit être diminué pour tenir compte des effets du cisaillement.")
                            .NewLine()
                            Sig = (2 * Vb / VplRd - 1) ^ 2
                            AvRd = (hi + ljar) * twb
                            MyRd = (Wplj - Sig * AvRd ^ 2 / (4 * twb)) * fyP * 100000 / γm0
                            .WriteString("MyRd = " & MyRd.ToString("#,##0.0") & " daN.m - Moment résistant plastique modifié de la section.")
                            .NewLine()
                            If McRd > MyRd Then
                                McRd = MyRd
                                .NewLine()
                                .WriteString("McRd = " & McRd.ToString("#,##0.0") & " daN.m - Moment résistant retenu.")
                                .NewLine()
                            End If
                        Else
                            .WriteString("Vb = " & Vb.ToString("#,##0.0") & " daN < 50% VplRd  - Cisaillement sans effet sur la valeur de McRd.")
                            .NewLine()
                        End If
                    End If
                    ' The lever arm is the distance between flange centres, hb + ljar − tfb.
                    ' Example: McRd = 20000 daN·m over 0.4 m gives 50000 daN.
                    FcfbRd = McRd / (hb + ljar - tfb)
                Case Else 'autres cas de section (profils européens)
                    Av = (hi + ljar) * twb
                    VplRd = Av * fyP / (γm0 * Sqrt(3))
                    'calcul de la classe de l'âme de la poutre avec jarret  
                    Aw2 = (bb - twb) / 2 - rb
                    'Calcul de la classe de l'âme et de la semelle de la poutre avec jarret 
                    If Aw2 / tfb > 14 * εc Then
                        Classe_Semelle = 4
                    ElseIf Aw2 / tfb > 10 * εc Then
                        Classe_Semelle = 3
                    ElseIf Aw2 / tfb > 9 * εc Then
                        Classe_Semelle = 2
                    Else
                        Classe_Semelle = 1
                    End If

                    If (hi + ljar - tfb) / twb > 124 * εc Then
                        Classe_Ame = 4
                    ElseIf (hi + ljar - tfb) / twb > 83 * εc Then
                        Classe_Ame = 3
                    ElseIf (hi + ljar - tfb) / twb > 72 * εc Then
                        Classe_Ame = 2
                    Else
                        Classe_Ame = 1
                    End If

                    c = System.Math.Max(Classe_Ame, Classe_Semelle)
                    .WriteString("Classe = " & c.ToString("#") & " : classe du profilé formé par la poutre et le jarret.")
                    .NewLine()
                    'calcul des caractéristiques plastiques et élastiques de la section composée de la poutre et du jarret
                    Wplj = twb * (hb + ljar) ^ 2 / 4 + (bb - twb) * (hb + ljar - tfb) * tfb
                    .WriteString("Wpl= " & (Wplj * 1000 ^ 2).ToString("#,##0.00") & " cm3 - Module plastique de la section.")
                    .NewLine()
                    Welj = (bb * (hb + ljar) ^ 2) / 6 - ((bb - twb) * (hb + ljar - 2 * tfb) ^ 3) / (6 * (hb + ljar))
                    .WriteString("Wel= " & (Welj * 1000 ^ 2).ToString("#,##0.00") & " cm3 - Module élastique de la section.")
                    .NewLine()
                    'calcul du moment résistant plastique
                    Select Case c
                        Case 1, 2
                            McRd = Wplj * fyP * 100000 / γm0
                        Case 3
                            McRd = Welj * fyP * 100000 / γm0
                        Case 4
                            MessageBox.Show("Profilé de classe 4 - Non pris en compte dans cette version logicielle", "Module Compression_semelle_Poutre", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Verif = False
                            .WriteEndGroup() 'Fin RtfGroup
                            Exit Sub
                    End Select
                    FcfbRd = McRd / (hb + ljar - tfb)
            End Select
            'Limitation de la contribution de l'âme de la poutre à la résistance à la compression
            If h > 0.6 And FcfbRd > tfb * bb * fyP * 100000 / 0.8 Then
                .WriteString("Hauteur de la poutre (+ jarret) > 600mm: limitation de la contribution de l'âme de la poutre à la résistance à la compression.")
                .NewLine()
                FcfbRd = tfb * bb * fyP * 100000 / 0.8
                .NewLine()
                .WriteString("FcfbRd = " & FcfbRd.ToString("#,##0.0") & " daN - Résistance de calcul de la semelle de la poutre comprimée avec limitation.")
                .NewLine()
            Else
                .NewLine()
                .WriteString("FcfbRd = " & FcfbRd.ToString("#,##0.0") & " daN - Résistance de calcul de la semelle de la poutre comprimée.")
                .NewLine()
            End If
            .WriteEndGroup() 'Fin RtfGroup
        End With
    End Sub


End Module
