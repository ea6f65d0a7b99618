' Writes the fatigue part of the calculation note for the beam the report calls "poutre de
' roulement", and builds stress ranges for the later criteria. The first procedure writes an RTF
' heading, a section image and two tables, one in span at abscissa xfl and one on support. For
' each load combination and study point it sums a normal stress σxEd, a transverse stress σzEd and
' a shear stress τEd from the caller's arrays, and it clears Result(10) when any of them reaches
' its limit. The second procedure writes only a heading and fills three ByRef arrays with similar
' point sums for both positions, without checking them. Both take the point count from Mod_Prof (9
' when it equals 5, else 7) and the combination count from Total_C.
Imports To_Rtf

Partial Module EC3
    ''' <summary>
    ''' Writes part 4-1 and checks CL1 and CL2 point by point. Result(10) is set True on entry and
    ''' is only ever switched to False, so one failing cell in either table fails the whole check. k
    ''' selects the column of N_comb and the entry of Total_C, j walks the combinations and i the
    ''' study points. Every array indexed by j must reach Total_C(k), and τed's first dimension must
    ''' reach 7 or 9.
    ''' </summary>
    Private Sub Resistance_Section_Transversale_Fatigue_8_1(ByVal k As Integer, ByVal σfl(,) As Double, ByVal σL() As Double, ByVal τed(,,) As Double, ByVal xfl As Double, ByVal N_comb(,) As Integer, ByVal σ_Semel(,) As Double, ByVal τ_Semel(,) As Double, ByVal Total_C() As Integer, ByVal σ0zEd(,,) As Double, ByVal τ0xzEd(,) As Double, ByVal σTEd() As Double, ByVal fy As Integer, ByVal Mod_Prof As Integer, ByVal Car_Comb() As String, ByRef Result() As Boolean, ByRef rtf As RtfAnsiTextWriter)

        'Fatigue des semelles: critères limites pour l'amorçage des fissures comme limitation des efforts imposés.
        ' au derniers état limites de service.
        'On verifie sur des point de calcul situés à l'axe des âmes de la section et à l'extrèmité des semelles sur une largeur efficace 
        'prise égale à la longueur de roulement increasé de 1.5*(epaisseur du rail et de package) de chaque coté, distribué suivant 45° à travers 
        'le rail, le patin et la semelle. En travée la longueur de roulement est limitée par la largeur des semelles.

        ' σzEd ne fait pas partie de cette vérification car c'est le complémentaire de σxEd. Il donne aux axes de l'âme 
        'les mêmes contrainte d'amorçage que les semelles ne al compris dans la largeur efficace.

        'Les contraintes de cisaillement sont verifiés aux cris limite sur l'axe des âmes à l'extrème des semelles
        '(effet de la charge locale), et en partie au droit des appuis, à l'axe des âmes (effet de la charge globale).


        'CL1 pour les étendues de contraintes normale.
        Result(10) = True
        ' Here j is the combination index; the procedure below uses k for that and j for the
        ' position.
        Dim j As Integer
        Dim i, i2 As Integer 'bornes des points d'étude.
        ' Both limits come from the integer fy. For example, fy = 235 gives fyd = 352.5 and τFd =
        ' 352.5/√3 ≈ 203.52; the "###.00" format prints these as 352.50 and 203.52.
        Dim fyd As Double = 1.5 * fy
        Dim τFd As Double = 1.5 * fy / Math.Sqrt(3) 'Limite au cisaillement

        rtf.WriteStartGroup()
        rtf.Underline = True
        rtf.WriteString("4-1 Evaluation de la résistance de la section transversale aux Critères Limites de fatigue suivant dispositions du §8.(1)")
        rtf.Underline = False
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Deux points de calcul des efforts dans la poutre de roulement:")
        rtf.NewLine()
        rtf.WriteString(" - en travée - au point de moment de flexion maximal: " & xfl.ToString("#0.000") & " m.")
        rtf.NewLine()
        rtf.WriteString(" - à l'appui - effort tranchant maximal.")
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Rappel des critères limites (CL1 et CL2):")
        rtf.NewLine()
        rtf.WriteString(" - pour les étendues de contrainte normale CL1: Δσ < 1,5.fy = " & fyd.ToString("###.00") & " MPa.")
        rtf.NewLine()
        rtf.WriteString(" - pour les étendues de contrainte de cisaillement CL2: Δτ < 1,5.fy/" & ChrW(&H221A) & "3 = " & τFd.ToString("###.00") & " MPa.")
        rtf.NewLine()
        rtf.NewLine()

        ' 'points de contrainte, en charge ou en charge et fatigue

        ' 1 - travée semelle sup        
        ' 2 - travée semelle inf 3 - travée axe ame 
        ' 4 - travée extrèmité semelle sup 
        ' 5 - travée extrèmité semelle inf 6 - Appui semelle sup 
        ' 7 - Appui semelle inf 8 - Appui axe ame

        Dim σxEd, σzEd, τEd_Pt As Double


        ' The image is chosen with the same Mod_Prof = 5 test that sets the point count below. Any
        ' failure to load or insert it only shows an information box, and the note continues
        ' without the image; the group opened above is closed either way.
        Try
            Dim Image As Image
            If Mod_Prof = 5 Then
                Image = My.Resources.IPEplusLcont1
            Else
                Image = My.Resources.IPEplusLcont
            End If
            rtf.InsertImage(Image)

        Catch ex As Exception
            Dim message As String
            message = "Le logiciel n'a pas pu chargé l'image correspondante." & Environment.NewLine &
                "Erreur: " & ex.Message & Environment.NewLine & ex.StackTrace & Environment.NewLine &
                "Note de calcul sans image"
            Dim caption As String = "EC3 : " & "module " & "Resistance_Section_Transversale_Fatigue_8_1"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OK
            Dim icone As MessageBoxIcon = MessageBoxIcon.Information
            MessageBox.Show(message, caption, buttons, icone)

        End Try
        ' Closes the heading group and opens the group that holds both tables; that group is
        ' closed at the very end of the procedure.
        rtf.WriteEndGroup()
        rtf.WriteStartGroup()

        rtf.NewParagraph()
        rtf.FontSize = 8

        rtf.FontSize = 10
        rtf.Bold = True

        ' Each table row is built as BeginRow, then DeclareCell with BeginCell/WriteString/EndCell
        ' for every cell, then EndRow. The data widths 1500 + 6 × 1000 add up to the 7500 used by
        ' the full-width title rows.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(7500, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Au point de flexion maximum: x = " & xfl.ToString("#0.000") & " m.")
        rtf.EndCell()
        rtf.EndRow()

        rtf.Bold = False
        rtf.FontSize = 8
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1500, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Points")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" σxEd")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" CL1")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" σzEd")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" CL1")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  τed")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" CL2")
        rtf.EndCell()
        rtf.EndRow()

        ' Points 8 and 9 exist only when Mod_Prof = 5; otherwise Select cases 8 and 9 are never
        ' reached. For example, Total_C(k) = 3 with Mod_Prof = 5 gives 3 × 9 = 27 point rows in
        ' each table.
        If Mod_Prof = 5 Then
            i2 = 9
        Else
            i2 = 7
        End If

        'en travée 
        For j = 1 To Total_C(k)

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(7500, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Combinaison n°" & j.ToString & ":    Effort n°" & N_comb(j, k).ToString & " pondéré." & Car_Comb(j))
            rtf.EndCell()
            rtf.EndRow()

            ' Every i from 1 to 9 has a Case, so σxEd, σzEd and τEd_Pt are always freshly assigned
            ' before they are printed and tested.
            For i = 1 To i2

                rtf.BeginRow(70, 70, 70, 70, 70)
                rtf.DeclareCell(1500, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("Point n°" & i)
                rtf.EndCell()

                ' In span every position-dependent input uses position 1: τed(i, 1, j), σ0zEd(1,
                ' …, j) and τ0xzEd(1, j). σfl and σ_Semel use row 1 at points 1–3, 8 and 9, and
                ' row 2 at points 5–7.
                Select Case i
                    Case 1
                        σxEd = σL(j) + σfl(1, j) + σ_Semel(1, j)
                        σzEd = σ0zEd(1, 1, j)
                        τEd_Pt = τed(i, 1, j) + τ0xzEd(1, j)
                    Case 2
                        σxEd = σL(j) + σfl(1, j)
                        σzEd = σ0zEd(1, 1, j)
                        τEd_Pt = τed(i, 1, j) + τ_Semel(1, j) + τ0xzEd(1, j)
                    Case 3
                        σxEd = σL(j) + σfl(1, j) + σ_Semel(1, j)
                        σzEd = σ0zEd(1, 1, j)
                        τEd_Pt = τed(i, 1, j) + τ0xzEd(1, j)
                    ' Point 4 is the only point that adds σTEd and uses the second σ0zEd
                    ' component, and its σxEd is σL alone.
                    Case 4 ' toujours la semelle sup au niveau du rail
                        σxEd = σL(j)
                        σzEd = σ0zEd(1, 2, j) + σTEd(j)
                        τEd_Pt = τed(i, 1, j)
                    ' Points 5 and 7 add the absolute value of σ_Semel(2, j), so a negative local
                    ' flange stress still raises σxEd; point 6 leaves that term out. For example,
                    ' σL = 10, σfl(2) = 80 and σ_Semel(2) = −25 give 115 at point 5 and 90 at
                    ' point 6.
                    Case 5
                        σxEd = σL(j) + σfl(2, j) + Math.Abs(σ_Semel(2, j))
                        σzEd = 0
                        τEd_Pt = τed(i, 1, j)
                    ' For points 5 to 7 σzEd is zero, so their σzEd cell shows 0.00 and passes
                    ' whenever fyd is positive.
                    Case 6
                        σxEd = σL(j) + σfl(2, j)
                        σzEd = 0 'en amont du rail, les axes sont libres de se 
                        τEd_Pt = τed(i, 1, j)
                    Case 7
                        σxEd = σL(j) + σfl(2, j) + Math.Abs(σ_Semel(2, j))
                        σzEd = 0 'déformer. En aval également sp
                        τEd_Pt = τed(i, 1, j)
                    ' Points 8 and 9 use identical formulas. Like points 5 and 7 they take
                    ' |σ_Semel|, whereas points 1 and 3 add σ_Semel(1, j) with its sign.
                    Case 8
                        σxEd = σL(j) + σfl(1, j) + Math.Abs(σ_Semel(1, j))
                        σzEd = σ0zEd(1, 1, j)
                        τEd_Pt = τed(i, 1, j) + τ0xzEd(1, j)
                    Case 9
                        σxEd = σL(j) + σfl(1, j) + Math.Abs(σ_Semel(1, j))
                        σzEd = σ0zEd(1, 1, j)
                        τEd_Pt = τed(i, 1, j) + τ0xzEd(1, j)

                End Select

                rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(σxEd.ToString("#0.00"))
                rtf.EndCell()

                ' Each limit test is strict and signed. A value equal to the limit is flagged "> -
                ' Pb", while any negative value passes whatever its magnitude. The three tests in
                ' a row are independent, and each can clear Result(10).
                If σxEd < fyd Then
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("< - OK")
                    rtf.EndCell()
                Else
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("> - Pb")
                    rtf.EndCell()
                    Result(10) = False
                End If

                rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(σzEd.ToString("#0.00"))
                rtf.EndCell()
                If σzEd < fyd Then
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("< - OK")
                    rtf.EndCell()
                Else
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("> - Pb")
                    rtf.EndCell()
                    Result(10) = False
                End If

                rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(τEd_Pt.ToString("#0.00"))
                rtf.EndCell()
                ' The row is closed in both branches, so every point row has exactly seven cells:
                ' the label and three value/verdict pairs.
                If τEd_Pt < τFd Then
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("< - OK")
                    rtf.EndCell()
                    rtf.EndRow()
                Else
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("> - Pb")
                    rtf.EndCell()
                    rtf.EndRow()
                    Result(10) = False
                End If

            Next

        Next

        ' The support table follows, with the same layout, limits and flag handling as the span
        ' table.
        rtf.FontSize = 10
        rtf.Bold = True
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(7500, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Sur appui")
        rtf.EndCell()
        rtf.EndRow()

        rtf.Bold = False
        rtf.FontSize = 8
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1500, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Points")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" σxEd")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" CL1")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" σzEd")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" CL1")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  τed")
        rtf.EndCell()
        rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" CL2")
        rtf.EndCell()
        rtf.EndRow()

        'sur appui

        For j = 1 To Total_C(k)

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(7500, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Combinaison n°" & j.ToString & ":    Effort n°" & N_comb(j, k).ToString & " pondéré." & Car_Comb(j))
            rtf.EndCell()
            rtf.EndRow()

            ' Uses the same point range i2 as the span table.
            For i = 1 To i2

                rtf.BeginRow(70, 70, 70, 70, 70)
                rtf.DeclareCell(1500, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("Point n°" & i)
                rtf.EndCell()

                ' On support σxEd is σL alone at every point; σfl and σ_Semel are not used.
                ' Position-dependent inputs use position 2: τed(i, 2, j), σ0zEd(2, …, j),
                ' τ0xzEd(2, j) and τ_Semel(2, j).
                Select Case i
                    Case 1
                        σxEd = σL(j)
                        σzEd = σ0zEd(2, 1, j)
                        τEd_Pt = τed(i, 2, j)
                    Case 2
                        σxEd = σL(j)
                        σzEd = σ0zEd(2, 1, j)
                        τEd_Pt = τed(i, 2, j) + τ_Semel(2, j)
                    Case 3
                        σxEd = σL(j)
                        σzEd = σ0zEd(2, 1, j)
                        τEd_Pt = τed(i, 2, j)
                    ' As in span, point 4 adds σTEd to the second σ0zEd component.
                    Case 4
                        σxEd = σL(j)
                        σzEd = σ0zEd(2, 2, j) + σTEd(j)  'en amont et en aval la distribution des contraintes peut être diagonale a cause de la rotation des axes.
                        τEd_Pt = τed(i, 2, j)
                    ' On support only points 5 to 7 add τ0xzEd, the reverse of the span table,
                    ' where it is added at points 1–3, 8 and 9. Their σzEd is again zero.
                    Case 5 'en amont, le cisaillement est différent en semelles sup ou inf à cause de la rotation des axes.
                        σzEd = 0
                        σxEd = σL(j)
                        τEd_Pt = τed(i, 2, j) + τ0xzEd(2, j)
                    Case 6 'idem
                        σzEd = 0
                        σxEd = σL(j)
                        τEd_Pt = τed(i, 2, j) + τ0xzEd(2, j)
                    Case 7 'idem
                        σzEd = 0
                        σxEd = σL(j)
                        τEd_Pt = τed(i, 2, j) + τ0xzEd(2, j)
                    Case 8
                        σxEd = σL(j)
                        σzEd = σ0zEd(2, 1, j)
                        τEd_Pt = τed(i, 2, j)
                    Case 9
                        σxEd = σL(j)
                        σzEd = σ0zEd(2, 1, j)
                        τEd_Pt = τed(i, 2, j)

                End Select

                rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(σxEd.ToString("#0.00"))
                rtf.EndCell()

                If σxEd < fyd Then
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("< - OK")
                    rtf.EndCell()
                Else
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("> - Pb")
                    rtf.EndCell()
                    Result(10) = False
                End If

                rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(σzEd.ToString("#0.00"))
                rtf.EndCell()

                If σzEd < fyd Then
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("< - OK")
                    rtf.EndCell()
                Else
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("> - Pb")
                    rtf.EndCell()
                    Result(10) = False
                End If

                rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(τEd_Pt.ToString("#0.00"))
                rtf.EndCell()
                If τEd_Pt < τFd Then
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("< - OK")
                    rtf.EndCell()
                    rtf.EndRow()
                Else
                    rtf.DeclareCell(1000, RtfAnsiTextWriter.Colors.Black, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("> - Pb")
                    rtf.EndCell()
                    rtf.EndRow()
                    Result(10) = False
                End If

            Next

        Next
        ' Closes the table group opened after the image.
        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Fills the stress-range arrays for CL3 and CL4 and writes only the 4-2 heading; it makes no
    ''' limit check and changes no result flag. j1 selects the count Total_C(j1). Inside, k is the
    ''' combination and j the position (1 or 2), which swaps the roles j and k have in the procedure
    ''' above.
    ''' </summary>
    Private Sub Resistance_Section_Transversale_Fatigue_8_2(ByVal j1 As Integer, ByVal σfl(,) As Double, ByVal σL() As Double, ByVal τed(,,) As Double, ByVal xfl As Double, ByVal N_comb(,) As Integer, ByVal σ_Semel(,) As Double, ByVal τ_Semel(,) As Double, ByVal Total_C() As Integer, ByVal σ0zEd(,,) As Double, ByVal τ0xzEd(,) As Double, ByVal σTEd() As Double, ByVal fy As Integer, ByVal Mod_Prof As Integer, ByRef ΔσxE2(,,) As Double, ByRef ΔσzE2(,,) As Double, ByRef ΔτE2(,,) As Double, ByRef rtf As RtfAnsiTextWriter)

        ' Determination de l'étendue des contraintes pour CL3  & CL4 Δσ2x ,Δσ2z, Δτ2xy ' j : indice du cas de charge 'k' indice de combinaison
        ' i : indice du point de calcul. j: indice du cas de charge. k : indice de combinaison.

        Dim k, i, j, l2 As Integer

        ' l2 follows the same rule as i2 above and is also the upper bound of the second dimension
        ' of the output arrays.
        If Mod_Prof = 5 Then
            l2 = 9
        Else
            l2 = 7
        End If

        ' ReDim without Preserve replaces whatever arrays the caller passed with new zero-filled
        ' arrays sized (0..2, 0..l2, 0..Total_C(j1)). Index 0 stays zero in every dimension
        ' because the loops start at 1. For example, Mod_Prof = 5 and Total_C(j1) = 4 give 3 × 10
        ' × 5 = 150 elements per array.
        ReDim ΔσxE2(2, l2, Total_C(j1))
        ReDim ΔσzE2(2, l2, Total_C(j1))
        ReDim ΔτE2(2, l2, Total_C(j1))


        rtf.WriteStartGroup()
        rtf.NewLine()
        rtf.Underline = True
        rtf.WriteString("4-2 Evaluation de la résistance de la section transversale aux Critères Limites de fatigue suivant dispositions du §8.(2)")
        rtf.Underline = False
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Deux points de calcul des efforts dans la poutre de roulement:")
        rtf.NewLine()
        rtf.WriteString(" - en travée - au point de moment de flexion maximal: " & xfl.ToString("#0.000") & " m.")
        rtf.NewLine()
        rtf.WriteString(" - à l'appui - effort tranchant maximal.")
        rtf.NewLine()
        rtf.NewLine()
        ' The heading group is closed before the loops, and nothing else is written to rtf
        ' afterwards.
        rtf.WriteEndGroup()

        ' Both positions are filled in one pass, and each element (j, i, k) with all indices from
        ' 1 is written exactly once.
        For j = 1 To 2
            For k = 1 To Total_C(j1)
                For i = 1 To l2

                    ' The σx formulas never use j, so ΔσxE2(1, i, k) and ΔσxE2(2, i, k) are always
                    ' equal, and both match the span σxEd of the first procedure. The σz values
                    ' read σ0zEd(j, …, k) and τ reads τed(i, j, k), so those differ by position.
                    Select Case i
                        ' Points 1, 2, 3, 8 and 9 add τ0xzEd(1, k) for both positions, while
                        ' points 5 to 7 add τ0xzEd(j, k).
                        Case 1
                            ΔσxE2(j, i, k) = σL(k) + σfl(1, k) + σ_Semel(1, k)
                            ΔσzE2(j, i, k) = σ0zEd(j, 1, k)
                            ΔτE2(j, i, k) = τed(i, j, k) + τ0xzEd(1, k)
                        ' Point 2 is the only point that adds τ_Semel, taken at the current
                        ' position j.
                        Case 2
                            ΔσxE2(j, i, k) = σL(k) + σfl(1, k)
                            ΔσzE2(j, i, k) = σ0zEd(j, 1, k)
                            ΔτE2(j, i, k) = τed(i, j, k) + τ_Semel(j, k) + τ0xzEd(1, k)
                        Case 3
                            ΔσxE2(j, i, k) = σL(k) + σfl(1, k) + σ_Semel(1, k)
                            ΔσzE2(j, i, k) = σ0zEd(j, 1, k)
                            ΔτE2(j, i, k) = τed(i, j, k) + τ0xzEd(1, k)
                        ' At point 4 σx is σL alone, and σz adds σTEd to the second σ0zEd
                        ' component; no τ0xzEd term is added.
                        Case 4
                            ΔσxE2(j, i, k) = σL(k)
                            ΔσzE2(j, i, k) = σ0zEd(j, 2, k) + σTEd(k)
                            ΔτE2(j, i, k) = τed(i, j, k)
                        ' Points 5 and 7 use |σ_Semel(2, k)| as in the first procedure, and the σz
                        ' range at points 5 to 7 is zero.
                        Case 5
                            ΔσxE2(j, i, k) = σL(k) + σfl(2, k) + Math.Abs(σ_Semel(2, k))
                            ΔσzE2(j, i, k) = 0
                            ΔτE2(j, i, k) = τed(i, j, k) + τ0xzEd(j, k)
                        Case 6
                            ΔσxE2(j, i, k) = σL(k) + σfl(2, k)
                            ΔσzE2(j, i, k) = 0
                            ΔτE2(j, i, k) = τed(i, j, k) + τ0xzEd(j, k)
                        Case 7
                            ΔσxE2(j, i, k) = σL(k) + σfl(2, k) + Math.Abs(σ_Semel(2, k))
                            ΔσzE2(j, i, k) = 0
                            ΔτE2(j, i, k) = τed(i, j, k) + τ0xzEd(j, k)
                        ' Reached only when l2 = 9, that is when Mod_Prof = 5; otherwise the
                        ' arrays have no points 8 or 9.
                        Case 8
                            ΔσxE2(j, i, k) = σL(k) + σfl(1, k) + Math.Abs(σ_Semel(1, k))
                            ΔσzE2(j, i, k) = σ0zEd(j, 1, k)
                            ΔτE2(j, i, k) = τed(i, j, k) + τ0xzEd(1, k)
                        Case 9
                            ΔσxE2(j, i, k) = σL(k) + σfl(1, k) + Math.Abs(σ_Semel(1, k))
                            ΔσzE2(j, i, k) = σ0zEd(j, 1, k)
                            ΔτE2(j, i, k) = τed(i, j, k) + τ0xzEd(1, k)
                    End Select

                Next
            Next
        Next
    End Sub

End Module
