' Two report writers for a crane runway beam each add one RTF group of tables to a shared
' RtfAnsiTextWriter passed by reference. The first lists the inputs of the web's local bending
' check, then the torsional moment and local stress for each combination. The second builds σxEd,
' σzEd and τEd from precomputed stress arrays at seven points per combination, once at the
' maximum-bending abscissa and once on the support. It evaluates an interaction criterion against
' fy/γM0 for each point and reports the overall verdict through Result(1). Both open with
' WriteStartGroup and close with WriteEndGroup, and both read their arrays from index 1 up to the
' combination count in Total_C.
Partial Module EC3

    ''' <summary>
    ''' Writes the table for the local bending of the web under an eccentric wheel load. The
    ''' constant inputs come first, then two rows per combination. j selects the Total_C entry and
    ''' the N_comb column, while Ted and σTEd are indexed by the combination number alone, so they
    ''' must hold entries 1 to Total_C(j).
    ''' </summary>
    Private Sub Tab_Contrainte_Flexion_Locale_Ame(ByVal j As Integer, ByVal It As Double, ByVal η As Double, ByVal LraidAme As Double, ByVal tw As Double, ByVal eyy As Double,
                                                ByVal Ted() As Double, ByVal Total_C() As Integer, ByVal N_comb(,) As Integer, ByVal σTEd() As Double,
                                                ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' 1-based combination counter for the loop over Total_C(j).
        Dim a As Integer

        ' Init RTF
        rtf.WriteStartGroup()

        rtf.NewParagraph()
        rtf.FontSize = 12

        ' Every table row is written at 8 points.
        rtf.FontSize = 8
        ' The header row's four cells are 2000, 600, 1000 and 5000 wide, 8600 in total, so the
        ' single banner cell declared in the loop spans the same width.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
        rtf.EndCell()
        rtf.DeclareCell(600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Unité")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Observations")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("It")
        rtf.EndCell()
        rtf.DeclareCell(600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("cm4")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' It is divided by 10,000 to print it in cm4, so it is expected in mm4. For example,
        ' 2,500,000 mm4 prints as 250.00 with the current culture's separators.
        rtf.WriteString((It / 10000).ToString("#,##0.00"))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Inertie de torsion semelle poutre sous rail")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("η")
        rtf.EndCell()
        rtf.DeclareCell(600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' η is dimensionless, so its unit cell holds a single space.
        rtf.WriteString(η.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient η  de l'équation (5.2)  EN1993-6:2007 §5.7.3")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ey")
        rtf.EndCell()
        rtf.DeclareCell(600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("mm")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(eyy.ToString("#0.0"))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("excentrement de la charge du galet")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("a")
        rtf.EndCell()
        rtf.DeclareCell(600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("mm")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The format string ends with a space, so the printed spacing carries a trailing blank.
        ' The group separator comes from the current culture.
        rtf.WriteString(LraidAme.ToString("#,##0.0 "))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("distance entre raidisseurs verticaux")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("tw")
        rtf.EndCell()
        rtf.DeclareCell(600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("mm")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(tw.ToString("#0.0"))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("épaisseur de l'âme de la poutre de roulement")
        rtf.EndCell()
        rtf.EndRow()

        ' If Total_C(j) is 0, the loop body never runs and the table stops after the five constant
        ' rows.
        For a = 1 To Total_C(j)
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(8600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' The banner pairs the combination rank a with the load number stored in N_comb(a, j).
            rtf.WriteString("Combinaison n°" & a.ToString & ":    Effort n°" & N_comb(a, j).ToString & " pondéré.")
            rtf.EndCell()
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("TEd")
            rtf.EndCell()
            rtf.DeclareCell(600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("daN.m")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' TEd is rounded to a whole daN.m with grouping, so 1234.6 prints as 1,235.
            rtf.WriteString(Ted(a).ToString("#,##0"))
            rtf.EndCell()
            rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Moment de torsion pondérée")
            rtf.EndCell()
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("σTEd")
            rtf.EndCell()
            rtf.DeclareCell(600, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("MPa")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' σTEd(a) is the same local stress that Resistance_Section_Transversale adds to σzEd
            ' at point 4 when it is given the same array.
            rtf.WriteString(σTEd(a).ToString("#0.00"))
            rtf.EndCell()
            rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Contrainte flexion locale sous charge excentrée - EN 1993-6 §5.7.3")
            rtf.EndCell()
            rtf.EndRow()
        Next

        ' Fin Ecriture RTF
        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Builds two interaction-criterion tables, one at abscissa xfl and one on the support. For
    ''' each combination and each of seven points, it sums the relevant stress components, computes
    ''' the criterion, and prints OK or Pb. Only Total_C(1) and column 1 of N_comb are used. The
    ''' first index of σfl, σ_Semel, τ_Semel, τ0xzEd and σ0zEd, and the second index of τed_, select
    ''' the section: 1 for maximum bending, 2 for the support.
    ''' </summary>
    Private Sub Resistance_Section_Transversale(ByVal σfl(,) As Double, ByVal σL() As Double, ByVal τed_(,,) As Double, ByVal xfl As Double, ByVal N_comb(,) As Integer, ByVal σ_Semel(,) As Double,
                                                ByVal τ_Semel(,) As Double, ByVal Total_C() As Integer, ByVal σ0zEd(,,) As Double, ByVal τ0xzEd(,) As Double, ByVal σTEd() As Double,
                                                ByVal fy As Integer, ByRef Result() As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)


        ' Résistance Vis à Vis du Critère Limite - Abscisse de flexion max.
        Dim a As Integer
        ' Point number from 1 to 7; it also selects the first index of τed_.
        Dim b As Integer
        ' Squared-form criterion; a value below 1 passes.
        Dim Crit_Lim As Double
        ' Longitudinal normal stress at the current point, in the same unit as fy.
        Dim σxEd As Double
        ' Transverse normal stress at the current point.
        Dim σzEd As Double
        ' Shear stress at the current point.
        Dim τEd As Double

        ' Result(1) starts True, and any row at or above 1 sets it False with nothing setting it
        ' back. It therefore stays True only if every row of both tables passes, including when
        ' Total_C(1) is 0 and no rows are checked.
        Result(1) = True

        ' Init RTF
        rtf.WriteStartGroup()
        '================================================================================================================================
        ' Le résultat doit apparaitre dans l'ordre suivant (dans le fichier à intégrer)
        '   - Titre
        '   - Table des abscisses de restriction
        '   - Opération des Critères limites
        '================================================================================================================================
        rtf.NewParagraph()
        rtf.FontSize = 12

        rtf.FontSize = 8
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(7500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Evaluation du Critère Limite de résistance de la section transversale")
        rtf.EndCell()
        rtf.EndRow()

        rtf.FontSize = 10
        rtf.Bold = True
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(7500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' xfl is printed to three decimals and labelled in metres.
        rtf.WriteString("Au point de flexion maximum: x = " & (xfl).ToString("#0.000") & " m.")
        rtf.EndCell()
        rtf.EndRow()
        rtf.Bold = False

        rtf.FontSize = 8
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Points")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" σxEd")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" σzEd")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  τed")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" Crit. Lim.")
        rtf.EndCell()
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Observations")
        rtf.EndCell()
        rtf.EndRow()

        ' First table: every combination at the maximum-bending section.
        For a = 1 To Total_C(1)
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(7500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Combinaison n°" & a.ToString & ":    Effort n°" & N_comb(a, 1).ToString & " pondéré.")
            rtf.EndCell()
            rtf.EndRow()

            '================================================================================================================================
            '   - Semelle en bordure de l'âme - Côté XG0 (Cas DFT)
            '   - Semelle en bordure de l'âme - Côté XG0 (Cas EFT)
            '   - Semelle en bordure de l'âme - Côté Inf (Cas DFT)
            '   - Semelle en bordure de l'âme - Côté Inf (Cas EFT)
            '   - Mid Span - Côté XG0 (Cas DFT)
            '   - Mid Span - Côté XG0 (Cas EFT)
            '   - Mid Span - Côté Inf (Cas DFT)
            '================================================================================================================================
            For b = 1 To 7

                rtf.BeginRow(70, 70, 70, 70, 70)
                rtf.DeclareCell(1500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("Point n°" & b)
                rtf.EndCell()

                ' At the maximum-bending section, points 1 to 4 carry a transverse stress from
                ' σ0zEd(1, ·, a), while points 5 to 7 have none.
                Select Case b
                    ' Points 1 and 3 use identical formulas and differ only through τed_(b, 1, a).
                    Case 1
                        σxEd = σL(a) + σfl(1, a) + σ_Semel(1, a)
                        σzEd = σ0zEd(1, 1, a)
                        τEd = τed_(b, 1, a) + τ0xzEd(1, a)

                    ' Point 2 leaves out the flange normal stress σ_Semel and adds the flange
                    ' shear τ_Semel instead.
                    Case 2
                        σxEd = σL(a) + σfl(1, a)
                        σzEd = σ0zEd(1, 1, a)
                        τEd = τed_(b, 1, a) + τ_Semel(1, a) + τ0xzEd(1, a)

                    Case 3
                        σxEd = σL(a) + σfl(1, a) + σ_Semel(1, a)
                        σzEd = σ0zEd(1, 1, a)
                        τEd = τed_(b, 1, a) + τ0xzEd(1, a)

                    ' Point 4 takes only σL longitudinally. Its transverse stress adds the second
                    ' σ0zEd slot to the local bending stress σTEd(a), and it takes no τ0xzEd.
                    Case 4
                        σxEd = σL(a)
                        σzEd = σ0zEd(1, 2, a) + σTEd(a)
                        τEd = τed_(b, 1, a)

                    ' Points 5 and 7 add the absolute value of σ_Semel(2, a), so this term can
                    ' only raise σxEd whatever its sign. Point 6 omits it.
                    Case 5
                        σxEd = σL(a) + σfl(2, a) + Math.Abs(σ_Semel(2, a))
                        σzEd = 0
                        τEd = τed_(b, 1, a)

                    Case 6
                        σxEd = σL(a) + σfl(2, a)
                        σzEd = 0
                        τEd = τed_(b, 1, a)

                    Case 7
                        σxEd = σL(a) + σfl(2, a) + Math.Abs(σ_Semel(2, a))
                        σzEd = 0
                        τEd = τed_(b, 1, a)

                End Select

                ' Calcul du critère limite de résistance de la section transversale
                Crit_Lim = (σxEd / fy / General.Steel.ɣm0) ^ 2 + (σzEd / fy / General.Steel.ɣm0) ^ 2 - (σxEd / fy / General.Steel.ɣm0) * (σzEd / fy / General.Steel.ɣm0) + 3 * (τEd / fy / General.Steel.ɣm0) ^ 2

                ' The criterion just computed divides each stress by fy/γM0 and forms x² + z² −
                ' x·z + 3t². For example, with fy = 235, γM0 = 1.0, σx = 150, σz = 50 and τ = 40:
                ' 0.407 + 0.045 − 0.136 + 0.087 gives 0.404. If fy is 0, the result is not finite
                ' and fails the test below.
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(σxEd.ToString("#0.00"))
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(σzEd.ToString("#0.00"))
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(τEd.ToString("#0.00"))
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(Crit_Lim.ToString("#0.000"))
                rtf.EndCell()

                ' The test is strict, so a criterion of exactly 1 is a failure. A value such as
                ' 0.9996 prints as 1.000 but is still marked OK.
                If Crit_Lim < 1 Then
                    rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    ' Concatenating the integer 1 produces the text "<1 - OK".
                    rtf.WriteString("<" & 1 & " - OK")
                    rtf.EndCell()
                    rtf.EndRow()
                Else
                    rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString(">" & 1 & " - Pb")
                    rtf.EndCell()
                    rtf.EndRow()

                    ' A single failing point anywhere in either table makes the whole section
                    ' check fail.
                    Result(1) = False

                End If

            Next ' Next b - Evaluation des critères limites

        Next ' Next a, combinaisons - Evaluation des critères limites
        '================================================================================================================================
        ' Résistance Vis à Vis du Critère Limite sur Appuis
        rtf.FontSize = 10
        ' Second table: the same combinations at the support, using index 2 of the
        ' section-dependent arrays.
        rtf.Bold = True
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(7500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Sur appui")
        rtf.EndCell()
        rtf.EndRow()
        rtf.Bold = False

        rtf.FontSize = 8
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Points")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" σxEd")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" σzEd")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  τed")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" Crit. Lim.")
        rtf.EndCell()
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Observations")
        rtf.EndCell()
        rtf.EndRow()

        ' The support table repeats the same combination list with the same banner text.
        For a = 1 To Total_C(1)
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(7500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Combinaison n°" & a.ToString & ":    Effort n°" & N_comb(a, 1).ToString & " pondéré.")
            rtf.EndCell()
            rtf.EndRow()

            For b = 1 To 7

                rtf.BeginRow(70, 70, 70, 70, 70)
                rtf.DeclareCell(1500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("Point n°" & b)
                rtf.EndCell()

                σzEd = 0

                ' σzEd was reset to 0 just above, so points 5 to 7, which never assign it, get
                ' zero instead of point 4's value from the previous pass.
                Select Case b
                    ' On the support, every point's longitudinal stress is σL alone, with no
                    ' flexural term from σfl or σ_Semel.
                    Case 1
                        σxEd = σL(a)
                        σzEd = σ0zEd(2, 1, a)
                        τEd = τed_(b, 2, a)

                    ' As in the first table, point 2 alone adds the flange shear τ_Semel.
                    Case 2
                        σxEd = σL(a)
                        σzEd = σ0zEd(2, 1, a)
                        τEd = τed_(b, 2, a) + τ_Semel(2, a)

                    Case 3
                        σxEd = σL(a)
                        σzEd = σ0zEd(2, 1, a)
                        τEd = τed_(b, 2, a)

                    ' Point 4 again combines the second σ0zEd slot with σTEd(a).
                    Case 4
                        σxEd = σL(a)
                        σzEd = σ0zEd(2, 2, a) + σTEd(a)
                        τEd = τed_(b, 2, a)

                    ' On the support, τ0xzEd goes to points 5 to 7. In the maximum-bending table
                    ' it went to points 1 to 3.
                    Case 5
                        σxEd = σL(a)
                        τEd = τed_(b, 2, a) + τ0xzEd(2, a)

                    Case 6
                        σxEd = σL(a)
                        τEd = τed_(b, 2, a) + τ0xzEd(2, a)

                    Case 7
                        σxEd = σL(a)
                        τEd = τed_(b, 2, a) + τ0xzEd(2, a)

                End Select

                ' Calcul du critère limite de résistance de la section transversale
                Crit_Lim = (σxEd / fy / General.Steel.ɣm0) ^ 2 + (σzEd / fy / General.Steel.ɣm0) ^ 2 - (σxEd / fy / General.Steel.ɣm0) * (σzEd / fy / General.Steel.ɣm0) + 3 * (τEd / fy / General.Steel.ɣm0) ^ 2

                ' The criterion above uses the same formula and the same fy/γM0 normalisation as
                ' the first table.
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(σxEd.ToString("#0.00"))
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(σzEd.ToString("#0.00"))
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(τEd.ToString("#0.00"))
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(Crit_Lim.ToString("#0.000"))
                rtf.EndCell()

                ' The same strict threshold applies; printing and the Result flag follow the first
                ' table.
                If Crit_Lim < 1 Then
                    rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("<" & 1 & " - OK")
                    rtf.EndCell()
                    rtf.EndRow()
                Else
                    rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString(">" & 1 & " - Pb")
                    rtf.EndCell()
                    rtf.EndRow()
                    ' A failure here also clears the shared flag, even if every row at the
                    ' maximum-bending section passed.
                    Result(1) = False
                End If

            Next ' Next b

        Next ' Next a, combinaisons

        ' Fin Ecriture RTF
        rtf.WriteEndGroup()

    End Sub

End Module
