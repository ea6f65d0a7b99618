' Builds the calculation chapter of a beam-to-column end-plate joint report, writing each check
' into the shared RtfAnsiTextWriter as it is computed. One sub reads section properties through
' Caracteristique_Geometrique and then, for Assemblage = 2, chains helpers in a fixed order: weld
' throats and plate geometry, beam and column component resistances, effective lengths, per-row
' tension resistances, the moment resistance MjRd, the shear and slip checks, and finally the
' stiffness classification. Values move forward only through ByRef outputs, so each helper must
' run after the calls that fill its inputs. Assemblage = 1 only reads the PG beam, records β2 and
' computes a bolt tension resistance, and Assemblage = 3 adds nothing after the common header.
Imports To_Rtf

Partial Module EC3
    ''' <summary>
    ''' Runs the calculation for the joint layout selected by Assemblage and reports into rtf. Case
    ''' 2 reads the D-suffixed geometry, the loads (Nb1, Mb1, Vb1, and the S-suffixed values for the
    ''' slip check) and the bolt data. Case 1 reads only Mod_Prof_PG, type_prof_PG, classeG and
    ''' DiamG. Verif is passed ByRef to the property lookups and to the beam-flange compression
    ''' check, and the sub returns early when that check leaves it False. yD is read at index 1, and
    ''' the per-row arrays built here are used from 1 to nbRD.
    ''' </summary>
    Public Sub Assemblage_Poteau_Poutre_Precontraint(ByVal Assemblage As Integer, ByVal Traversant As Boolean, ByVal Raide As Boolean, ByVal Mod_Prof As Integer, ByVal type_prof As Integer, ByVal thu As Double, ByVal thd As Double, ByVal Ar As Double, ByVal lc As Double, ByVal fyC As Integer, ByVal Mod_Prof_PG As Integer, ByVal type_prof_PG As Integer, ByVal lbg As Double,
                                                 ByVal fyPG As Integer, ByVal Mod_Prof_PD As Integer, ByVal type_prof_PD As Integer, ByVal lbd As Double, ByVal kb As Double, ByVal fyPD As Integer, ByVal LjarG As Double, ByVal LjarD As Double, ByVal αG As Double, ByVal αD As Double, ByVal hpG As Double, ByVal bpG As Double, ByVal tpG As Double,
                                                 ByVal epuG As Double, ByVal epdG As Double, ByVal fyPlG As Integer, ByVal abstG As Double, ByVal abwG As Double, ByVal abscG As Double, ByVal Soudure_AutoG As Boolean, ByVal hpD As Double, ByVal bpD As Double, ByVal tpD As Double, ByVal epuD As Double, ByVal epdD As Double, ByVal fyPlD As Integer,
                                                 ByVal abstD As Double, ByVal abwD As Double, ByVal abscD As Double, ByVal Soudure_AutoD As Boolean, ByVal fyS As Integer, ByVal Nb1 As Double, ByVal Nb2 As Double, ByVal Nc1 As Double, ByVal Nc2 As Double, ByVal Vb1 As Double, ByVal Vb2 As Double, ByVal Vc1 As Double, ByVal Vc2 As Double, ByVal Mb1 As Double,
                                                 ByVal Mb2 As Double, ByVal Mc1 As Double, ByVal Mc2 As Double, ByVal Nb1S As Double, ByVal Nb2S As Double, ByVal Vb1S As Double, ByVal Vb2S As Double, ByVal classeG As Double, ByVal DiamG As Double, ByVal nbRG As Integer, ByVal e1G As Double, ByVal e2G As Double, ByVal yG() As Double, ByVal classeD As Double, ByVal DiamD As Double,
                                                 ByVal nbRD As Integer, ByVal e1D As Double, ByVal e2D As Double, ByVal yD() As Double, ByVal Ks As Double, ByVal µ As Double, ByVal Cat_Cisaill As Integer, ByVal Cat_Tract As Integer, ByRef Verif As Boolean, ByRef rtf As RtfAnsiTextWriter)
        'Caractéristiques du poteau
        Dim h_Poteau, b_Poteau, tw_Poteau, tf_Poteau, r_Poteau, A_Poteau, d_Poteau, I_Poteau, W_Poteau As Double
        'Caractéristiques de la poutre
        Dim h_Poutre, b_Poutre, tw_Poutre, tf_Poutre, r_Poutre, A_Poutre, I_Poutre, W1_Poutre, W2_Poutre As Double
        'Soudures déterminées automatiquement
        Dim at_Auto, ac_Auto, aw_Auto As Double
        'Paramètres géométriques de l'assemblage
        Dim mC, mP, mxP, e1C, eC, Bras_Levier As Double
        ' Stays False until Deter_Variable sets it. The effective-length routines, the resistance
        ' routines, the display calls and Rigid_Assemb all receive it, so it must be determined
        ' before any of them runs.
        Dim Platine_Debordante As Boolean = False
        ' Lever arm of each bolt row. It is left unsized here and is dimensioned to nbRD only in
        ' Case 2, so only that branch may index it. MjRd is the sum of hr(i) times the retained
        ' row force.
        Dim hr() As Double
        ' Row pitches filled by Deter_Variable and read by the group effective-length routines and
        ' by their display.
        Dim Pas() As Double
        'Résistances des composants
        Dim FtRd_Boulon, VwpRd, beff_cwc, FcwcRd, FcfbRd, FcwbRd, BpRd As Double
        Dim FvRd, FbcRd, FbpRd, FsRd As Double
        'Rigidité de l'assemblage
        Dim Sj, Sj_ini, kb_Poutre, kc_Poteau, Lim_Rigide As Double
        Dim Lim_Articule As Double
        ' Both parameters start at 0, and each case sets only the one it reports. In Case 2, Beta1
        ' = 1, so VwpRd / Beta1 never divides by zero there.
        Dim Beta1, Beta2 As Double
        ' Column shear area. It is computed once in Case 2 and shared by the row-resistance
        ' routines and Rigid_Assemb.
        Dim Avc As Double
        Dim Taux As Double
        ' i keeps its value after the row loop. After an Exit For it holds the row where
        ' resistance ran out; after a full pass it is nbRD + 1. The note printed after the loop
        ' tests this value.
        Dim i, j As Integer
        ' Steel elastic modulus in N/mm², used only in the stiffness limits Lim_Rigide and
        ' Lim_Articule.
        Dim Eo As Integer = 210000
        'Variables d'affichage
        Dim Liste_Rangees, chaine As String

        ' Opens the group for the chapter header. Cases 1 and 2 close it before their first helper
        ' writes output.
        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.Underline = True
        ' Chapter number, used only in the title text.
        Dim Chap As Integer = 2
        rtf.WriteString(Chap.ToString + " - Calculs")
        rtf.FontSize = 10
        rtf.NewLine()
        rtf.NewLine()
        rtf.Underline = False
        ' These printed factors mirror gamMo to gamMser declared below. Changing a factor means
        ' changing both the text and the variable, or the report will disagree with the numbers.
        rtf.WriteString("Valeurs des coefficients partiels:")
        rtf.NewLine()
        rtf.WriteString(" γm0 = 1")
        rtf.NewLine()
        rtf.WriteString(" γm1 = 1")
        rtf.NewLine()
        rtf.WriteString(" γm2 = 1,25")
        rtf.NewLine()
        rtf.WriteString(" γm3 = 1,1")
        rtf.NewLine()
        rtf.WriteString(" γm3ser = 1,25")
        rtf.NewLine()
        rtf.WriteString("-> Vérification des dimensions de l'assemblage par le logiciel")
        rtf.NewLine()
        rtf.NewLine()

        'coefficients partiels de résistance
        Dim gamMo As Double = 1 '1 dans l'Annexe nationale française
        Dim gamM1 As Double = 1 '1 dans l'Annexe nationale française
        Dim gamM2 As Double = 1.25 '1.25 dans l'Annexe nationale française
        Dim gamM3 As Double = 1.1 '1.1 dans l'Annexe nationale française, 1.25 pour les justifications visant à réduire les amplitudes de vibrations
        Dim gamMser As Double = 1.25 'non déterminé par l'annexe nationale française mis à 1,25 par defaut
        Beta1 = 0
        Beta2 = 0

        'récupération des propriétés des profilés
        Dim Serie_C As Integer = Mod_Prof + 1
        Dim sTypeC As Integer = type_prof
        ' Caracteristique_Geometrique returns its outputs through ByRef arguments in a fixed
        ' order. The CaracN locals only absorb positions this sub does not use, and none of them
        ' is read afterwards.
        Dim Carac1 As Double = 0
        Dim Carac2 As Double = 0
        Dim Carac3 As Double = 0
        Dim Carac4 As Double = 0
        Dim Carac5 As Double = 0
        Dim Carac6 As Double = 0
        Dim Carac7 As Double = 0
        Dim Carac8 As Double = 0
        Dim Carac9 As Double = 0
        Dim Carac10 As Double = 0
        Dim Carac11 As Double = 0
        'poteau
        Caracteristique_Geometrique(Serie_C, sTypeC, h_Poteau, b_Poteau, tw_Poteau, tf_Poteau, r_Poteau, A_Poteau, Carac1, Carac10, I_Poteau, W_Poteau, Carac2, Carac3, Carac4, Carac5, Carac6, Carac7, Carac8, Carac9, d_Poteau, Carac11, Verif)

        ' Converts the column values returned by the lookup: lengths are divided by 1000 and the
        ' area by 10000, while I_Poteau and W_Poteau stay as returned. All later geometry, such as
        ' hw_Poteau, Avc and the effective lengths, works on these scaled values.
        h_Poteau = h_Poteau / 1000
        b_Poteau = b_Poteau / 1000
        tw_Poteau = tw_Poteau / 1000
        tf_Poteau = tf_Poteau / 1000
        r_Poteau = r_Poteau / 1000
        d_Poteau = d_Poteau / 1000
        A_Poteau = A_Poteau / 10000

        ' Extra scratch receivers, needed because the beam lookups map more unused positions than
        ' Carac1 to Carac11 can absorb.
        Dim Carac12, Carac13, Carac14, Carac15 As Double
        ' Assemblage picks the joint layout. Case 1 runs only preliminary steps for the PG beam,
        ' Case 2 performs the whole end-plate check for the PD beam, and Case 3 is empty.
        Select Case Assemblage
            Case 1
                'récupération des propriétés des profilés
                Dim Serie_PG As Integer = Mod_Prof_PG + 1 'Choix dans les séries de profilé (1=IPE, 2=HE..)
                Dim sTypePG As Integer = type_prof_PG
                ' Resets the scratch receivers before the beam lookup; nothing downstream reads
                ' them.
                Carac11 = 0
                Carac10 = 0
                Carac9 = 0
                Carac8 = 0
                Carac7 = 0
                Carac6 = 0
                Carac5 = 0
                Carac4 = 0
                Carac3 = 0
                Carac2 = 0
                Carac1 = 0
                Carac12 = 0
                Carac13 = 0
                Carac14 = 0
                Carac15 = 0
                'poutre
                Caracteristique_Geometrique(Serie_PG, sTypePG, h_Poutre, b_Poutre, tw_Poutre, tf_Poutre, r_Poutre, Carac11, Carac10, Carac9, Carac8, Carac7, Carac6, Carac5, Carac4, Carac3, Carac2, Carac1, Carac12, Carac13, Carac14, Carac15, Verif)
                'Calcul des soudures
                rtf.WriteString("-> Calcul des soudures")
                rtf.NewLine()
                rtf.WriteString("-> Paramètre de transformation: β2=1")
                rtf.NewLine()
                ' Case 1 only records β2 = 1. The beam dimensions it has just read are not used
                ' further in this branch.
                Beta2 = 1
                ' Closes the header group before Resistance_traction_boulon writes its own output.
                ' FtRd_Boulon, computed from classeG and DiamG, is the last result of Case 1.
                rtf.WriteEndGroup()
                'Résistance des boulons à la traction
                Resistance_traction_boulon(classeG, gamM2, 2, DiamG, FtRd_Boulon, rtf)
            Case 2
                ' Sizes hr and Pas to nbRD before Deter_Variable fills them. Index 0 is allocated,
                ' but every loop below runs from 1 to nbRD.
                ReDim Pas(nbRD)
                ReDim hr(nbRD)
                'récupération des propriétés des profilés
                Dim Serie_PD As Integer = Mod_Prof_PD + 1 'Choix dans les séries de profilé (1=IPE, 2=HE..)
                Dim sTypePD As Integer = type_prof_PD
                Carac15 = 0
                Carac14 = 0
                Carac13 = 0
                Carac12 = 0
                Carac1 = 0
                Carac2 = 0
                Carac3 = 0
                Carac4 = 0
                Carac5 = 0
                Carac6 = 0
                Carac7 = 0
                'poutre
                Caracteristique_Geometrique(Serie_PD, sTypePD, h_Poutre, b_Poutre, tw_Poutre, tf_Poutre, r_Poutre, A_Poutre, Carac15, Carac14, I_Poutre, W1_Poutre, W2_Poutre, Carac13, Carac12, Carac1, Carac2, Carac3, Carac4, Carac5, Carac6, Carac7, Verif)
                ' Scales the beam lengths and area the same way as the column's, so they combine
                ' with hpD, epuD, epdD and the column values in the haunch test and the geometry.
                ' I_Poutre, W1_Poutre and W2_Poutre stay as returned; they feed the stiffness
                ' limits and the flange compression check.
                h_Poutre = h_Poutre / 1000
                b_Poutre = b_Poutre / 1000
                tw_Poutre = tw_Poutre / 1000
                tf_Poutre = tf_Poutre / 1000
                r_Poutre = r_Poutre / 1000
                A_Poutre = A_Poutre / 10000

                'Calcul des soudures
                rtf.WriteString("-> Dimensionnement des soudures")
                rtf.NewLine()
                'Longueurs efficaces
                Dim leff1_Poteau() As Double = New Double(nbRD) {}
                Dim leff2_Poteau() As Double = New Double(nbRD) {}
                Dim leff1_Poteau_g() As Double = New Double(nbRD) {}
                Dim leff2_Poteau_g() As Double = New Double(nbRD) {}
                Dim leff1_Platine() As Double = New Double(nbRD) {}
                Dim leff2_Platine() As Double = New Double(nbRD) {}
                Dim leff1_Platine_g() As Double = New Double(nbRD) {}
                Dim leff2_Platine_g() As Double = New Double(nbRD) {}
                'Résistances des rangées de boulons isolées
                Dim FtfcRd() As Double = New Double(nbRD) {}
                Dim FtwcRd() As Double = New Double(nbRD) {}
                Dim FtepRd() As Double = New Double(nbRD) {}
                Dim FtwbRd() As Double = New Double(nbRD) {}
                'Résistances des rangées de boulons en groupe
                Dim FtfcRd_g() As Double = New Double(nbRD) {}
                Dim FtwcRd_g() As Double = New Double(nbRD) {}
                Dim FtepRd_g() As Double = New Double(nbRD) {}
                Dim FtwbRd_g() As Double = New Double(nbRD) {}
                'Résistance retenue pour chaque rangée
                Dim r_eq_ind_ef() As Double = New Double(nbRD) {}
                Dim RFtRD, Somme, Valeur, Valeur_Groupe, hw_Poteau, Vrd As Double
                ' Code of the governing component for each row: 1–5 for the row's own components
                ' and punching, 6–9 for the shared panel and compression limits, and 10–13 for the
                ' group checks. The array is passed to Repartition_Triangulaire.
                Dim Mode_Ruine() As Integer = New Integer(nbRD) {}
                ' Closes the header group before Attache_soudure writes into rtf.
                rtf.WriteEndGroup()
                ' Computes the automatic throat sizes at_Auto, ac_Auto and aw_Auto from the beam
                ' web and flange thicknesses. This happens every time, even when the user sizes
                ' are chosen below.
                Attache_soudure(gamMo, gamM2, fyS, tw_Poutre, tf_Poutre, at_Auto, ac_Auto, aw_Auto, rtf)
                ' Soudure_AutoD chooses between the user throats (abstD, abwD, abscD) and the
                ' automatic ones. The same switch recurs for every later call that takes a weld
                ' size, so all of them must follow the same choice.
                If Soudure_AutoD = False Then
                    ' Deter_Variable fills Platine_Debordante, the distances mC, mP, mxP, e1C and
                    ' eC, the row arrays hr and Pas, and Bras_Levier. Almost everything below
                    ' consumes these values, so this call must come first.
                    Deter_Variable(1, epuD, epdD, b_Poteau, tw_Poteau, r_Poteau, abstD, abwD, e1D, e2D, yD, nbRD, hpD, bpD, tf_Poutre, tw_Poutre, Platine_Debordante, mC, mP, mxP, e1C, eC, hr, Pas, Bras_Levier, rtf)
                Else
                    Deter_Variable(1, epuD, epdD, b_Poteau, tw_Poteau, r_Poteau, at_Auto, aw_Auto, e1D, e2D, yD, nbRD, hpD, bpD, tf_Poutre, tw_Poutre, Platine_Debordante, mC, mP, mxP, e1C, eC, hr, Pas, Bras_Levier, rtf)
                End If
                ' β1 = 1 is fixed here and reported as such. It divides VwpRd in the row checks
                ' and is passed to Compression_Ame_Poteau, to both row-resistance routines and to
                ' Rigid_Assemb.
                Beta1 = 1
                ' Each report section is a separate RTF group opened and closed around its
                ' heading. Helpers that write output are called between the groups, so their text
                ' is not nested inside a heading's formatting.
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 10
                rtf.NewLine()
                rtf.Bold = True
                rtf.Underline = True
                rtf.WriteString("1 - Vérification des éléments de résistance de la poutre")
                rtf.NewLine()
                rtf.Bold = False
                rtf.Underline = False
                rtf.NewLine()
                rtf.Underline = True
                rtf.WriteString("1-1 - Vérification de la résistance à la compression de la semelle de la poutre - [6.2.6.7(1)]")
                rtf.Underline = False
                rtf.NewLine()
                rtf.NewLine()
                rtf.WriteEndGroup()
                'Résistance de la semelle de la poutre en compression
                Compression_Semelle_Poutre(h_Poutre, b_Poutre, tf_Poutre, tw_Poutre, r_Poutre, A_Poutre, W2_Poutre, W1_Poutre, hpD, epuD, epdD, Serie_PD, type_prof_PD, fyPD, gamMo, Vb1, Mb1, FcfbRd, Verif, rtf)
                'possibilité de sortir à cet endroit du programme si compression semelle poutre non satisfaisante
                If Verif = False Then
                    Exit Sub
                End If
                'Vérification de l'âme de la poutre en compression - [6.2.6.7(3)]
                If hpD - epuD - epdD - h_Poutre > 0.0000001 Then
                    rtf.WriteStartGroup()
                    rtf.FontSize = 12
                    rtf.FontSize = 9
                    rtf.NewLine()
                    rtf.Underline = True
                    rtf.WriteString("1-2 - Vérification de la résistance à la compression de l'âme de la poutre - [6.2.6.7(3)]")
                    rtf.NewLine()
                    rtf.Underline = False
                    rtf.NewLine()
                    rtf.WriteEndGroup()
                    ' LjarD and αD describe the haunch for Compression_Ame_Poutre. The weld switch
                    ' selects abscD or ac_Auto, as in the other calls.
                    If Soudure_AutoD = False Then
                        Compression_Ame_Poutre(Mod_Prof_PD, LjarD, αD, h_Poutre, b_Poutre, tf_Poutre, tw_Poutre, r_Poutre, A_Poutre, fyPD, hpD, epuD, epdD, abscD, gamMo, gamM1, FcwbRd, rtf)
                    Else
                        Compression_Ame_Poutre(Mod_Prof_PD, LjarD, αD, h_Poutre, b_Poutre, tf_Poutre, tw_Poutre, r_Poutre, A_Poutre, fyPD, hpD, epuD, epdD, ac_Auto, gamMo, gamM1, FcwbRd, rtf)
                    End If
                Else
                    ' Sans jarret, l'âme de la poutre comprimée ne limite pas au-delà de FcfbRd [6.2.6.7(1)].
                    FcwbRd = FcfbRd
                End If
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 9
                rtf.NewLine()
                rtf.Bold = True
                rtf.Underline = True
                rtf.WriteString("2 - Vérification des éléments de résistance du poteau")
                rtf.NewLine()
                rtf.Bold = False
                rtf.Underline = False
                rtf.NewLine()
                'Vérification du panneau d'âme du poteau
                rtf.Underline = True
                rtf.WriteString("2-1 - Vérification du panneau d'âme du poteau en cisaillement - [6.2.6.1]")
                rtf.NewLine()
                rtf.Underline = False
                rtf.NewLine()
                ' After this heading closes, Cisaillement_Ame_Poteau produces VwpRd. It uses
                ' Bras_Levier from Deter_Variable, Mb1, Mb2, Vc1, Vc2 and the stiffener flag
                ' Raide. VwpRd later caps the first row and the running total of all rows.
                rtf.WriteEndGroup()
                'Détermination de la résistance au cisaillement du poteau
                Cisaillement_Ame_Poteau(Raide, b_Poteau, tw_Poteau, r_Poteau, A_Poteau, tf_Poteau, h_Poteau, d_Poteau, fyC, gamMo, hpD, epuD, epdD, tf_Poutre, Bras_Levier, thd, Mb1, Mb2, Vc1, Vc2, VwpRd, rtf)
                'Vérification de l'âme du poteau en compression transversale - [6.2.6.2]
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 10
                rtf.NewLine()
                rtf.Underline = True
                rtf.WriteString("2-2 - Vérification de l'âme du poteau en compression transversale - [6.2.6.2]")
                rtf.NewLine()
                rtf.Underline = False
                rtf.NewLine()
                rtf.WriteEndGroup()
                ' Compression_Ame_Poteau returns FcwcRd, a cap on what the tension rows can
                ' transmit in total, and beff_cwc, which Rigid_Assemb reuses. Mc1 and Nc1 enter as
                ' the column actions.
                If Soudure_AutoD = False Then
                    Compression_Ame_Poteau(h_Poteau, b_Poteau, tw_Poteau, r_Poteau, tf_Poteau, A_Poteau, W_Poteau, fyC, tf_Poutre, Mod_Prof, gamMo, gamM1, Beta1, tpD, abscD, thd, epdD, Mc1, Nc1, beff_cwc, FcwcRd, rtf)
                Else
                    Compression_Ame_Poteau(h_Poteau, b_Poteau, tw_Poteau, r_Poteau, tf_Poteau, A_Poteau, W_Poteau, fyC, tf_Poutre, Mod_Prof, gamMo, gamM1, Beta1, tpD, ac_Auto, thd, epdD, Mc1, Nc1, beff_cwc, FcwcRd, rtf)
                End If

                rtf.WriteStartGroup()
                rtf.NewLine()
                rtf.Bold = True
                rtf.Underline = True
                rtf.WriteString("3 - Vérification de l'assemblage sous moment fléchissant")
                rtf.FontSize = 10
                rtf.NewLine()
                rtf.Bold = False
                rtf.NewLine()
                rtf.WriteString("3-1 - Détermination des longueurs efficace de l'assemblage")
                rtf.NewLine()
                rtf.Underline = False
                ' After this group closes, FtRd_Boulon is computed for classeD and DiamD. It feeds
                ' the row resistances, Repartition_Triangulaire and the combined shear-tension
                ' check.
                rtf.WriteEndGroup()
                'Résistance des boulons à la traction
                Resistance_traction_boulon(classeD, gamM2, 2, DiamD, FtRd_Boulon, rtf)
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 9
                rtf.WriteString("Paramètre de transformation: β1=1")
                rtf.NewLine()
                rtf.Bold = True
                rtf.Underline = True
                rtf.WriteString("Longueurs efficaces - semelle du poteau")
                rtf.NewLine()
                rtf.Bold = False
                rtf.Underline = False
                rtf.WriteEndGroup()

                'longueurs efficaces
                leff_tab6_4et6_5_isole(Traversant, Raide, Platine_Debordante, nbRD, Ar, eC, mC, h_Poutre, tf_Poutre, hr(nbRD), e1D, yD(1), e1C, thu, thd, epuD, leff2_Poteau, leff1_Poteau)
                ' Together with the isolated-row call above, fills the group lengths for the
                ' column flange. Besides the Deter_Variable distances, both calls use hr(nbRD),
                ' the last row's lever arm, and yD(1), the first row's position. All four length
                ' sets must be filled before the resistance routines read them.
                leff_tab6_4et6_5_groupe(Traversant, Raide, Platine_Debordante, nbRD, Pas, e1D, eC, mC, Ar, e1C, tf_Poutre, hr(nbRD), yD(1), thu, thd, epuD, leff2_Poteau_g, leff1_Poteau_g)
                ' End-plate effective lengths depend on the flange weld throat, picked with the
                ' same switch.
                If Soudure_AutoD = False Then
                    leff_tab6_6_isole(Platine_Debordante, tf_Poutre, nbRD, abstD, bpD, e1D, e2D, mP, mxP, epuD, leff2_Platine, leff1_Platine)
                    leff_tab6_6_groupe(Platine_Debordante, nbRD, abstD, mP, tf_Poutre, Pas, e1D, e2D, epuD, leff2_Platine_g, leff1_Platine_g)
                Else
                    leff_tab6_6_isole(Platine_Debordante, tf_Poutre, nbRD, at_Auto, bpD, e1D, e2D, mP, mxP, epuD, leff2_Platine, leff1_Platine)
                    leff_tab6_6_groupe(Platine_Debordante, nbRD, at_Auto, mP, tf_Poutre, Pas, e1D, e2D, epuD, leff2_Platine_g, leff1_Platine_g)
                End If

                'Aire de cisaillement du poteau
                hw_Poteau = h_Poteau - 2 * tf_Poteau
                ' Column shear area from A − 2·b·tf + (tw + 2r)·tf, floored at hw·tw. With A 0.01,
                ' b 0.2, tf 0.015, tw 0.009, r 0.018 and h 0.2, this gives 0.01 − 0.006 + 0.000675
                ' = 0.004675. That is above hw·tw = 0.17 × 0.009 = 0.00153, so the formula value
                ' is kept.
                Avc = A_Poteau - 2 * b_Poteau * tf_Poteau + (tw_Poteau + 2 * r_Poteau) * tf_Poteau
                If Avc < hw_Poteau * tw_Poteau Then
                    Avc = hw_Poteau * tw_Poteau
                End If
                'Résistance des rangées de boulons en traction: FtfcRd FtwcRd FtepRd FtwbRd
                Resistance_rangee_boulon_isole(tf_Poteau, tw_Poteau, Avc, fyC, Beta1, e1D, e2D, eC, mC, FtRd_Boulon, gamMo, tw_Poutre, fyPD, Platine_Debordante, mP, mxP, tpD, fyPlD, nbRD, leff1_Poteau, leff2_Poteau, leff1_Platine, leff2_Platine, FtfcRd, FtwcRd, FtepRd, FtwbRd)
                ' The group variant fills the *_g arrays from the group effective lengths. The
                ' isolated and group calls take identical scalar inputs and differ only in which
                ' length and result arrays they receive.
                Resistance_rangee_boulon_groupe(tf_Poteau, tw_Poteau, Avc, fyC, Beta1, e1D, e2D, eC, mC, FtRd_Boulon, gamMo, tw_Poutre, fyPD, Platine_Debordante, mP, mxP, tpD, fyPlD, nbRD, leff1_Poteau_g, leff2_Poteau_g, leff1_Platine_g, leff2_Platine_g, FtfcRd_g, FtwcRd_g, FtepRd_g, FtwbRd_g)
                'Résistance au poinçonnement
                Resistance_poinçonnement_boulon(gamM2, tf_Poteau, fyC, tpD, fyPlD, DiamD, BpRd)
                ' Resistance_poinçonnement_boulon, called just above, returns a single BpRd that
                ' is used for every row. The display call uses code 1 for the column flange,
                ' passing 0.0 in the mxP slot, and code 2 for the end plate with mP, mxP, e2D and
                ' e1D.
                Affichage_Longueur_Efficace(1, Platine_Debordante, nbRD, mC, 0.0, eC, e1C, Pas, leff1_Poteau, leff2_Poteau, leff1_Poteau_g, leff2_Poteau_g, rtf)
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 9
                rtf.Bold = True
                rtf.Underline = True
                rtf.WriteString("Longueurs efficaces - platine d'about")
                rtf.Bold = False
                rtf.Underline = False
                rtf.NewLine()
                rtf.WriteEndGroup()
                Affichage_Longueur_Efficace(2, Platine_Debordante, nbRD, mP, mxP, e2D, e1D, Pas, leff1_Platine, leff2_Platine, leff1_Platine_g, leff2_Platine_g, rtf)
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 10
                rtf.NewLine()
                rtf.Underline = True
                ' Forces in the tables below, and in the terms of MjRd, are reported in daN.
                rtf.WriteString("3-2 - Détermination des valeurs de traction efficace pour chaque rangée de boulons")
                rtf.Underline = False
                rtf.NewLine()
                rtf.FontSize = 9
                rtf.NewLine()
                rtf.WriteString("Les résultats sont exprimés en daN.")
                rtf.NewLine()
                rtf.NewLine()
                rtf.WriteEndGroup()
                ' FvRd_Min and FvRd_Rangee serve the shear part; they are declared here but first
                ' used after the moment check.
                Dim FvRd_Min, FvRd_Rangee As Double
                Dim VjRd As Double
                ' Walks the rows in order from 1. Each row's resistance is the smallest of its own
                ' components and of the shared limits reduced by what earlier rows already took.
                ' Row order therefore determines the result, and row i reads only
                ' r_eq_ind_ef(1..i−1).
                For i = 1 To nbRD
                    rtf.WriteStartGroup()
                    rtf.FontSize = 12
                    rtf.FontSize = 10
                    rtf.Bold = True
                    rtf.WriteString("RESISTANCE DE LA RANGEE DE BOULONS N°" + i.ToString("#"))
                    rtf.NewLine()
                    rtf.Bold = False
                    rtf.NewParagraph()
                    rtf.FontSize = 8
                    ' Each component is one table row of three cells: formula text, numeric value
                    ' and component name. The header row is written once per bolt row.
                    rtf.BeginRow(70, 70, 70, 70, 70)
                    rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("FtRd " + i.ToString() + " - Formule")
                    rtf.EndCell()
                    rtf.FontSize = 8
                    rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("FtRd " + i.ToString() + " comparatif")
                    rtf.EndCell()
                    rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Composant")
                    rtf.EndCell()
                    rtf.EndRow()
                    rtf.BeginRow(70, 70, 70, 70, 70)
                    rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("FtfcRd(" + i.ToString + ") = " + FtfcRd(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString(FtfcRd(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Aile du poteau - traction")
                    rtf.EndCell()
                    rtf.EndRow()
                    ' The minimum search starts from the column-flange value with mode 1. Each
                    ' later comparison replaces it only when strictly smaller, so on a tie the
                    ' component listed first keeps the mode.
                    RFtRD = FtfcRd(i)
                    Mode_Ruine(i) = 1
                    rtf.BeginRow(70, 70, 70, 70, 70)
                    rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("FtwcRd(" + i.ToString + ") = " + FtwcRd(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString(FtwcRd(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Ame du poteau - traction")
                    rtf.EndCell()
                    rtf.EndRow()
                    If RFtRD > FtwcRd(i) Then
                        RFtRD = FtwcRd(i)
                        Mode_Ruine(i) = 2
                    End If
                    rtf.BeginRow(70, 70, 70, 70, 70)
                    rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("FtepRd(" + i.ToString + ") = " + FtepRd(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString(FtepRd(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Platine d'about - traction")
                    rtf.EndCell()
                    rtf.EndRow()
                    If RFtRD > FtepRd(i) Then
                        RFtRD = FtepRd(i)
                        Mode_Ruine(i) = 3
                    End If
                    rtf.BeginRow(70, 70, 70, 70, 70)
                    rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("FtwbRd(" + i.ToString + ") = " + FtwbRd(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString(FtwbRd(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Ame de la poutre - traction")
                    rtf.EndCell()
                    rtf.EndRow()
                    If RFtRD > FtwbRd(i) Then
                        RFtRD = FtwbRd(i)
                        Mode_Ruine(i) = 4
                    End If
                    rtf.BeginRow(70, 70, 70, 70, 70)
                    rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("BpRd = " + BpRd.ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString(BpRd.ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Boulons au cisaille/poinçonnement")
                    rtf.EndCell()
                    rtf.EndRow()
                    ' BpRd is the same for every row but is still compared per row; when it is the
                    ' smallest, the mode becomes 5.
                    If RFtRD > BpRd Then
                        RFtRD = BpRd
                        Mode_Ruine(i) = 5
                    End If
                    ' Row 1 is compared with the full shared limits: panel shear VwpRd/β1,
                    ' column-web compression FcwcRd, beam-flange compression FcfbRd and beam-web
                    ' compression FcwbRd. Later rows get only what remains after the earlier rows
                    ' are subtracted.
                    If i = 1 Then
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        ' Beta1 is 1 in this branch, so the displayed VwpRd/β1 equals VwpRd.
                        rtf.WriteString("VwpRd/β1 = " + (VwpRd / Beta1).ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString((VwpRd / Beta1).ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("Panneau d'âme - cisaillement")
                        rtf.EndCell()
                        rtf.EndRow()
                        If RFtRD > VwpRd / Beta1 Then
                            RFtRD = VwpRd / Beta1
                            Mode_Ruine(i) = 6
                        End If
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("FcwcRd = " + FcwcRd.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString(FcwcRd.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("Ame du poteau - compression")
                        rtf.EndCell()
                        rtf.EndRow()
                        If RFtRD > FcwcRd Then
                            RFtRD = FcwcRd
                            Mode_Ruine(i) = 7
                        End If
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("FcfbRd = " + FcfbRd.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString(FcfbRd.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("Aile de la poutre - compression")
                        rtf.EndCell()
                        rtf.EndRow()
                        If RFtRD > FcfbRd Then
                            RFtRD = FcfbRd
                            Mode_Ruine(i) = 8
                        End If
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("FcwbRd = " + FcwbRd.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString(FcwbRd.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("Ame de la poutre - compression")
                        rtf.EndCell()
                        rtf.EndRow()
                        If RFtRD > FcwbRd Then
                            RFtRD = FcwbRd
                            Mode_Ruine(i) = 9
                        End If
                    Else
                        'rangées de boulons suivantes
                        Somme = 0
                        ' For each shared limit, the retained resistances of the earlier rows are
                        ' summed afresh and subtracted. For example, with VwpRd/β1 = 20000 and
                        ' rows 1 and 2 retaining 6000 and 5000, row 3 gets at most 20000 − 11000 =
                        ' 9000. A negative remainder becomes the row value and ends the loop
                        ' below.
                        Valeur = 0
                        For j = 1 To i - 1
                            'somme des résistances des rangées de boulons précédentes
                            Somme += r_eq_ind_ef(j)
                        Next
                        Valeur = VwpRd / Beta1 - Somme
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("VwpRd/β1 - ΣFtRd = " + (VwpRd / Beta1).ToString("#,##0.0") + " - " + Somme.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString(Valeur.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("Panneau d'âme - compression")
                        rtf.EndCell()
                        rtf.EndRow()
                        If RFtRD > Valeur Then
                            RFtRD = Valeur
                            Mode_Ruine(i) = 6
                        End If
                        Somme = 0
                        Valeur = 0
                        For j = 1 To i - 1
                            Somme += r_eq_ind_ef(j)
                        Next
                        Valeur = FcwcRd - Somme
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("FcwcRd - ΣFtRd = " + FcwcRd.ToString("#,##0.0") + " - " + Somme.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString(Valeur.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("Ame du poteau - compression")
                        rtf.EndCell()
                        rtf.EndRow()
                        If RFtRD > Valeur Then
                            RFtRD = Valeur
                            Mode_Ruine(i) = 7
                        End If
                        Somme = 0
                        Valeur = 0
                        For j = 1 To i - 1
                            Somme += r_eq_ind_ef(j)
                        Next
                        Valeur = FcfbRd - Somme
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("FcfbRd - ΣFtRd = " + FcfbRd.ToString("#,##0.0") + " - " + Somme.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString(Valeur.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("Aile de la poutre - compression")
                        rtf.EndCell()
                        rtf.EndRow()
                        If RFtRD > Valeur Then
                            RFtRD = Valeur
                            Mode_Ruine(i) = 8
                        End If
                        Somme = 0
                        Valeur = 0
                        For j = 1 To i - 1
                            Somme += r_eq_ind_ef(j)
                        Next
                        Valeur = FcwbRd - Somme
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("FcwbRd - ΣFtRd = " + FcwbRd.ToString("#,##0.0") + " - " + Somme.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString(Valeur.ToString("#,##0.0"))
                        rtf.EndCell()
                        rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                        rtf.BeginCell(True)
                        rtf.WriteString("Ame de la poutre - compression")
                        rtf.EndCell()
                        rtf.EndRow()
                        If RFtRD > Valeur Then
                            RFtRD = Valeur
                            Mode_Ruine(i) = 9
                        End If

                        'Résistances des groupes de rangées de boulons
                        Liste_Rangees = i.ToString()
                        ' For the group running from row i down to row j, the resistance is Σ
                        ' FtfcRd_g over those rows minus what rows j to i−1 already retained.
                        ' r_eq_ind_ef(i) is still 0 here, so Valeur counts only earlier rows. With
                        ' FtfcRd_g = 5000, 4000 and 4500 for rows 1 to 3 and retained values 3000
                        ' and 2500, row 3 sees 8500 − 2500 = 6000 for "3 + 2" and 13500 − 5500 =
                        ' 8000 for "3 + 2 + 1".
                        Valeur = r_eq_ind_ef(i)
                        Somme = FtfcRd_g(i)
                        ' Each pass extends the group by one lower-numbered row. Liste_Rangees
                        ' builds the label, such as "3 + 2 + 1", and every group size is tested,
                        ' not only the largest.
                        For j = i - 1 To 1 Step -1
                            Liste_Rangees = Liste_Rangees + " + " + j.ToString()
                            Valeur += r_eq_ind_ef(j)
                            Somme += FtfcRd_g(j)
                            Valeur_Groupe = Somme - Valeur
                            rtf.BeginRow(70, 70, 70, 70, 70)
                            rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString("FtfcRdg(" + Liste_Rangees + ") - ΣFtRd = " + Somme.ToString("#,##0.0") + " - " + Valeur.ToString("#,##0.0"))
                            rtf.EndCell()
                            rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString(Valeur_Groupe.ToString("#,##0.0"))
                            rtf.EndCell()
                            rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString("Aile du poteau - traction -groupe")
                            rtf.EndCell()
                            rtf.EndRow()
                            If RFtRD > Valeur_Groupe Then
                                RFtRD = Valeur_Groupe
                                Mode_Ruine(i) = 10
                            End If
                        Next
                        ' The same group scheme is repeated for the column web (mode 11), the end
                        ' plate (mode 12) and the beam web (mode 13). Each block resets
                        ' Liste_Rangees, Valeur and Somme before its own sums.
                        Liste_Rangees = i.ToString()
                        Valeur = r_eq_ind_ef(i)
                        Somme = FtwcRd_g(i)
                        For j = i - 1 To 1 Step -1
                            Liste_Rangees = Liste_Rangees + " + " + j.ToString()
                            Valeur += r_eq_ind_ef(j)
                            Somme += FtwcRd_g(j)
                            Valeur_Groupe = Somme - Valeur
                            rtf.BeginRow(70, 70, 70, 70, 70)
                            rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString("FtwcRdg(" + Liste_Rangees + ") - ΣFtRd = " + Somme.ToString("#,##0.0") + " - " + Valeur.ToString("#,##0.0"))
                            rtf.EndCell()
                            rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString(Valeur_Groupe.ToString("#,##0.0"))
                            rtf.EndCell()
                            rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString("Ame du poteau - traction -groupe")
                            rtf.EndCell()
                            rtf.EndRow()
                            If RFtRD > Valeur_Groupe Then
                                RFtRD = Valeur_Groupe
                                Mode_Ruine(i) = 11
                            End If
                        Next
                        Liste_Rangees = i.ToString()
                        Valeur = r_eq_ind_ef(i)
                        Somme = FtepRd_g(i)
                        For j = i - 1 To 1 Step -1
                            Liste_Rangees = Liste_Rangees + " + " + j.ToString()
                            Valeur += r_eq_ind_ef(j)
                            Somme += FtepRd_g(j)
                            Valeur_Groupe = Somme - Valeur
                            rtf.BeginRow(70, 70, 70, 70, 70)
                            rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString("FtepRdg(" + Liste_Rangees + ") - ΣFtRd = " + Somme.ToString("#,##0.0") + " - " + Valeur.ToString("#,##0.0"))
                            rtf.EndCell()
                            rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString(Valeur_Groupe.ToString("#,##0.0"))
                            rtf.EndCell()
                            rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString("Platine d'about - traction -groupe")
                            rtf.EndCell()
                            rtf.EndRow()
                            If RFtRD > Valeur_Groupe Then
                                RFtRD = Valeur_Groupe
                                Mode_Ruine(i) = 12
                            End If
                        Next
                        Liste_Rangees = i.ToString()
                        Valeur = r_eq_ind_ef(i)
                        Somme = FtwbRd_g(i)
                        For j = i - 1 To 1 Step -1
                            Liste_Rangees = Liste_Rangees + " + " + j.ToString()
                            Valeur += r_eq_ind_ef(j)
                            Somme += FtwbRd_g(j)
                            Valeur_Groupe = Somme - Valeur
                            rtf.BeginRow(70, 70, 70, 70, 70)
                            rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString("FtwbRdg(" + Liste_Rangees + ") - ΣFtRd = " + Somme.ToString("#,##0.0") + " - " + Valeur.ToString("#,##0.0"))
                            rtf.EndCell()
                            rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString(Valeur_Groupe.ToString("#,##0.0"))
                            rtf.EndCell()
                            rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                            rtf.BeginCell(True)
                            rtf.WriteString("Ame de la poutre - traction -groupe")
                            rtf.EndCell()
                            rtf.EndRow()
                            If RFtRD > Valeur_Groupe Then
                                RFtRD = Valeur_Groupe
                                Mode_Ruine(i) = 13
                            End If
                        Next
                    End If
                    rtf.BeginRow(70, 70, 70, 70, 70)
                    rtf.DeclareCell(4000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("FtRd retenue = valeur minimale")
                    rtf.EndCell()
                    ' Stores the minimum as the row's retained resistance. The next rows subtract
                    ' it, MjRd multiplies it by hr, and the shear checks read it.
                    r_eq_ind_ef(i) = RFtRD
                    rtf.DeclareCell(1800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString(r_eq_ind_ef(i).ToString("#,##0.0"))
                    rtf.EndCell()
                    rtf.DeclareCell(2500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Résistance d'une rangée de boulons")
                    rtf.EndCell()
                    rtf.EndRow()
                    rtf.WriteEndGroup()
                    ' A row left with less than 10 daN means a shared component is used up. The
                    ' loop stops, and the remaining rows keep 0 in r_eq_ind_ef and Mode_Ruine, so
                    ' they add nothing to MjRd.
                    If r_eq_ind_ef(i) < 10 Then
                        Exit For
                    End If
                Next
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 10
                ' After an Exit For at row k, i equals k, and the note appears only when rows
                ' remain after k. A full pass leaves i = nbRD + 1, and stopping at the last row
                ' prints nothing.
                If i < nbRD Then
                    rtf.WriteString("Il n'est fait aucun calcul sur les autres rangées de boulons car la rangée n°" + i.ToString + " a vu l'épuisement de la résistance d'un composant de l'assemblage.")
                    rtf.NewLine()
                End If
                rtf.WriteEndGroup()
                ' Repartition_Triangulaire receives the modes, the row arrays and FtRd_Boulon. It
                ' runs before MjRd is summed from the same r_eq_ind_ef array, so the moment uses
                ' the row values as they stand after this call.
                Repartition_Triangulaire(Mode_Ruine, hpD, epuD, epdD, hr, Platine_Debordante, FtRd_Boulon, nbRD, r_eq_ind_ef, rtf)

                'calcul du moment résistant de l'assemblage
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 10
                rtf.NewLine()
                rtf.Underline = True
                rtf.WriteString("3-3 - Détermination du Moment Résistant de Calcul MjRd de l'assemblage:")
                rtf.NewLine()
                rtf.Underline = False
                rtf.FontSize = 9
                rtf.WriteString("Le moment résistant doit être supérieur au moment agissant. Ce moment résistant est calculé suivant les dispositions du §6.2.7.2 de l'EN1993-1-8.")
                rtf.NewLine()
                Dim MjRd As Double = 0
                ' MjRd = Σ hr(i)·FtRd(i). For example, hr = 0.35 and 0.25 with retained forces of
                ' 6000 and 4000 daN give 2100 + 1000 = 3100 daN·m.
                For i = 1 To nbRD
                    MjRd = MjRd + hr(i) * r_eq_ind_ef(i)
                Next
                rtf.WriteString("Résistance de l'assemblage à la flexion: MjRd = Σ hr FtjRd ")
                rtf.NewLine()
                rtf.WriteString("Moment Résistant de Calcul: MjRd = " + MjRd.ToString("#,##0.0") + " daN.m")
                rtf.NewLine()
                Dim NplRd As Double

                ' Beam plastic tension resistance, reported in daN. With A_Poutre 0.00539, fyPD
                ' 235 and γM0 1, it is 0.00539 × 235 × 100000 = 126,665 daN, and the 5% threshold
                ' used below is about 6,333 daN.
                NplRd = A_Poutre * fyPD / gamMo * 100000
                rtf.WriteString("Valeur de calcul de Résistance à la traction de la section de poutre: NplRd = " + NplRd.ToString + " daN")
                rtf.NewLine()
                ' A negative Nb1 is reported as tension on the end plate. Only when its magnitude
                ' exceeds 5% of NplRd is the axial term added to the moment ratio. For example,
                ' Nb1 = −8000 against NplRd 126,665 passes the threshold and adds about 0.063 to
                ' |Mb1/MjRd|.
                If Nb1 < 0 And Math.Abs(Nb1) > 0.05 * NplRd Then
                    rtf.WriteString("Effort de traction sur la platine d'about: NjEd = " + Math.Abs(Nb1).ToString + " daN, cette valeur excède 5% de Nplrd = " + (0.05 * NplRd).ToString + " daN, l'inéquation (6.24) du §6.2.7.1(3) MjEd/MjRd + NjEd/NplRd <1 doit être vérifiée")
                    rtf.NewLine()
                    ' Both ratios use absolute values, so the sign of Mb1 does not change the
                    ' result. If MjRd is 0, the Double division yields infinity rather than an
                    ' exception, and the check prints as not verified.
                    Taux = Math.Abs(Mb1 / MjRd) + Math.Abs(Nb1 / NplRd)
                    If Taux > 1 Then
                        rtf.WriteString("Inéquation (6.24)= " + Taux.ToString("#0.00") + " >1 -> NON vérifié")
                        rtf.NewLine()
                    Else
                        rtf.WriteString("Inéquation (6.24)= " + Taux.ToString("#0.00") + " <1 -> OK")
                        rtf.NewLine()
                    End If
                Else
                    ' Reached when Nb1 is zero or positive, or when the tension stays within 5% of
                    ' NplRd; only the moment ratio is checked.
                    rtf.WriteString("Pas d'effort de traction sur la platine d'about - Uniquement effort de flexion: MjEd = " + Mb1.ToString("#"))
                    rtf.NewLine()
                    rtf.WriteString("l'inéquation (6.24) du §6.2.7.1(3) MjEd/MjRd <1 doit être vérifiée")
                    rtf.NewLine()
                    Taux = Math.Abs(Mb1 / MjRd)
                    If Taux > 1 Then
                        rtf.WriteString("Inéquation (6.24)= " + Taux.ToString("#0.00") + " >1 -> NON vérifié")
                        rtf.NewLine()
                    Else
                        rtf.WriteString("Inéquation (6.24)= " + Taux.ToString("#0.00") + " <1 -> OK")
                        rtf.NewLine()
                    End If
                End If
                rtf.NewLine()
                rtf.Bold = True
                rtf.Underline = True
                rtf.WriteString("4 - Vérification de l'assemblage sous effort tranchant")
                rtf.NewLine()
                rtf.Bold = False
                rtf.Underline = False
                rtf.WriteEndGroup()
                'Calcul des composants tranchant de l'assemblage
                Dim FvRdct(nbRD) As Double
                Dim FvRdtr(nbRD) As Double
                Dim FvjRd(nbRD) As Double
                'Résistance des boulons au cisaillement
                Resistance_Cisaillement_boulon(classeD, gamM2, 2, DiamD, nbRD, yD, FvRd, rtf)
                ' Resistance_Cisaillement_boulon, called just above, returns FvRd for classeD and
                ' DiamD before the bearing values are written.
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 9
                'Pression diamétrale
                Pr_diam_boulon(1, Traversant, classeD, fyC, gamM2, DiamD, nbRD, tf_Poteau, e1C, yD, eC, b_Poteau, FbcRd)
                ' Pr_diam_boulon with code 1 works on the column flange (tf_Poteau, e1C, eC,
                ' b_Poteau, fyC), and with code 2 on the end plate (tpD, e1D, e2D, bpD, fyPlD).
                ' Each returns a single bearing value that applies to every row.
                rtf.WriteString("FbcRd = " + FbcRd.ToString("#,##0.00") + " daN. Résistance en pression diamétrale sur l'aile du poteau.")
                rtf.NewLine()
                Pr_diam_boulon(2, Traversant, classeD, fyPlD, gamM2, DiamD, nbRD, tpD, e1D, yD, e2D, bpD, FbpRd)
                rtf.WriteString("FbpRd = " + FbpRd.ToString("#,##0.00") + " daN. Résistance en pression diamétrale sur la platine d'about:  ")
                rtf.NewLine()
                'Cisaillement
                rtf.WriteString("FvRdct = résistance de la rangée de boulons sous l'effet du cisaillement et de la traction combinée, variable suivant l'effort de traction auquel elle est soumise (voir tableau ci-dessous)")
                rtf.NewLine()
                ' FvRdct for each row depends on the tension that row carries (r_eq_ind_ef) and on
                ' Nb1, Mb1 and MjRd, so this call must follow the moment calculation.
                Resistance_Cisaillement_Traction_boulon(nbRD, r_eq_ind_ef, Nb1, Mb1, MjRd, FvRd, FtRd_Boulon, FvRdct)
                ' Rows whose retained tension exceeds 0.1 get FvRdtr equal to FvRd times the fixed
                ' factor; for example, FvRd 7000 becomes 2000. Rows carrying no tension, including
                ' those skipped after an early exit, keep the full FvRd.
                For i = 1 To nbRD
                    If r_eq_ind_ef(i) > 0.1 Then
                        FvRdtr(i) = 0.28571428571428575 * FvRd
                    Else
                        FvRdtr(i) = FvRd
                    End If
                Next
                rtf.WriteString("FvRdtr = résistance de la rangée de boulons suivant note du §6.2.2(2)(voir tableau ci-dessous)")
                rtf.NewLine()
                rtf.WriteString("FvjRd = min(FvRd,FbcRd,FbpRd,FvRdct,FvRdtr)")
                rtf.NewLine()

                ' The bolt shear value and both bearing values are the same for all rows. Their
                ' minimum is taken once and then combined with each row's own FvRdct and FvRdtr.
                FvRd_Min = Math.Min(FvRd, FbcRd) 'FvRd résistance du boulon en cisaillement - FbcRd résistance en pression diamétrale sur l'aile du poteau
                FvRd_Min = Math.Min(FvRd_Min, FbpRd) 'FbpRd résistance de la platine en pression diamétrale
                For i = 1 To nbRD
                    FvRd_Rangee = Math.Min(FvRdct(i), FvRdtr(i))
                    FvjRd(i) = Math.Min(FvRd_Min, FvRd_Rangee)
                Next

                'Affichage des résultats
                rtf.WriteEndGroup()
                Affichage_tableau_Effort_Tranchant(nbRD, FvRd, FbcRd, FbpRd, FvRdct, FvRdtr, FvjRd, rtf)

                'résistance effort tranchant des rangées de boulons
                For i = 1 To nbRD
                    ' FvjRd is rebuilt from the same inputs as before the table, so it equals the
                    ' tabulated values. VjRd below sums it over all nbRD rows.
                    FvRd_Rangee = Math.Min(FvRdct(i), FvRdtr(i))
                    FvjRd(i) = Math.Min(FvRd_Min, FvRd_Rangee)
                Next
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 9
                rtf.NewLine()
                rtf.WriteString("Résistance de l'assemblage à l'effort tranchant: VjRd = Σ FvjRd ")
                rtf.NewLine()
                ' VjRd is the plain sum over the rows. Vb1 is compared with it as a ratio: for
                ' example, Vb1 9000 against VjRd 12000 gives 0.75 and is reported OK.
                VjRd = 0
                For i = 1 To nbRD
                    VjRd = VjRd + FvjRd(i)
                Next
                rtf.WriteString("VjRd = " + VjRd.ToString("#,##0.0") + " daN")
                rtf.NewLine()

                If Vb1 / VjRd > 1 Then
                    rtf.WriteString("Ved/VjRd = " + (Vb1 / VjRd).ToString("#0.00") + " >1 -> NON vérifié")
                    rtf.NewLine()
                Else
                    rtf.WriteString("Ved/VjRd = " + (Vb1 / VjRd).ToString("#0.00") + " <1 -> OK")
                    rtf.NewLine()
                End If
                'Calcul de la résistance relative au glissement
                If Cat_Cisaill = 2 Or Cat_Cisaill = 3 Then
                    ' Slip resistance is checked only when Cat_Cisaill is 2 or 3. Any other value
                    ' skips this section and changes the number of the stiffness heading.
                    rtf.NewLine()
                    rtf.Bold = True
                    rtf.Underline = True
                    rtf.WriteString("5 - Vérification de l'assemblage à la résistance au glissement")
                    rtf.NewLine()
                    rtf.Bold = False
                    rtf.Underline = False
                    If Cat_Cisaill = 2 Then
                        rtf.WriteString("Attache en cisaillement résistant au glissement à l'Etat Limite de Service: catégorie B ")
                        rtf.NewLine()
                        ' Category B uses the service axial load Nb1S with gamMser, and its result
                        ' is compared with the service shear Vb1S.
                        Resist_Gliss(classeD, DiamD, nbRD, Ks, µ, gamMser, Nb1S, FsRd, rtf)
                        ' FsRd is multiplied by nbRD and by 2; for example, 3 rows with FsRd 3000
                        ' give 18000.
                        Vrd = nbRD * 2 * FsRd
                        rtf.WriteString("Vrd = " + Vrd.ToString("#,##0.00"))
                        rtf.NewLine()
                        If Vb1S / Vrd > 1 Then
                            rtf.WriteString("Ved/Vrd = " + (Vb1S / Vrd).ToString("#0.00") + " >1 -> NON vérifié")
                            rtf.NewLine()
                        Else
                            rtf.WriteString("Ved/Vrd = " + (Vb1S / Vrd).ToString("#0.00") + " <1 -> OK")
                            rtf.NewLine()
                        End If
                    Else
                        rtf.WriteString("Attache en cisaillement résistant au glissement à l'Etat Limite Ultime: catégorie C ")
                        rtf.NewLine()
                        ' Category C uses the ultimate values Nb1 and Vb1 with gamM3 instead.
                        Resist_Gliss(classeD, DiamD, nbRD, Ks, µ, gamM3, Nb1, FsRd, rtf)
                        Vrd = nbRD * 2 * FsRd
                        rtf.WriteString("Vrd = " + Vrd.ToString("#,##0.00"))
                        rtf.NewLine()
                        If Vb1 / Vrd > 1 Then
                            rtf.WriteString("Ved/Vrd = " + (Vb1 / Vrd).ToString("#0.00") + " >1 -> NON vérifié")
                            rtf.NewLine()
                        Else
                            rtf.WriteString("Ved/Vrd = " + (Vb1 / Vrd).ToString("#0.00") + " <1 -> OK")
                            rtf.NewLine()
                        End If
                    End If
                End If
                rtf.NewLine()
                rtf.Bold = True
                rtf.Underline = True
                ' The stiffness heading is numbered 5 only when Cat_Cisaill is 1; any other value
                ' numbers it 6.
                If Cat_Cisaill = 1 Then
                    rtf.WriteString("5 - Vérification de la rigidité en rotation")
                Else
                    rtf.WriteString("6 - Vérification de la rigidité en rotation")
                End If

                rtf.NewLine()
                rtf.Bold = False
                rtf.Underline = False
                ' After this group closes, Rigid_Assemb builds Sj and Sj_ini. It uses the
                ' effective lengths of both the column flange and the end plate, beff_cwc, Avc,
                ' the lever arms hr, Mb1 and MjRd, so it has to come after all of those are final.
                rtf.WriteEndGroup()
                'Calcul de la rigidité de l'assemblage
                Rigid_Assemb(Assemblage, Platine_Debordante, Mb1, MjRd, Raide, Beta1, Avc, tf_Poteau, tw_Poteau, d_Poteau, beff_cwc, nbRD, mC, mP, mxP, hr, 0, hpD, tpD, DiamD, leff2_Poteau, leff1_Poteau, leff2_Poteau_g, leff1_Poteau_g, leff2_Platine, leff1_Platine, leff2_Platine_g, leff1_Platine_g, Sj, Sj_ini, rtf)
                rtf.WriteStartGroup()
                rtf.FontSize = 12
                rtf.FontSize = 9
                rtf.NewLine()
                ' Les limites divisent par la portée de la poutre et la hauteur d'étage (zones facultatives).
                If lbd > 0 And lc > 0 Then
                ' Classification needs the beam span lbd and the storey height lc as divisors, so
                ' it runs only when both are positive. kb selects the rigid limit: 8 applies
                ' kb·E·I/lbd directly, and 25 applies it only when the beam-to-column stiffness
                ' ratio exceeds 0.1.
                Select Case kb
                    Case 8
                        Lim_Rigide = kb * Eo * I_Poutre / lbd / 100000
                    Case 25
                        kb_Poutre = I_Poutre / lbd
                        kc_Poteau = I_Poteau / lc
                        ' When the ratio is 0.1 or less, Lim_Rigide stays 0, which is why the
                        ' classification below tests the ratio again. For example, kb 25, I_Poutre
                        ' 8356 and lbd 6 give 25 × 210000 × 8356 / 6 / 100000 = 73,115.
                        If kb_Poutre / kc_Poteau > 0.1 Then
                            Lim_Rigide = kb * Eo * I_Poutre / lbd / 100000
                            rtf.WriteString("kb/kc = " + (kb_Poutre / kc_Poteau).ToString("#0.000") + " >0,1: assemblage rigide si Sj,ini >= " + Lim_Rigide.ToString("#,###.00") + " kN.m/Rad")
                            rtf.NewLine()
                        Else
                            rtf.WriteString("kb/kc = " + (kb_Poutre / kc_Poteau).ToString("#0.000") + " <0,1, aucun assemblage ne pourra être considéré comme rigide en raison de la géométrie de la structure et des profilés employés, quelque soit sa valeur de rotation (note 5 de §5.2.2.5(1)).")
                            rtf.NewLine()
                            rtf.WriteString("Pas de valeur de limite de rigidité.")
                            rtf.NewLine()
                        End If
                End Select
                ' Lim_Articule uses the fixed factor 0.5 whatever kb is, so it is 1/16 of the
                ' rigid limit for kb 8 and 1/50 for kb 25. With the values above it is 1,462.3.
                Lim_Articule = 0.5 * Eo * I_Poutre / lbd / 100000

                rtf.NewLine()
                rtf.WriteString("Assemblage articulé si Sj,ini < " + Lim_Articule.ToString("#,###.00") + " kN.m/Rad")
                rtf.NewLine()
                ' Cases are tested in order. A value below Lim_Articule is articulated. Otherwise,
                ' a value above Lim_Rigide is rigid, except for kb 25 with a ratio of 0.1 or less:
                ' there Lim_Rigide is still 0, and the joint is called semi-rigid. A value exactly
                ' equal to Lim_Rigide falls to semi-rigid. For any kb other than 8 or 25,
                ' Lim_Rigide also keeps 0.
                Select Case Sj_ini
                    Case Is < Lim_Articule
                        chaine = "articulé."
                    Case Is > Lim_Rigide
                        If kb = 25 Then
                            If kb_Poutre / kc_Poteau > 0.1 Then
                                chaine = " rigide."
                            Else
                                chaine = " semi-rigide."
                            End If
                        Else
                            chaine = " rigide."
                        End If
                    Case Else
                        chaine = " semi-rigide."
                End Select
                rtf.NewLine()
                rtf.WriteString("Suivant les limites indiquées ci-avant, l'assemblage est considéré comme " + chaine)
                rtf.NewLine()
                Else
                    ' Without a positive span and storey height, no limit is computed and the
                    ' joint is left unclassified.
                    rtf.WriteString("Portée de la poutre ou hauteur d'étage non renseignée : pas de classification de la rigidité de l'assemblage (§5.2.2.5).")
                    rtf.NewLine()
                End If
                rtf.WriteEndGroup()
            ' Case 3 has no body; for that layout only the chapter header and the partial factors
            ' are written.
            Case 3
        End Select
    End Sub
End Module
