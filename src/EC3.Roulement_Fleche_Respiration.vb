' Writes the serviceability checks for a crane runway girder ("poutre de roulement") into the
' caller's RTF writer as tables, and records each verdict in the shared Result array.
' Tab_Fleche_PR compares vertical and horizontal deflections, one row per load combination,
' against limits of span/ratio and sets Result(6). Respiration_Ame checks the web slenderness (the
' smaller of web height and stiffener spacing, divided by thickness) against 120 and sets
' Result(7). Each sub sets its slot True first and only ever clears it, so the caller reads the
' slot after the call. R_giration returns the radius of gyration of a solid rectangle from its
' width and height.
Partial Module EC3

    'SOUS PROGRAMME FLECHES ET RESPIRATION------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub Tab_Fleche_PR(j1 As Integer, i_c1() As Integer, fl2 As Double, flv() As Double, fltot() As Double, j2 As Integer, i_c2() As Integer, flh() As Double, L As Double, F_Verti As Integer, F_Hor As Integer, ByRef Result() As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' Optimistic start: any combination over its limit in either loop clears this slot and
        ' nothing sets it back, so one failing row fails the whole deflection check.
        Result(6) = True
        Dim i As Integer
        Dim fla#, flaH#
        ' The limit is span/ratio, with L multiplied by 1000 to give the millimetres shown in the
        ' table; e.g. L = 6 and F_Verti = 600 give 6000/600 = 10.0 mm.
        fla = L * 1000 / F_Verti
        ' A horizontal limit of 0 marks "same ratio as vertical"; the table then prints one limit
        ' row, and the horizontal check at the end falls back to fla.
        If F_Verti <> F_Hor Then
            flaH = L * 1000 / F_Hor
        Else
            flaH = 0
        End If

        rtf.WriteStartGroup()
        rtf.NewParagraph()

        'TABLEAU DES FLECHES--------------------------------------------------------------------------------------------------------------------------------------------------        
        rtf.FontSize = 8
        ' Each data row is three cells of widths 3000, 1000 and 5000, summing to the 9000 of the
        ' single-cell heading rows, so the columns line up.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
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
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("flèche limite (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(fla.ToString("#,##0.0"))
        rtf.EndCell()
        ' With equal ratios one row explains that both limits match. Otherwise a second row is
        ' added for the horizontal limit, which is printed without decimals.
        If flaH = 0 Then
            rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("limites verticales et horizontales identiques (1/" & F_Verti.ToString & " pour les deux valeurs)")
            rtf.EndCell()
            rtf.EndRow()
        Else
            rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("limite verticale (1/" & F_Verti.ToString & ")")
            rtf.EndCell()
            rtf.EndRow()
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("fl limite (mm)")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(flaH.ToString("#,##0"))
            rtf.EndCell()
            rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("limite horizontale (1/" & F_Hor.ToString & ")")
            rtf.EndCell()
            rtf.EndRow()
        End If

        'FLECHE VERTICALE--------------------------------------------------------------------------------------------------------------------------------------------- 
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" - FLECHE VERTICALE -  Combinaison caractéristique SANS coefficients dynamiques")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("fl1 (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The self-weight deflection arrives as fl2 but is labelled fl1, the first term of the
        ' total shown in each combination below.
        rtf.WriteString(fl2.ToString("#,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Flèche sous poids propre - poutre de roulement")
        rtf.EndCell()
        rtf.EndRow()

        ' Vertical combinations run from index 1 to j2, so i_c2, flv and fltot must be indexed at
        ' least up to j2; when j2 is 0 no rows are written and this loop cannot clear Result(6).
        For i = 1 To j2
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Combinaison n°" & i & ": effort " & i_c2(i))
            rtf.EndCell()
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("fl2 vertical (mm)")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(flv(i).ToString("#,##0.0"))
            rtf.EndCell()
            rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Flèche sous charges verticales")
            rtf.EndCell()
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' The label says fl1 + fl2, but the total is not summed here; fltot(i) is printed and
            ' checked exactly as the caller passed it.
            rtf.WriteString("fl totale v (mm):  fl1 + fl2")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(fltot(i).ToString("#,##0.0"))
            rtf.EndCell()
            ' Strict comparison: a total equal to the limit passes, e.g. fltot = 10.0 with fla =
            ' 10.0 prints OK.
            If fltot(i) > fla Then
                rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("> flèche Lim -> Pb")
                rtf.EndCell()
                rtf.EndRow()
                Result(6) = False
            Else
                rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("< flèche Lim -> OK")
                rtf.EndCell()
                rtf.EndRow()
            End If

        Next i
        'FLECHE HORIZONTALE--------------------------------------------------------------------------------------------------------------------------------------------- 
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" - FLECHE HORIZONTALE -  Combinaison caractéristique AVEC coefficients dynamiques")
        rtf.EndCell()
        rtf.EndRow()

        ' The horizontal check uses its own set of combinations (count j1, with i_c1 and flh).
        ' They are indexed from 1 to j1 independently of the vertical set.
        For i = 1 To j1
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Combinaison n°" & i & ": effort " & i_c1(i))
            rtf.EndCell()
            rtf.EndRow()

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("fl horizontal (mm)")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(flh(i).ToString("#,##0.0"))
            rtf.EndCell()
            ' The limit is flaH unless it is 0, in which case the vertical limit applies. E.g. L =
            ' 5 and F_Verti = F_Hor = 500 give fla = 10 and flaH = 0, so flh = 12 prints Pb and
            ' clears Result(6).
            If flh(i) > If(flaH = 0, fla, flaH) Then
                rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("> flèche Lim -> Pb")
                rtf.EndCell()
                rtf.EndRow()
                Result(6) = False
            Else
                rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("< flèche Lim -> OK")
                rtf.EndCell()
                rtf.EndRow()
            End If

        Next i
        ' Closes the group opened at the start; every BeginRow above is matched by an EndRow in
        ' both branches, so the group ends on a complete table.
        rtf.WriteEndGroup()
    End Sub

    Private Sub Respiration_Ame(hw As Double, LraidAme As Double, Raidisseur As Integer, L As Double, tw As Double, ByRef Result() As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)  'Raidisseur ameF
        ' Same pattern as the deflection table: True unless the slenderness row below exceeds 120.
        Result(7) = True
        Dim c As Double
        ' Cases 1 and 2 scale the given stiffener spacing by 1000 to millimetres. Case 3 uses the
        ' whole span instead, e.g. L = 6 gives 6000. Any other value leaves LraidAme exactly as
        ' passed.
        Select Case Raidisseur
            Case 1
                LraidAme *= 1000
            Case 2
                LraidAme *= 1000
            Case 3
                LraidAme = L * 1000
        End Select

        ' The governing panel dimension b is the smaller of web height and stiffener spacing; when
        ' they are equal either gives the same ratio. E.g. hw = 800, LraidAme = 1500 and tw = 6
        ' give c = 800/6 ≈ 133.33.
        If hw < LraidAme Then
            c = hw / tw
        Else
            c = LraidAme / tw
        End If

        rtf.WriteStartGroup()
        rtf.NewParagraph()
        rtf.FontSize = 12
        rtf.FontSize = 8

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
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
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("hw (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(hw.ToString("#,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("hauteur de l'âme")
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Distance entre raidisseurs (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Printed after the conversion above, so the table shows the spacing in millimetres, or
        ' the span for case 3.
        rtf.WriteString(LraidAme.ToString("#,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("b (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Repeats the comparison used to compute c, so the b printed here is the one that produced
        ' the b/tw ratio below.
        If hw < LraidAme Then
            rtf.WriteString(hw.ToString("#,##0.0"))
            rtf.EndCell()
        Else
            rtf.WriteString(LraidAme.ToString("#,##0.0"))
            rtf.EndCell()
        End If
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Plus petite dimension des 2 valeurs précédentes")
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("tw (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(tw.ToString("#,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("épaisseur de l'âme")
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("b/tw")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(c.ToString("#,##0.00"))
        rtf.EndCell()
        ' Strict threshold: c exactly 120 takes the second branch and keeps Result(7) True. In the
        ' earlier example 133.33 fails and asks for a check under the frequent combination.
        If c > 120 Then
            rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(">120 - respiration d'âme à contrôler suivant combinaison fréquente")
            rtf.EndCell()
            rtf.EndRow()
            Result(7) = False
        Else
            rtf.DeclareCell(5000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("<120 - pas de respiration d'âme excessive.")
            rtf.EndCell()
            rtf.EndRow()
        End If
        rtf.WriteEndGroup()
    End Sub

    ''' <summary>
    ''' Uses I = largeur·hauteur³/12 and A = largeur·hauteur, so the root of I/A reduces to
    ''' hauteur/√12 whatever the width. E.g. height 12 gives about 3.464. A zero width or height
    ''' gives 0/0, which is NaN.
    ''' </summary>
    Private Function R_giration(largeur As Double, hauteur As Double) As Double
        Dim section#, inertie#
        section = largeur * hauteur
        inertie = largeur * hauteur ^ 3 / 12
        R_giration = Math.Pow((inertie / section), 0.5)
    End Function

End Module
