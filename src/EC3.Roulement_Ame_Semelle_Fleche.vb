' Writes the RTF report tables for a beam's web bearing check and works out its deflections.
' Tab_Resist_ame_PR prints the input values, then prints two checks for each combination: the
' ratio Fed/Frd and the interaction η2 + 0.8·η1. If either check fails, it clears Result(3).
' Calcul_Fleche_PR first gets the section's second moments of area from
' Caracteristique_Geometrique. It then sorts the combinations by Type_Comb into two deflection
' groups and passes both groups to Tab_Fleche_PR, which writes the table. Both procedures share
' the same rtf writer and the same Result flag array.
Partial Module EC3

    Private Sub Tab_Resist_ame_PR(tw As Double, hw As Double, Ss As Double, Lraidame As Double, ly As Double, Frd As Double, χf As Double, λf As Double, leff As Double,
                                  Fed() As Double, n_comb(,) As Integer, Total_C() As Integer, η2() As Double, η1() As Double, ByRef Result() As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' Result(3) starts True and is only ever set to False below, so a single failing
        ' combination marks the whole web check as failed.
        Result(3) = True

        rtf.WriteStartGroup()

        rtf.NewParagraph()

        rtf.FontSize = 12

        rtf.FontSize = 8


        'En tête
        rtf.BeginRow(70, 70, 70, 70, 70)
        ' Each data row has three cells of widths 3000, 1000 and 5000, which add up to 9000. This
        ' matches the single 9000-wide cell used for each combination title row below. Changing
        ' one width means changing the others to keep the columns aligned.
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Observations")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("tw (mm)")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(tw.ToString("#0.0"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("épaisseur de l'âme")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("hw (mm)")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(hw.ToString("#0.0"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("hauteur de l'âme")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ss (mm)")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Ss.ToString("#0.0"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Longueur d'appui rigide")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("a (mm)")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' This row is labelled "a" but shows Lraidame, formatted with no decimals, unlike the
        ' other lengths.
        rtf.WriteString(Lraidame.ToString("#,##0"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Longueur entre raidisseurs d'âme")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ly (mm)")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(ly.ToString("#,##0.0"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Longueur chargée efficace - §6.5 EN1993-1-5")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λf")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(λf.ToString("#,##0.000"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("élancement")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("χf")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(χf.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient réducteur")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Leff (mm)")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(leff.ToString("#,##0.0"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Longueur efficace")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Frd (daN)")
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Frd.ToString("#,##0.0"))
        rtf.EndCell()

        rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur de résistance de la section sous effort transversal")
        rtf.EndCell()
        rtf.EndRow()


        ' Combinations are numbered from 1. If Total_C(1) is less than 1, only the input rows are
        ' written and Result(3) stays True. Fed, η1, η2 and the first column of n_comb must have
        ' entries for every index up to Total_C(1).
        For i As Integer = 1 To Total_C(1)
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(9000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Combinaison n°" + i.ToString + ":    Effort n°" + n_comb(i, 1).ToString + " pondéré.")
            rtf.EndCell()
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Fed  (daN)")
            rtf.EndCell()

            rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Fed(i).ToString("#,##0"))
            rtf.EndCell()

            rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Effort transversal de calcul")
            rtf.EndCell()
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("η2")
            rtf.EndCell()

            rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' The η2 value printed and tested here is Fed(i)/Frd, worked out on the spot. The
            ' interaction row further down uses the η2 array passed in instead. For example, Fed =
            ' 1200 and Frd = 1500 give 0.800, which is OK. Fed = 1800 gives 1.200, which is
            ' flagged Pb.
            rtf.WriteString((Fed(i) / Frd).ToString("#0.000"))
            rtf.EndCell()

            ' The test is strictly greater than 1, so a ratio of exactly 1.000 takes the Else
            ' branch and is reported as OK.
            If (Fed(i) / Frd > 1) Then
                rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(" = Fed/Frd  §6.6 EN1993-1-5 --   >1 - Pb")
                rtf.EndCell()
                Result(3) = False
            Else
                rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(" = Fed/Frd  §6.6 EN1993-1-5 --   <1 - OK")
                rtf.EndCell()
            End If
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("η1 ")
            rtf.EndCell()

            rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(η1(i).ToString("#0.000"))
            rtf.EndCell()

            rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("suivant formule (4.15) §4.6 EN1993-1-5 ")
            rtf.EndCell()
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(3000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("η2 + 0.8.η1 < 1.4  ")
            rtf.EndCell()

            rtf.DeclareCell(1000, -16777216, 0, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString((η2(i) + 0.8 * η1(i)).ToString("#0.000"))
            rtf.EndCell()

            ' For example, η2 = 0.9 and η1 = 0.7 give 0.9 + 0.56 = 1.46, which exceeds 1.4 and
            ' clears Result(3). A sum of exactly 1.4 passes.
            If (η2(i) + 0.8 * η1(i) > 1.4) Then
                rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("(eq7.2 §7.2 EN1993-1-5)  --  >1,4 - Profilé à revoir")
                rtf.EndCell()
                Result(3) = False
            Else
                rtf.DeclareCell(5000, -16777216, 0, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("(eq7.2 §7.2 EN1993-1-5)  --  <1,4 - Profilé OK")
                rtf.EndCell()
            End If
            rtf.EndRow()
        Next

        ' This closes the group opened by WriteStartGroup at the top. The two calls must stay
        ' paired so the RTF output stays well formed.
        rtf.WriteEndGroup()

    End Sub

    Private Sub Voilement_Plaque_PR(ByRef rtf As To_Rtf.RtfAnsiTextWriter)

    End Sub


    Private Sub Resist_semel_inf_PR(ByRef rtf As To_Rtf.RtfAnsiTextWriter)

    End Sub

    ''' <summary>
    ''' Only Type_Comb values 1 and 2 are used; any other combination type is skipped. The arrays
    ''' below are sized Total_Comb, so they can hold up to Total_Comb entries per group, filled from
    ''' index 1 upward.
    ''' </summary>
    Private Sub Calcul_Fleche_PR(Total_Comb As Integer, Type_Comb() As Integer, P_V(,) As Double, T_V(,) As Double, T_Tr(,) As Double, Mod_Prof As Integer, Type_Prof As Integer, Type_CAE As Integer, L As Double, a As Double, Plin As Double, F_Verti As Integer, F_Hor As Integer,
                                ByRef Result() As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        Dim j As Integer

        'VARIABLES UTILISÉES Euro
        Dim n_ELS_Vert_ini(Total_Comb) As Integer
        ' These two arrays store, for each group position, the index of the original combination,
        ' so the report can name the combination behind each deflection.
        Dim n_ELS_Quasi_Perm(Total_Comb) As Integer

        Dim Q_ELS As Double

        Dim fleche_ELS_Vert_ini_Max(Total_Comb) As Double
        Dim xV_Sc As Double

        Dim fleche_ELS_Quasi_Perm(Total_Comb) As Double
        Dim fleche_ELS_Quasi_Perm_Max(Total_Comb) As Double

        'Lecture et calculs préliminaires.

        Dim hw, tw, Ss, If1, If2, tf, Af, a_Cor, If1_Tole, If2_Tole, If1_Cor, If2_Cor As Double

        ' For Mod_Prof 2 to 4, If1 and If2 come directly from the profile. For Mod_Prof 5, they
        ' are built from a plate plus two identical angles. For any other value, If1 and If2 stay
        ' at 0.
        Select Case Mod_Prof
            Case 2 To 4
                Caracteristique_Geometrique(Mod_Prof, Type_Prof, 0, 0, 0, 0, 0, 0, 0, 0, If1, 0, 0, 0, If2, 0, 0, 0, 0, 0, 0, 0, True)
            Case 5
                Caracteristique_Geometrique(2, Type_Prof, Ss, hw, 0, 0, 0, tf, 0, 0, If1_Tole, 0, 0, 0, If2_Tole, 0, 0, 0, 0, 0, 0, 0, True)

                Caracteristique_Geometrique(5, Type_CAE, tw, 0, 0, 0, 0, Af, 0, 0, If1_Cor, 0, 0, 0, If2_Cor, 0, 0, 0, 0, 0, a_Cor, 0, True)

                ' hw, Ss, tw and a_Cor are divided by 10 before they enter the inertia sums, so
                ' 300 becomes 30. tf and Af are not scaled.
                hw /= 10
                Ss /= 10
                tw /= 10
                a_Cor /= 10

                'Le moment d'inertie If1, If2 sert de caracteristique geometrique de section de poutre pour le calcul de la flèche
                '---------------------
                If2 = If2_Tole + 2 * (If2_Cor + Af * Math.Pow(hw / 2 + tw - a_Cor, 2))

                'Calcul hauteur du cdg  de section de poutrelle

                Dim hcdg_Section_nue As Double

                ' This is the weighted average height of the parts: the plate's weight tf at Ss/2
                ' and two angles of weight Af at a_Cor. For example, tf = 20, Ss = 40, Af = 10 and
                ' a_Cor = 3 give (400 + 60) / 40 = 11.5.
                hcdg_Section_nue = (tf * Ss / 2 + 2 * Af * a_Cor) / (tf + 2 * Af)

                ' Parallel-axis transfer: each part's own inertia is added to its weight times the
                ' square of its distance from the combined centroid. The angles are counted twice
                ' because there are two identical ones.
                If1 = If1_Tole + tf * Math.Pow(Ss / 2 - hcdg_Section_nue, 2)
                If1 = If1 + 2 * (If1_Cor + Af * Math.Pow(hcdg_Section_nue - a_Cor, 2))	'2 cornières identiques

        End Select


        ' Midspan deflection of a simply supported span under a uniform load, 5·q·L⁴/(384·E·I). It
        ' uses If1, is scaled by 1000000 and is divided by Aff.ɣG. The Quasi_Perm deflections
        ' below add this value.
        Dim fleche_limite_ELS_Vert_ini As Double = 5000000 * Plin * Math.Pow(L, 4) / (384 * Steel.Ey * If1) / Aff.ɣG		'flèche max sous charge limite.
        'Tableaux par cas de charge.

        Dim jV_ini = 0
        Dim jQ_Perm = 0

        ' The two counters grow independently, so after the loop jV_ini and jQ_Perm hold the
        ' number of entries filled in each group. Only indices 1 through each count are
        ' meaningful.
        For j = 1 To Total_Comb
            Select Case Type_Comb(j)
                Case 1
                    jV_ini += 1
                    n_ELS_Vert_ini(jV_ini) = j
                    Q_ELS = T_Tr(1, j)
                    ' Midspan deflection under a single central load, P·L³/(48·E·I). This is the
                    ' only case that uses If2 rather than If1.
                    fleche_ELS_Vert_ini_Max(jV_ini) = 1000000 * Q_ELS * Math.Pow(L, 3) / (48 * Steel.Ey * If2)	'La flèche maxi est celle de la charge avec L = longueur poutre Q=Charge transmise
                Case 2
                    jQ_Perm += 1
                    n_ELS_Quasi_Perm(jQ_Perm) = j
                    Q_ELS = P_V(1, j) + T_V(1, j)
                    ' Two equal loads sit symmetrically, a apart, at distance x = (L − a)/2 from
                    ' each support. For example, L = 6000 and a = 2000 give x = 2000.
                    xV_Sc = (L - a) / 2
                    ' Midspan deflection under two symmetric point loads, P·x·(3L² −
                    ' 4x²)/(24·E·I). With the example above, the bracket is 108e6 − 16e6 = 92e6.
                    fleche_ELS_Quasi_Perm_Max(jQ_Perm) = 1000000 * Q_ELS * xV_Sc * (3 * Math.Pow(L, 2) - 4 * Math.Pow(xV_Sc, 2)) / (24 * Steel.Ey * If1)
                    ' The total for this group is the two-load deflection plus the uniform-load
                    ' deflection worked out before the loop.
                    fleche_ELS_Quasi_Perm(jQ_Perm) = fleche_ELS_Quasi_Perm_Max(jQ_Perm) + fleche_limite_ELS_Vert_ini
            End Select
        Next

        ' The group counts are passed alongside the arrays, so Tab_Fleche_PR should read only up
        ' to jV_ini and jQ_Perm and not the full Total_Comb length.
        Tab_Fleche_PR(jV_ini, n_ELS_Vert_ini, fleche_limite_ELS_Vert_ini, fleche_ELS_Quasi_Perm_Max, fleche_ELS_Quasi_Perm, jQ_Perm, n_ELS_Quasi_Perm, fleche_ELS_Vert_ini_Max, L, F_Verti, F_Hor, Result, rtf)

        ' The local array variables are set to Nothing only after Tab_Fleche_PR has returned,
        ' because it still reads them during the call.
        fleche_ELS_Quasi_Perm_Max = Nothing
        fleche_ELS_Quasi_Perm = Nothing
        fleche_ELS_Vert_ini_Max = Nothing

    End Sub

End Module
