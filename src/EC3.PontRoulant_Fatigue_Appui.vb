' Works out crane runway loads from wheel-load and horizontal-force arrays and writes them as
' French sections of an RTF report through the writer passed in. Effort_Fatigue turns a fatigue
' class index into two damage coefficients and multiplies them by a dynamically weighted wheel
' load, using only column 0 of Qrmax. It returns the two fatigue loads by reference and writes
' section 5. Effort_Appui fills 2-by-7 arrays of support reactions for combinations 1 to 7 from
' columns 1 to 7 of its inputs. Row 2 holds unfactored values and row 1 values scaled by
' General.Aff.ɣGpr and ɣQpr, and both rows are written as two tables in section 7. Each method
' opens and closes its own RTF groups, so the writer only needs to be open and positioned where
' the section belongs.
Imports To_Rtf
Imports System.Math
Imports System.IO.Compression
Imports Editeur

Partial Module EC3

    ''' <summary>
    ''' Only classes 0 to 9 have coefficients. Any other S_Fatigue leaves λin and λic at 0, so Qe1
    ''' and Qe2 come back as 0 and no error is raised. The table still prints "S" followed by that
    ''' number.
    ''' </summary>
    Private Sub Effort_Fatigue(ByVal S_Fatigue As Integer, ByVal ϕ1 As Double, ByVal ϕ2 As Double, ByVal Qrmax(,) As Double,
                               ByRef Qe1 As Double, ByRef Qe2 As Double, ByRef rtf As RtfAnsiTextWriter)

        '-----------------------------------------------------------------------------------------------------
        'Calcul des valeurs de calcul des efforts de fatigue ELU
        '-----------------------------------------------------------------------------------------------------
        Dim λin As Double  'Coefficient de dommage pour la contrainte normale
        Dim λic As Double   'Coefficient de dommage pour la contrainte de cisaillement
        Dim ϕfat1 As Double 'Coefficient d'impact dynamique équivalent pour les efforts de fatigue
        Dim ϕfat2 As Double 'Coefficient d'impact dynamique équivalent pour les efforts de fatigue
        Dim Qfat As Double  'Charge verticale maximale par galet

        ' Each step up one class multiplies λin by about 1.26 (0.25/0.198, 0.315/0.25, and so on)
        ' and λic by about 1.15. Class 7 is the pivot where both equal 1, so there the fatigue
        ' loads equal Qfat.
        Select Case S_Fatigue
            Case 0
                λin = 0.198
                λic = 0.379
            Case 1
                λin = 0.25
                λic = 0.436
            Case 2
                λin = 0.315
                λic = 0.5
            Case 3
                λin = 0.397
                λic = 0.575
            Case 4
                λin = 0.5
                λic = 0.66
            Case 5
                λin = 0.63
                λic = 0.758
            Case 6
                λin = 0.794
                λic = 0.871
            Case 7
                λin = 1
                λic = 1
            Case 8
                λin = 1.26
                λic = 1.149
            Case 9
                λin = 1.587
                λic = 1.32
        End Select

        ϕfat1 = (1 + ϕ1) / 2
        ϕfat2 = (1 + ϕ2) / 2

        ' Each load row is weighted by its own averaged impact factor. For example, ϕ1 = 1.1 and
        ' ϕ2 = 1.3 give ϕfat1 = 1.05 and ϕfat2 = 1.15. With Qrmax(1,0) = 2000 and Qrmax(2,0) =
        ' 5000 this gives Qfat = 2100 + 5750 = 7850. Only column 0 of Qrmax is read here.
        Qfat = ϕfat1 * Qrmax(1, 0) + ϕfat2 * Qrmax(2, 0)

        'Valeurs caractéristiques
        Qe1 = λin * Qfat
        ' With the example above and class 4, Qe1 = 0.5 × 7850 = 3925 and Qe2 = 0.66 × 7850 ≈
        ' 5181. Both are set before any RTF is written, so the caller receives exactly the values
        ' shown in the table.
        Qe2 = λic * Qfat

        'Ecriture en RTF
        rtf.WriteStartGroup()
        rtf.NewLine()

        ' FontSize stays at 12 until it is set back to 10 below, so the heading and the blank
        ' lines after it use the larger size.
        rtf.Underline = True
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.WriteString("5 - Charges de fatigue")
        rtf.Underline = False
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()

        rtf.FontSize = 10
        rtf.WriteString("Calcul effectué suivant les dispositions de l'article 2.12 de l'EN1991-3:2006.")
        rtf.NewLine()
        rtf.WriteString("Utilisation de la méthode simplifiée exposée en §2.12.1(4)")
        rtf.NewLine()
        rtf.WriteString("La classification des actions de fatigue a été établie suivant l'annexe B de l'EN1991-3:2006 en fonction du type d'appareil de levage et de la classe de levage.")
        rtf.NewLine()
        rtf.WriteString("Les charges de fatigue indiquées ci-après découlent de l'application de la <<méthode simplifiée>> tel qu'exposée au §12.1.2(4) de l'EN1991-3.")
        rtf.NewLine()
        rtf.WriteString("Dans cette méthode, la durée de vie de la structure est calée sur 25 ans et le nombre de cycle est de 2 000 000.")
        rtf.NewLine()

        rtf.WriteEndGroup()

        rtf.WriteStartGroup()
        rtf.NewParagraph()

        ' Every row declares four cells with the same widths (4500, 900, 900, 1500), so the
        ' columns stay aligned from row to row. Changing one width means changing it in every row
        ' of this table.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Symb.")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Unité")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Classification des actions de fatigue")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The class is shown as the raw index prefixed with "S", for example S4 for S_Fatigue = 4.
        rtf.WriteString("S" + S_Fatigue.ToString())
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de dommage contrainte normale")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λin ")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The coefficients are printed with three decimals ("#0.000"), so 0.5 appears as 0.500.
        rtf.WriteString(λin.ToString("#0.000"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de dommage contrainte cisaillement")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λic ")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(λic.ToString("#0.000"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient d'impact dynamique équivalent")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ϕfat1")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(ϕfat1.ToString("#0.000"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient d'impact dynamique équivalent")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ϕfat2")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(ϕfat2.ToString("#0.000"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charge verticale maximale par galet")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Qc")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("daN")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The table prints the raw Qrmax column 0 loads, not the ϕfat-weighted ones. "#,##0"
        ' rounds to whole units and groups thousands using the current culture.
        rtf.WriteString(Qrmax(1, 0).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charge verticale maximale par galet")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Qh")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("daN")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Qrmax(2, 0).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charge de fatigue contrainte normale")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Qe1")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("daN")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Qe1 and Qe2 are rounded only for display; the unrounded values are what return to the
        ' caller.
        rtf.WriteString(Qe1.ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charge de fatigue contrainte cisaillement")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Qe2")
        rtf.EndCell()
        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("daN")
        rtf.EndCell()
        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Qe2.ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()
        ' This closes the group opened before the table, leaving the writer at the outer level for
        ' whatever the caller writes next.
        rtf.WriteEndGroup()

    End Sub
    ''' <summary>
    ''' Lappui must be non-zero because every reaction divides by it. Lappui and a must be in the
    ''' same unit. The arrays are declared (2,7), but only rows 1 and 2 and columns 1 to 7 are used.
    ''' No case sets a horizontal value for combinations 1 and 4, so those stay 0. Combinations 1
    ''' and 4 through 6 keep the default two-wheel vertical reaction.
    ''' </summary>
    Private Sub Effort_Appui(ByVal Qrmax(,) As Double, ByVal Qrmax_Acc(,) As Double, ByVal HL As Double, ByVal HT(,) As Double, ByVal HSL(,) As Double,
                             ByVal HST(,) As Double, ByVal HB1 As Double, ByVal HB2 As Double, ByVal Lappui As Double, ByVal a As Double, ByRef rtf As RtfAnsiTextWriter)

        ' Set to the larger of the two HSL row sums (columns 1 and 2). It is used only in the
        ' report text, not in the tables.
        Dim HL_Calcul As Double                       'Effort pour le calcul de la structure
        Dim Qr_Galet(2, 7) As Double                  'Effort vertical par galet
        Dim Qr_Galet_ACC(2, 7) As Double              'Effort vertical par galet (cas accidentel)
        ' Row i of this array is shown in the "Horizontal" column under support 1 of table i. Its
        ' twin HT_Comb_ELS fills the "Horizontal" column under support 2.
        Dim HT_Comb_ELU(2, 7) As Double               'Effort Horizontal transversal équivalent avec coefficient dynamique (sens des chemins de roulement)
        Dim HT_Comb_ELS(2, 7) As Double               'Effort Horizontal transversal équivalent avec coefficient dynamique (sens des chemins de roulement)
        Dim Qr_Comb_ELU(2, 7) As Double               'Effort vertical sur appui - Comb 3-1bis-3 suivant XP Norme NF P 22-311-1 - Annexe C-
        ' Shown in the "Vertical" column under support 2. Qr_Comb_ELU fills the "Vertical" column
        ' under support 1.
        Dim Qr_Comb_ACC(2, 7) As Double               'Effort vertical sur appui dans la cadre de la combinaison avec une situation Accidentelle - Annexe C-
        Dim i As Integer
        Dim j As Integer

        'Effort vertical sur appui
        For i = 1 To 7
            ' Row 2 is the unfactored load per wheel, the plain sum of the two Qrmax rows for that
            ' combination.
            Qr_Galet(2, i) = Qrmax(1, i) + Qrmax(2, i)   '"Charge de service"
            Qr_Galet_ACC(2, i) = Qrmax_Acc(1, i) + Qrmax_Acc(2, i)

            'Pont en charge et 2 galets
            Qr_Comb_ELU(2, i) = 2 * (Qr_Galet(2, i) * (Lappui - a / 2) / Lappui)
            Qr_Comb_ACC(2, i) = 2 * (Qr_Galet_ACC(2, i) * (Lappui - a / 2) / Lappui)

            ' This runs after the default assignment, so the cases below overwrite the default
            ' value for their combination.
            Select Case i
                Case 2
                    ' Combination 2 has one wheel on the support and the other at distance a. Q +
                    ' Q(Lappui − a)/Lappui equals the default formula algebraically (6, 2, 10000 →
                    ' 10000 + 6667 = 16667 again). The only real change is that it uses column 1
                    ' loads instead of column 2.
                    Qr_Comb_ELU(2, 2) = Qr_Galet(2, 1) + Qr_Galet(2, 1) * (Lappui - a) / Lappui
                    Qr_Comb_ACC(2, 2) = Qr_Galet_ACC(2, 1) + Qr_Galet_ACC(2, 1) * (Lappui - a) / Lappui
                    ' |HT|·(1 − (Lappui − a)/Lappui) reduces to |HT|·a/Lappui. For example, HT =
                    ' 1200, a = 2 and Lappui = 6 give 400. Row 1 of HT feeds the ELU array and row
                    ' 2 the ELS array. The sign of HT is dropped by Abs.
                    HT_Comb_ELU(2, 2) = Abs(HT(1, 1)) - Abs(HT(1, 1)) * (Lappui - a) / Lappui 'Effort transversal par frottement, calculé suivant force et répartition des efforts horizontaux dus aux rails
                    HT_Comb_ELS(2, 2) = Abs(HT(2, 1)) - Abs(HT(2, 1)) * (Lappui - a) / Lappui 'Effort transversal par frottement, calculé suivant force et répartition des efforts horizontaux dus aux rails
                Case 3
                    ' Combination 3 uses the same one-wheel-on-support layout as combination 2,
                    ' but with its own column 3 loads.
                    Qr_Comb_ELU(2, 3) = Qr_Galet(2, i) + Qr_Galet(2, i) * (Lappui - a) / Lappui
                    Qr_Comb_ACC(2, 3) = Qr_Galet_ACC(2, i) + Qr_Galet_ACC(2, i) * (Lappui - a) / Lappui
                    ' The horizontal values are copied from combination 2. This relies on i = 2
                    ' having been processed earlier in this ascending loop.
                    HT_Comb_ELU(2, 3) = HT_Comb_ELU(2, 2)
                    HT_Comb_ELS(2, 3) = HT_Comb_ELS(2, 2)
                Case 5
                    ' Combination 5 takes column 1 of HST directly, without any distance factor,
                    ' again row 1 for ELU and row 2 for ELS.
                    HT_Comb_ELU(2, i) = Abs(HST(1, 1))
                    HT_Comb_ELS(2, i) = Abs(HST(2, 1))
                Case 6
                    HT_Comb_ELU(2, i) = HB2
                    HT_Comb_ELS(2, i) = HB2
                Case 7
                    ' Combination 7 doubles HB2 on the ELU side and sets the ELS side to 0, where
                    ' combination 6 puts HB2 on both.
                    HT_Comb_ELU(2, i) = 2 * HB2
                    HT_Comb_ELS(2, i) = 0 'Ne possibe pas chariot rigide
                    'Idem à la case 6
                    Qr_Comb_ELU(2, i) = Qr_Comb_ELU(2, 6)
                    Qr_Comb_ACC(2, i) = Qr_Comb_ACC(2, 6)
            End Select
        Next

        'Effort horizontal longitudinal (suivant le XP : Norme NF P 22-311-1 - Appendice C-2.4 pour les combinaisons 1, 1bis et 2- avec coef. dyn.
        If HSL(1, 1) + HSL(1, 2) > HSL(2, 1) + HSL(2, 2) Then
            HL_Calcul = HSL(1, 1) + HSL(1, 2)
        Else
            HL_Calcul = HSL(2, 1) + HSL(2, 2)
        End If

        ' This repeats the first loop for row 1, with partial factors applied. It is kept separate
        ' so row 2 above stays unfactored.
        For i = 1 To 7
            ' Row 1 of Qrmax is scaled by ɣGpr and row 2 by ɣQpr before the two are added. The
            ' same geometry formulas then apply.
            Qr_Galet(1, i) = General.Aff.ɣGpr * Qrmax(1, i) + General.Aff.ɣQpr * Qrmax(2, i)
            Qr_Galet_ACC(1, i) = General.Aff.ɣGpr * Qrmax_Acc(1, i) + General.Aff.ɣQpr * Qrmax_Acc(2, i)

            'Pont en charge et 2 galets
            Qr_Comb_ELU(1, i) = 2 * (Qr_Galet(1, i) * (Lappui - a / 2) / Lappui)
            Qr_Comb_ACC(1, i) = 2 * (Qr_Galet_ACC(1, i) * (Lappui - a / 2) / Lappui)

            Select Case i
                Case 2
                    Qr_Comb_ELU(1, 2) = Qr_Galet(1, 1) + Qr_Galet(1, 1) * (Lappui - a) / Lappui
                    Qr_Comb_ACC(1, 2) = Qr_Galet_ACC(1, 1) + Qr_Galet_ACC(1, 1) * (Lappui - a) / Lappui
                    ' Every factored horizontal value is multiplied by ɣQpr only. The a/Lappui
                    ' share is the same as in row 2, so for a given HT row this value is ɣQpr
                    ' times the corresponding row 2 value.
                    HT_Comb_ELU(1, 2) = General.Aff.ɣQpr * (Abs(HT(1, 1)) - Abs(HT(1, 1)) * (Lappui - a) / Lappui)
                    HT_Comb_ELS(1, 2) = General.Aff.ɣQpr * (Abs(HT(2, 1)) - Abs(HT(2, 1)) * (Lappui - a) / Lappui)
                Case 3
                    Qr_Comb_ELU(1, 3) = Qr_Galet(1, i) + Qr_Galet(1, i) * (Lappui - a) / Lappui
                    Qr_Comb_ACC(1, 3) = Qr_Galet_ACC(1, i) + Qr_Galet_ACC(1, i) * (Lappui - a) / Lappui
                    HT_Comb_ELU(1, 3) = HT_Comb_ELU(1, 2)
                    HT_Comb_ELS(1, 3) = HT_Comb_ELS(1, 2)
                Case 5
                    HT_Comb_ELU(1, i) = General.Aff.ɣQpr * Abs(HST(1, 1))
                    HT_Comb_ELS(1, i) = General.Aff.ɣQpr * Abs(HST(2, 1))
                Case 6
                    HT_Comb_ELU(1, i) = General.Aff.ɣQpr * HB2
                    HT_Comb_ELS(1, i) = General.Aff.ɣQpr * HB2
                Case 7
                    ' The ELS side stays 0 for combination 7 even in the factored row, as in row
                    ' 2.
                    HT_Comb_ELU(1, i) = General.Aff.ɣQpr * 2 * HB2
                    HT_Comb_ELS(1, i) = 0 'Ne possibe pas chariot rigide
                    'Idem à la case 6
                    Qr_Comb_ELU(1, i) = Qr_Comb_ELU(1, 6)
                    Qr_Comb_ACC(1, i) = Qr_Comb_ACC(1, 6)
            End Select
        Next

        ' This starts section 7, the explanatory text; the tables follow in their own groups
        ' further down.
        rtf.WriteStartGroup()
        rtf.NewLine()

        rtf.Underline = True
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.WriteString("7 - Efforts sur appuis")
        rtf.Underline = False
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()

        rtf.FontSize = 10
        rtf.WriteString("Les efforts indiqués ci-après correspondent aux charges appliquées sur la structure par le pont roulant. Elles ne comprennent pas le poids propre du chemin de roulement. Ce dernier est supposé isostatique.")
        rtf.NewLine()
        ' Lappui is multiplied by 1000 and labelled mm, so it is taken to be in metres. For
        ' example, 6 prints as "6,000 mm" under a culture that uses a comma as the group
        ' separator.
        rtf.WriteString("Distance entre appuis de la poutre de roulement: " + (Lappui * 1000).ToString("#,##0") + " mm.")
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Pour obtenir l'effort maximal sur appui et sauf précision contraire ci-après, les deux galets du pont roulant sont placées de part et d'autre de l'appui et à égale distance.")
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Ces efforts sont assimilés à des forces caractéristiques mais non pondérées par les coefficients partiels, cela afin de permettre le calcul des flèches de l'ossature suivant suivant les prescriptions de la clause 7.3(1) de l'annexe nationale de l'EN1993-6.")
        rtf.NewLine()
        rtf.WriteString("Pour les combinaisons à l'ELU, il y aura lieu d'appliquer le coefficient partiel γ aux efforts indiqués ci-après suivant le tableau A1 de l'annexe nationale.")
        rtf.NewLine()
        rtf.WriteString("Les galets du pont roulant sont positionnés de part et d'autre de l'appui pour produire l'effort maximal, le chariot étant placé au plus prés de l'appui n°1.")
        rtf.NewLine()
        rtf.WriteString("Il est donné de manière concomittante l'effort sur l'appui n°2.")
        rtf.NewLine()
        rtf.WriteString("Dans la modélisation des efforts sur la structure, il faudra renseigner simultanément les forces appliquées sur l'appui n°1 et sur l'appui n°2.")
        rtf.NewLine()
        rtf.WriteString("Le pont roulant étant symétrique, les efforts sur les appuis sont symétriques. A ne pas oublier lors du renseignement de la structure support.")
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Effort horizontal suivant l'axe du chemin de roulement et par rail de roulement - Effort à reprendre par le contreventement:")
        rtf.NewLine()
        ' HL is printed as passed in and HB1 appears only in this text. HB2 appears only in
        ' combinations 6 and 7 of the tables.
        rtf.WriteString("Effort par freinage du pont - effort caractéristique avec coef. dynamique: " + HL.ToString("#,##0") + " " + "daN.")
        rtf.NewLine()
        rtf.WriteString("Effort par marche en crabe - effort caractéristique avec coef. dynamique: " + HL_Calcul.ToString("#,##0") + " " + "daN.")
        rtf.NewLine()
        rtf.WriteString("Effort de tamponnement - effort caractéristique avec coef. dynamique: " + HB1.ToString("#,##0") + " " + "daN.")
        rtf.NewLine()
        rtf.NewLine()
        ' The 1.5 and 1 quoted in these sentences are fixed text. They do not read
        ' General.Aff.ɣQpr, which the factored row actually uses.
        rtf.WriteString("Pour obtenir les efforts ELU pour le freinage du pont ou la marche en crabe, vous devez multiplier les efforts caractéristiques indiqués ci-dessus par le coefficient partiel γQ (= 1,5).")
        rtf.NewLine()
        rtf.WriteString("L'effort de tamponnement est un effort Accidentel, vous devez multiplier l'effort caractéristique indiqués ci-dessus par le coefficient partiel γQ (= 1) pour obtenir sa valeur Accidentelle.")
        rtf.NewLine()
        rtf.WriteString("La combinaison 2 est remplacée par la combinaison 1 bis pour avoir la réaction transversale maximale sous freinage du pont.")
        rtf.NewLine()

        rtf.WriteEndGroup()

        ' Pass 1 writes row 1 of the arrays under the "ELU" heading, and pass 2 writes row 2 under
        ' "ELS". Each table has its own RTF group.
        For i = 1 To 2
            rtf.WriteStartGroup()
            rtf.NewLine()
            rtf.NewParagraph()
            rtf.BeginRow(70, 70, 70, 70, 70)
            ' The 5900-wide title cell matches the label cell in the rows below. Each 2400-wide
            ' support cell spans two of the 1200-wide value cells that follow.
            rtf.DeclareCell(5900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.BeginCell(True)
            If i = 1 Then
                rtf.WriteString("Combinaisons  ELU")
            Else
                rtf.WriteString("Combinaisons  ELS")
            End If
            rtf.EndCell()
            rtf.DeclareCell(2400, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("   Appui n°1")
            rtf.EndCell()
            rtf.DeclareCell(2400, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("   Appui n°2")
            rtf.EndCell()
            rtf.EndRow()
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(5900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(" ")
            rtf.EndCell()
            rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Vertical")
            rtf.EndCell()
            rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Horizontal")
            rtf.EndCell()
            rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Vertical")
            rtf.EndCell()
            rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Horizontal")
            rtf.EndCell()
            rtf.EndRow()
            ' Combination 4 has no case of its own and falls to Case Else, which prints the
            ' generic label "4 - pont sur appui".
            For j = 1 To 7
                rtf.BeginRow(70, 70, 70, 70, 70)
                rtf.DeclareCell(5900, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
                rtf.BeginCell(True)
                Select Case j
                    Case 1
                        rtf.WriteString("1 - pont en charge/galets autour de l'appui et à égale distance" + Environment.NewLine + " / levage charge et accélération pont")
                        rtf.EndCell()
                    Case 2
                        rtf.WriteString("1bis - pont en charge/1 galet sur appui et l'autre en travée" + Environment.NewLine + " / levage charge et accélération pont")
                        rtf.EndCell()
                    Case 3
                        rtf.WriteString("3 - pont à vide/1 galet sur appui et l'autre en travée" + Environment.NewLine + " / freinage pont")
                        rtf.EndCell()
                    Case 5
                        rtf.WriteString("5 - pont en charge/sur appui / marche en crabe")
                        rtf.EndCell()
                    Case 6
                        rtf.WriteString("6 - pont en charge/sur appui / freinage chariot 50/50 ")
                        rtf.EndCell()
                    Case 7
                        rtf.WriteString("7 - pont en charge/sur appui / freinage chariot 100/0")
                        rtf.EndCell()
                    Case Else
                        rtf.WriteString(j.ToString() + " - pont sur appui")
                        rtf.EndCell()
                End Select
                rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
                rtf.BeginCell(True)
                ' The four value cells come from four different arrays: ELU vertical, ELU
                ' horizontal, ACC vertical and ELS horizontal. Each value is rounded to whole
                ' units.
                rtf.WriteString(Qr_Comb_ELU(i, j).ToString("#,##0"))
                rtf.EndCell()
                rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(HT_Comb_ELU(i, j).ToString("#,##0"))
                rtf.EndCell()
                rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(Qr_Comb_ACC(i, j).ToString("#,##0"))
                rtf.EndCell()
                rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(HT_Comb_ELS(i, j).ToString("#,##0"))
                rtf.EndCell()
                rtf.EndRow()
            Next
            ' This closes one table's group. The outer loop then opens a fresh group for the ELS
            ' table.
            rtf.WriteEndGroup()
        Next

    End Sub

End Module
