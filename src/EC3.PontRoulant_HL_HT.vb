' Computes the horizontal forces a travelling crane applies to its runway beams during
' acceleration and deceleration, then appends a formatted report of them to an RTF writer. The
' routine first derives the drive force K from the minimum wheel loads and the coefficient µ. It
' then halves ϕ5·K into a longitudinal force HL for each of two runway beams. Finally it spreads K
' times an eccentricity into transverse forces HT on rail 1 and rail 2, according to how the
' maximum loads split between the rails. Results return through ByRef parameters, and the report
' then writes a heading, an intermediate-results table, explanatory notes and a summary table, in
' that order.
Partial Module EC3

    ''' <summary>
    ''' Reads only element (1,3) of Qrmin and Qrmin_Acc and column 0 of rows 1 and 2 of the ΣQrmax
    ''' arrays. It writes only HT(1,1) and HT(2,1), so HT must be sized to at least (2,1), and every
    ''' other element keeps the caller's value. mx is fixed at 2, so HL is always half of ϕ5·K: e.g.
    ''' ϕ5 = 1.5 and K = 1000 give HL = 750.
    ''' </summary>
    Private Sub Effort_HL1_HT1(L As Double, ϕ5 As Double, µ As Double, a As Double, mw As Integer, entrainement As Integer,
Qrmin(,) As Double, Qrmin_Acc(,) As Double,
ΣQrmax(,) As Double, ΣQrmax_Acc(,) As Double, ByRef HL As Double, ByRef HT(,) As Double, ByRef K As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        'In : 
        'L : longueur de la passerelle, de la poutre de roulement (m)
        'ϕ5 : Coef. de majoration dynamique
        'µ : coef µ de la table A.1 L'EN1993-3-2
        'a : Ecartement des rails
        'mw : nombre de ponts roulants amenés à se mouvoir, mais 4 max
        'Out :
        'HL : Force longitudinale
        'HT : Forces transversales
        'K :  Force d'entrainement
        Dim mx As Integer = 2                                ' 2 poutres de roulement

        'Etude des forces d'accélération et de décéleration (Art. 2.5.2.2)
        'K : Force d'entrainement
        'HL : effort horizontal longitudinal
        'HT : effort horizontal transversal

        Select Case entrainement
            ' entrainement picks the drive-force formula; any value other than 1 or 2 matches no
            ' case, so K keeps whatever the caller passed in, and HL and HT are computed from it.
            Case 1
                K = µ * mw * Qrmin(1, 3)
            ' Uses the mean of the two minimum wheel loads in place of Qrmin alone: e.g. µ = 0.2,
            ' mw = 2 and loads 2000 and 3000 give K = 0.2·2/2·5000 = 1000.
            Case 2
                K = µ * mw / 2 * (Qrmin(1, 3) + Qrmin_Acc(1, 3))
        End Select

        ' Force longitudinale
        HL = ϕ5 * K / mx

        ' Force transversale
        Dim Σ As Double
        ' ξ1 is the share of the total maximum load held in the ΣQrmax entries, against a total
        ' that also includes the ΣQrmax_Acc entries, and ξ2 is the rest, so the two always sum to
        ' 1. If all four loads are zero, Σ is zero, and ξ1, ξ2 and both HT values become NaN
        ' rather than raising an error.
        Dim ξ1 As Double
        Dim ξ2 As Double
        ' α is the offset of the load resultant from midspan, scaled by L. It is zero when ξ1 =
        ' 0.5 and negative when ξ1 < 0.5, which makes δ and both HT values negative.
        Dim α As Double
        Dim δ As Double
        Dim h As Integer

        Σ = ΣQrmax(1, 0) + ΣQrmax_Acc(1, 0) + ΣQrmax(2, 0) + ΣQrmax_Acc(2, 0)
        ξ1 = (ΣQrmax(1, 0) + ΣQrmax(2, 0)) / Σ
        ξ2 = 1.0 - ξ1
        α = (ξ1 - 1 / 2) * L
        δ = K * α

        ' Each rail takes the moment δ divided by the rail spacing a, weighted by the other rail's
        ' coefficient: e.g. ϕ5 = 1.5, K = 1000, L = 10, ξ1 = 0.6 and a = 5 give α = 1, δ = 1000,
        ' HT(1,1) = 120 and HT(2,1) = 180.
        HT(1, 1) = ϕ5 * ξ2 * δ / a
        HT(2, 1) = ϕ5 * ξ1 * δ / a

        'Impression du RTF
        rtf.WriteStartGroup()
        ' Bold is cleared right after the section title, but Underline stays on through the italic
        ' subtitle and is only cleared after it, together with Italic.
        rtf.NewLine()
        rtf.Underline = True
        rtf.FontSize = 10
        rtf.Bold = True
        rtf.WriteString("2 - 2 Forces horizontales")
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()
        rtf.Italic = True
        rtf.WriteString("2 - 2 - 1 Détermination des forces longitudinales HL et forces transversales HT produites par l'accélération et la décélération du pont roulant")
        rtf.Underline = False
        rtf.Italic = False
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Calcul effectué suivant les dispositions des articles 2.5.2.2 et 2.7.2 à 2.7.3 de l'EN1991-3:2006.")
        rtf.NewLine()
        rtf.WriteEndGroup()

        ' Intermediate-results table with four columns (label, symbol, unit, value); each data row
        ' declares the same cell widths as this header row.
        rtf.WriteStartGroup()
        rtf.NewParagraph()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Résultats intermédiaires")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Symb.")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Unité")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Force d'entrainement")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("K")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("daN")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' K is rounded to a whole number with group separators, formatted with the current
        ' culture.
        rtf.WriteString(K.ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient ξ1")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ξ1")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The ξ coefficients are shown to three decimals; a NaN from a zero Σ is written as the
        ' culture's NaN text.
        rtf.WriteString(ξ1.ToString("#0.000"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient ξ2")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ξ2")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(ξ2.ToString("#0.000"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.WriteEndGroup()

        ' HT may act on either rail depending on the direction of travel, which is why both a rail
        ' 1/rail 2 row and a rail 2/rail 1 row are printed in the next table.
        rtf.WriteStartGroup()
        rtf.NewLine()
        rtf.WriteString("HL: effort Horizontal Longitudinal parrallèle au rail de roulement.")
        rtf.NewLine()
        rtf.WriteString("HT: effort Horizontal Transversal perpendiculaire au rail de roulement.")
        rtf.NewLine()
        rtf.WriteString("Les efforts transversaux peuvent s'appliquer alternativement sur le rail 1 ou 2 suivant le sens de parcours du pont roulant.")
        rtf.NewLine()
        ' A NewLine comes before this string, so each sentence starts on its own line.
        rtf.WriteString("Pour le dimensionnement du chemin de roulement, il faudra donc appliquer la valeur numérique la plus forte.")
        rtf.NewLine()
        rtf.WriteEndGroup()

        ' Summary table with a label column followed by four combination columns, Comb 1 to Comb
        ' 4.
        rtf.WriteStartGroup()
        rtf.NewParagraph()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charges")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 1")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 2")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 3")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 4")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("HL")
        rtf.EndCell()
        ' The same HL value fills all four combination cells; h is only a loop counter and selects
        ' no per-combination value.
        For h = 1 To 4
            rtf.DeclareCell(800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(HL.ToString("#,##0"))
            rtf.EndCell()
        Next
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("HT - rail 1/rail 2")
        rtf.EndCell()
        ' HT(1,1) is repeated in each of the four combination columns.
        For h = 1 To 4
            rtf.DeclareCell(800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(HT(1, 1).ToString("#,##0"))
            rtf.EndCell()
        Next
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("HT - rail 2/ rail 1")
        rtf.EndCell()
        ' HT(2,1) is likewise repeated in each of the four combination columns, giving the
        ' transverse force for the other rail ordering.
        For h = 1 To 4
            rtf.DeclareCell(800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(HT(2, 1).ToString("#,##0"))
            rtf.EndCell()
        Next
        rtf.EndRow()
        ' Closing this group ends the section; by now HL, HT and K are already set for the caller.
        rtf.WriteEndGroup()

    End Sub
End Module
