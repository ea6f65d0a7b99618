' Computes bolt checks for a bolted steel joint and writes each result, with its formula text,
' into an RTF report. It covers the reduced shear resistance of bolts under tension, the slip
' resistance of a preloaded bolt, and the joint's rotational stiffness built from per-row
' stiffness coefficients, plus tables of shear resistances and effective lengths. Each routine
' writes inside its own RTF group, opened with WriteStartGroup and closed with WriteEndGroup.
' Rigid_Assemb first calls Caracteristique_boulon for the bolt's stress area and length, then
' passes its per-row coefficients to Affichage_Coef_Rigidité. Row arrays are used from index 1 to
' the row count, and lengths are in metres, multiplied by 1000 for display in mm.
Imports To_Rtf
Imports System.Math

Partial Module EC3

    ''' <summary>
    ''' For each bolt row, adds the tension from the moment to an equal share of the axial tension,
    ''' then reduces FvRd linearly: FvRdct(i) = FvRd·(1 − Fti/(1.4·Ft3Rd)). For example, Fti =
    ''' 0.7·Ft3Rd halves FvRd. Nothing bounds the factor, so Fti above 1.4·Ft3Rd gives a negative
    ''' result. The caller must size FtRd and FvRdct to at least nbRange + 1, because they are
    ''' indexed 1..nbRange.
    ''' </summary>
    Private Sub Resistance_Cisaillement_Traction_boulon(nbRange As Integer, FtRd() As Double, Nb1 As Double, Mb1 As Double,
                                                        MjRd As Double, FvRd As Double, Ft3Rd As Double, ByRef FvRdct() As Double)

        Dim i As Integer
        ' Sized nbRange so that indices 1..nbRange are valid; index 0 is never used.
        Dim Nbti(nbRange) As Double, Fti(nbRange) As Double
        Dim Nbt As Double, Ft As Double

        ' Only a negative Nb1 counts as tension and becomes its absolute value; zero or positive
        ' Nb1 adds nothing to the rows.
        If Nb1 < 0 Then Nbt = Abs(Nb1) Else Nbt = 0

        ' The axial tension is split equally over all rows. With nbRange = 0 this Double division
        ' gives NaN or Infinity instead of throwing, and the loop below does not run.
        Ft = Nbt / nbRange

        For i = 1 To nbRange
            ' The moment's tension in row i is Mb1 scaled by that row's share FtRd(i)/MjRd, so
            ' rows with a higher tension resistance take more of the moment.
            Nbti(i) = Mb1 * FtRd(i) / MjRd
            Fti(i) = Nbti(i) + Ft
            FvRdct(i) = FvRd * (1 - (Fti(i) / (1.4 * Ft3Rd)))
        Next i


    End Sub

    ''' <summary>
    ''' Writes one header row and then one row per bolt row. FvRd, FbcRd and FbpRd are single values
    ''' repeated on every line, while the last three columns come from the per-row arrays. The
    ''' column taken from FviRd is headed "FvjRd".
    ''' </summary>
    Private Sub Affichage_tableau_Effort_Tranchant(nbRange As Integer, FvRd As Double, FbcRd As Double, FbpRd As Double,
                                         FvRdct() As Double, FvRdtr() As Double, FviRd() As Double,
                                         ByRef rtf As RtfAnsiTextWriter)

        Dim j As Integer, i As Integer


        rtf.WriteStartGroup()

        rtf.FontSize = 12
        rtf.FontSize = 9
        rtf.NewParagraph()
        rtf.Bold = True

        rtf.BeginRow(70, 70, 70, 70, 70)

        ' The first column is 500 wide and the value columns are 1200. The body rows below declare
        ' the same widths, so header and data cells line up; change both together.
        rtf.DeclareCell(500,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        Call rtf.BeginCell(True)
        rtf.WriteString("Nr")
        Call rtf.EndCell()

        ' The Select inside the loop gives the six value-column headers in the same order as the
        ' cells written for each row below.
        For j = 1 To 6

            rtf.DeclareCell(1200,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)

            Select Case j
                Case 1
                    rtf.WriteString("FvRd")
                Case 2
                    rtf.WriteString("FbcRd")
                Case 3
                    rtf.WriteString("FbpRd")
                Case 4
                    rtf.WriteString("FvRdct")
                Case 5
                    rtf.WriteString("FvRdtr")
                Case 6
                    rtf.WriteString("FvjRd")
            End Select

            Call rtf.EndCell()
        Next j

        rtf.Bold = False
        rtf.EndRow()


        For i = 1 To nbRange

            rtf.BeginRow(70, 70, 70, 70, 70)

            rtf.DeclareCell(500,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            ' Bold is switched on only around the row number and reset before the value cells.
            rtf.Bold = True
            Call rtf.BeginCell(True)
            rtf.WriteString(i.ToString)
            rtf.Bold = False

            Call rtf.EndCell()

            rtf.DeclareCell(1200,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)

            ' "#,##0.0" gives one decimal with group separators. Separators follow the current
            ' culture.
            rtf.WriteString(FvRd.ToString("#,##0.0"))
            Call rtf.EndCell()

            rtf.DeclareCell(1200,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString(FbcRd.ToString("#,##0.0"))
            Call rtf.EndCell()

            rtf.DeclareCell(1200,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString(FbpRd.ToString("#,##0.0"))
            Call rtf.EndCell()

            rtf.DeclareCell(1200,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString(FvRdct(i).ToString("#,##0.0"))
            Call rtf.EndCell()

            rtf.DeclareCell(1200,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString(FvRdtr(i).ToString("#,##0.0"))
            Call rtf.EndCell()

            rtf.DeclareCell(1200,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString(FviRd(i).ToString("#,##0.0"))
            Call rtf.EndCell()

            rtf.EndRow()
        Next i

        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Derives the preload Fpc from the bolt class and diameter, then the slip resistance FsRd =
    ''' ks·n·µ·Fpc/γm3. When FtEd is negative the preload is first reduced by tension. FsRd is
    ''' returned by reference, and the friction category, coefficients and formula are written to
    ''' the report.
    ''' </summary>
    Private Sub Resist_Gliss(Classe As Double, diam As Double, nbRange As Integer, Ks As Double, µ As Double, γm3 As Double,
                             FtEd As Double, ByRef FsRd As Double, rtf As RtfAnsiTextWriter)


        Dim As_p As Double, Ft1 As Double, fub As Integer, n As Integer
        Dim Fpc As Double

        rtf.WriteStartGroup()

        rtf.FontSize = 12
        rtf.FontSize = 9

        ' n is fixed at 1 friction plane, as the report text states below.
        n = 1

        ' Exact Double matches only: any class other than 8.8 or 10.9 leaves fub at 0, which makes
        ' Fpc and FsRd zero.
        Select Case Classe

            Case 8.8
                fub = 800

            Case 10.9
                fub = 1000

        End Select


        ' Diameter in metres is turned to mm and matched exactly against the listed sizes. Any
        ' other diameter leaves As_p at 0, so Fpc is 0.
        Select Case diam * 1000
            Case 12
                As_p = 0.0000843

            Case 14
                As_p = 0.000115

            Case 16
                As_p = 0.000157

            Case 18
                As_p = 0.000192

            Case 20
                As_p = 0.000245

            Case 22
                As_p = 0.000303

            Case 24
                As_p = 0.000353

            Case 27
                As_p = 0.000459

            Case 30
                As_p = 0.000561
        End Select

        ' As_p is in m² and fub in N/mm². The factor 100000 turns m² into mm² (×1e6) and N into
        ' daN (÷10). For an M20 bolt of class 10.9: 0.7·0.000245·1000·100000 = 17150 daN.
        Fpc = 0.7 * As_p * fub * 100000

        ' This only writes the category label. A µ value not listed prints nothing here but is
        ' still used in FsRd.
        Select Case µ
            Case 0.5
                rtf.WriteString(" µ = 0.5 surface de frottement de catégorie A")
                rtf.NewLine()
            Case 0.4
                rtf.WriteString(" µ = 0.4 surface de frottement de catégorie B")
                rtf.NewLine()
            Case 0.3
                rtf.WriteString(" µ = 0.3 surface de frottement de catégorie C")
                rtf.NewLine()
            Case 0.2
                rtf.WriteString(" µ = 0.2 surface de frottement de catégorie D")
                rtf.NewLine()
        End Select

        rtf.WriteString(" ks = " + Ks.ToString("#0.00") + " coefficient fonction des percements")
        rtf.NewLine()
        rtf.WriteString(" n = 1" + " car 1 seul plan de glissement, la semelle du poteau ne comporte pas pas de renfort")
        rtf.NewLine()
        rtf.WriteString("Fpc = " + Fpc.ToString("#,##0.00") + " daN.Résistance de calcul au glissement d'un boulon précontraint:  ")
        rtf.NewLine()

        ' FtEd is treated as tension when negative. It is shared over nbRange·2 bolts, so Ft1 is
        ' negative and Fpc + 0.8·Ft1 lowers the preload. Example: FtEd = −4000 with 2 rows gives
        ' Ft1 = −1000, so Fpc drops by 800 daN.
        If FtEd < 0 Then
            Ft1 = FtEd / (nbRange * 2)
            FsRd = Ks * n * µ * (Fpc + (0.8 * Ft1)) / γm3
            rtf.WriteString("FsRd = ks * n * µ * (Fpc-0,8FtEd) / γm3 avec prise en compte de l'effort de traction")
            rtf.NewLine()
            ' The ELU/ELS wording depends on an exact comparison of γm3 with 1.1. Any other value
            ' is reported as ELS.
            If γm3 = 1.1 Then
                rtf.WriteString("γm3 et FtEd sont pris à leurs valeurs ELU.")
                rtf.NewLine()
            Else
                rtf.WriteString("γm3 et FtEd sont pris à leurs valeurs ELS.")
                rtf.NewLine()
            End If
        Else
            FsRd = Ks * n * µ * Fpc / γm3
            rtf.WriteString("FsRd = ks * n * µ * Fpc / γm3")
            rtf.NewLine()
        End If
        rtf.WriteString("FsRd = " + FsRd.ToString("#,##0.00") + " daN. Résistance au glissement d'un boulon.")
        rtf.NewLine()

        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Computes the initial and final rotational stiffness of the joint, Sjini and Sj, and returns
    ''' them by reference. Per row, each stiffness coefficient uses the smallest effective length.
    ''' The coefficients are combined in series with the bolt coefficient k10, then reduced to an
    ''' equivalent lever arm Zeq and stiffness Keq. For Assemblage below 10, the shear and
    ''' compression terms of the column web, k1 and K2, are added as further springs in series.
    ''' </summary>
    Private Sub Rigid_Assemb(Assemblage As Integer, debord As Boolean, MjEd As Double, MjRd As Double, Raide As Boolean, β As Double,
                             Avc As Double, tfc As Double, twc As Double, dc As Double, beffcwc As Double, nbrange As Integer,
                             mc As Double, mp As Double, mx As Double, hr() As Double, hpG As Double, hpD As Double, tp As Double,
                             Diam As Double, leffncC() As Double, leffcpC() As Double, leffncgC() As Double, leffcpgC() As Double,
                             leffncP() As Double, leffcpP() As Double, leffncgP() As Double, leffcpgP() As Double,
                             ByRef Sj As Double, ByRef Sjini As Double, ByRef rtf As RtfAnsiTextWriter)

        Dim i As Integer, Zeq As Double
        Dim ki10 As Double, kip6(nbrange) As Double, kip5(nbrange) As Double
        Dim kip4(nbrange) As Double, kip3(nbrange) As Double, kieff(nbrange) As Double
        Dim leffcpGN As Double, leffcpPN As Double, leffcpG As Double, leffP As Double, Ars As Double
        Dim Keq As Double, K2 As Double, k1 As Double, Lb As Double
        Dim SK5 As Double, SK10 As Double, µ As Double
        ' Elastic modulus in N/mm², used with lengths in metres. The results are multiplied by
        ' 1000 before they are printed in kN.m/Rad.
        Const E = 210000


        rtf.WriteStartGroup()

        rtf.FontSize = 12
        rtf.FontSize = 9
        rtf.WriteString("Calcul des coefficients")
        rtf.NewLine()
        rtf.WriteEndGroup()

        ' Must run before ki10, because it supplies Ars and Lb by reference. For an unlisted
        ' diameter Ars stays 0, and so does k10.
        Call Caracteristique_boulon(Diam, tfc, tp, Ars, Lb, rtf)

        rtf.WriteStartGroup()

        rtf.FontSize = 12
        rtf.FontSize = 9

        ki10 = 1.6 * Ars / Lb
        rtf.WriteString("K10 = " + (ki10 * 1000).ToString("#0.00") + " mm - coefficient pour boulon tendu")
        rtf.NewLine()

        If Assemblage = 10 Then
            rtf.WriteString("Keff(i) = 1 / (  1 / k5(i) + 1 / k10) pour la rangée i.")
            rtf.NewLine()
        Else
            rtf.WriteString("Keff(i) = 1 / (1 / k3(i) + 1 / k4(i) + 1 / k5(i) + 1 / k10) pour la rangée i.")
            rtf.NewLine()
        End If
        rtf.WriteString("Toutes les valeurs numériques du tableau sont exprimées en mm.")
        rtf.NewLine()

        ' Values above 10 match no Case. SK5 and SK10 then stay 0, and Zeq below becomes NaN.
        Select Case Assemblage
            Case Is < 10

                For i = 1 To nbrange
                    ' Each effective length is the minimum of the individual and group values for
                    ' the two patterns. On the column side that length feeds both the web term
                    ' kip6 and the flange term kip5.
                    leffcpG = Min(leffncC(i), leffcpC(i))
                    leffcpGN = Min(leffncgC(i), leffcpgC(i))

                    leffcpGN = Min(leffcpG, leffcpGN)
                    kip6(i) = 0.7 * leffcpGN * twc / dc
                    kip5(i) = 0.9 * leffcpGN * tfc ^ 3 / mc ^ 3

                    leffP = Min(leffncP(i), leffcpP(i))
                    leffcpPN = Min(leffncgP(i), leffcpgP(i))

                    leffP = Min(leffcpPN, leffP)

                    ' On the first row of a joint with debord, the plate term uses mx instead of
                    ' mp.
                    If i = 1 And debord Then
                        kip4(i) = 0.9 * leffP * tp ^ 3 / mx ^ 3
                    Else
                        kip4(i) = 0.9 * leffP * tp ^ 3 / mp ^ 3
                    End If

                Next i

                SK5 = 0
                SK10 = 0

                For i = 1 To nbrange
                    ' Springs in series: Keff is the reciprocal of the summed flexibilities. Any
                    ' coefficient of 0 makes its reciprocal infinite, so Keff becomes 0.
                    kieff(i) = 1 / (1 / kip6(i) + 1 / kip5(i) + 1 / kip4(i) + 1 / ki10)
                    ' SK5 = Σ k·h and SK10 = Σ k·h², accumulated for Zeq and Keq below.
                    SK5 += kieff(i) * hr(i)
                    SK10 += kieff(i) * hr(i) ^ 2
                Next

            ' Here only the plate term and the bolt term are combined. kip6 and kip5 stay 0, and
            ' they are passed to the table that way.
            Case 10

                For i = 1 To nbrange

                    leffP = Min(leffncP(i), leffcpP(i))
                    leffcpPN = Min(leffncgP(i), leffcpgP(i))

                    leffP = Min(leffcpPN, leffP)

                    If i = 1 And debord Then
                        kip4(i) = 0.9 * leffP * tp ^ 3 / (mx ^ 3)
                    Else
                        kip4(i) = 0.9 * leffP * tp ^ 3 / (mp ^ 3)
                    End If

                Next
                SK5 = 0
                SK10 = 0

                For i = 1 To nbrange
                    kieff(i) = 1 / (1 / kip4(i) + 1 / ki10)
                    SK5 += kieff(i) * hr(i)
                    SK10 += kieff(i) * hr(i) ^ 2
                Next

        End Select

        rtf.WriteEndGroup()

        Call Affichage_Coef_Rigidité(nbrange, hr, kip6, kip5, kip4, ki10, kieff, rtf)

        rtf.WriteStartGroup()

        rtf.FontSize = 12
        rtf.FontSize = 9

        ' Zeq = Σk·h² / Σk·h and Keq = Σk·h / Zeq. Example: rows (k = 2, h = 0.4) and (k = 1, h =
        ' 0.2) give SK5 = 1.0 and SK10 = 0.36, so Zeq = 0.36 and Keq ≈ 2.78.
        Zeq = SK10 / SK5

        Keq = SK5 / Zeq
        rtf.WriteString("Zeq = " + (Zeq * 1000).ToString("#") + " mm - bras de levier équivalent")
        rtf.NewLine()
        rtf.WriteString("Keq = " + (Keq * 1000).ToString("#0.00") + " mm - coefficient de rigidité équivalent du système de boulon")
        rtf.NewLine()

        If Assemblage < 10 Then
            ' And binds tighter than Or, so this reads Assemblage = 1 Or Assemblage = 2 Or
            ' (Assemblage = 3 And hpD = hpG).
            If Assemblage = 1 Or Assemblage = 2 Or Assemblage = 3 And hpD = hpG Then
                k1 = 0.38 * Avc / (Zeq * β)
                rtf.WriteString("K1 = " + (k1 * 1000).ToString("#0.00") + " mm - coefficient de rigidité du panneau d'âme du poteau en cisaillement")
                rtf.NewLine()
            Else
                ' 1e100 stands for an infinite stiffness: its flexibility 1/k1 is about zero in
                ' the sum below.
                k1 = 1.0E+100
                rtf.WriteString("K1 = Infini  - coefficient de rigidité du panneau d'âme du poteau en cisaillement")
                rtf.NewLine()
            End If

            ' A stiffened column web (Raide) gets an infinite compression stiffness, using the
            ' same 1e100 device as k1.
            If Raide Then
                K2 = 1.0E+100
                rtf.WriteString("K2 = Infini  - coefficient de rigidité du panneau d'âme du poteau en compression")
                rtf.NewLine()
            Else
                K2 = 0.7 * beffcwc * twc / dc
                rtf.WriteString("K2 = " + (K2 * 1000).ToString("#0.00") + " mm - coefficient de rigidité du panneau d'âme du poteau en compression")
                rtf.NewLine()
            End If
        End If

        ' µ is 1 up to MjEd = 2/3·MjRd, then (1.5·MjEd/MjRd)^2.7. Above MjRd it is held at 1.5^2.7
        ' ≈ 2.988, the value at a ratio of 1. Example: a ratio of 0.8 gives 1.2^2.7 ≈ 1.64.
        If MjEd <= 2 * MjRd / 3 Then
            µ = 1
        ElseIf MjEd <= MjRd Then
            µ = (1.5 * MjEd / MjRd) ^ 2.7
        Else
            µ = 2.988452789872502
        End If

        ' For Assemblage = 10 only the bolt system's flexibility 1/Keq counts. Otherwise 1/k1 and
        ' 1/K2 are added, and those two values are only set when Assemblage is below 10.
        If Assemblage = 10 Then
            Sj = E * Zeq ^ 2 / (µ * (1 / Keq))
            Sjini = E * Zeq ^ 2 / (1 / Keq)
        Else
            Sj = E * Zeq ^ 2 / (µ * (1 / k1 + 1 / K2 + 1 / Keq))
            Sjini = E * Zeq ^ 2 / (1 / k1 + 1 / K2 + 1 / Keq)
        End If

        ' Both stiffnesses are scaled by 1000 after the formulas, so the value returned by
        ' reference is the one printed with the kN.m/Rad unit.
        Sjini = Sjini * 1000
        Sj = Sj * 1000

        rtf.WriteString("Sj,ini = " + Sjini.ToString("#,##0.00") + " kN.m/Rad - Rigidité initale en rotation de l'assemblage.")
        rtf.NewLine()
        rtf.WriteString("µ = " + µ.ToString("#,##0.00") + " - coefficient de rigidité de l'assemblage.")
        rtf.NewLine()
        rtf.WriteString("Sj = Sj,ini/µ = " + Sj.ToString("#,##0.00") + " kN.m/Rad - Rigidité finale en rotation de l'assemblage.")
        rtf.NewLine()

        ' The 0.66 cut-off sits just under the 2/3 used for µ. For a ratio between the two, µ is
        ' 1, so the "final" value printed equals Sjini.
        If MjEd / MjRd > 0.66 Then
            rtf.WriteString("Valeur du rapport Moment Solllicitant/Moment Résistant de l'assemblage = " + (MjEd / MjRd).ToString("#.000") + " > 2/3, la rigidité retenue en rotation de l'assemblage est égale à la rigidité finale = " + Sj.ToString("#,##0.00") + " kN.m/Rad.")
            rtf.NewLine()
        Else
            rtf.WriteString("Valeur du rapport Moment Solllicitant/Moment Résistant de l'assemblage = " + (MjEd / MjRd).ToString("#.000") + " < 2/3, la rigidité retenue en rotation de l'assemblage est égale à la valeur de la rigidité initale Sjini soit " + Sjini.ToString("#,##0.00") + " kN.m/Rad.")
            rtf.NewLine()
        End If
        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Looks up, for the bolt diameter, the stress area and the nut, head and washer dimensions,
    ''' then computes the bolt length Lb used by the bolt coefficient. Ars and Lb are returned by
    ''' reference in metres.
    ''' </summary>
    Private Sub Caracteristique_boulon(diam As Double, tfc As Double, tep As Double, ByRef Ars As Double, ByRef Lb As Double,
                                       ByRef rtf As RtfAnsiTextWriter)

        Dim H_ecrou As Double, H_tete As Double, ep_ronde As Double

        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 9

        ' Exact match on the diameter in mm. An unlisted size leaves every value at 0, so Lb
        ' reduces to tep + tfc and Ars is 0.
        Select Case diam * 1000
            Case 12
                Ars = 0.0000843
                H_ecrou = 11.0E-3
                H_tete = 8.0E-3
                ep_ronde = 3.0E-3
            Case 14
                Ars = 0.000115
                H_ecrou = 13.0E-3
                H_tete = 9.0E-3
                ep_ronde = 3.0E-3
            Case 16
                Ars = 0.000157
                H_ecrou = 16.0E-3
                H_tete = 12.0E-3
                ep_ronde = 4.0E-3
            Case 18
                Ars = 0.000192
                H_ecrou = 16.0E-3
                H_tete = 12.0E-3
                ep_ronde = 4.0E-3
            Case 20
                Ars = 0.000245
                H_ecrou = 18.0E-3
                H_tete = 13.0E-3
                ep_ronde = 4.0E-3
            Case 22
                Ars = 0.000303
                H_ecrou = 20.0E-3
                H_tete = 14.0E-3
                ep_ronde = 4.0E-3
            Case 24
                Ars = 0.000353
                H_ecrou = 22.0E-3
                H_tete = 15.0E-3
                ep_ronde = 4.0E-3
            Case 27
                Ars = 0.000459
                H_ecrou = 24.0E-3
                H_tete = 17.0E-3
                ep_ronde = 5.0E-3
            Case 30
                Ars = 0.000561
                H_ecrou = 27.0E-3
                H_tete = 19.0E-3
                ep_ronde = 5.0E-3
        End Select
        rtf.WriteString("Hauteur tête du boulon: " + (H_tete * 1000).ToString("#") + " mm; hauteur de l'écrou = " + (H_ecrou * 1000).ToString("#") + " mm; épaisseur rondelle = " + (ep_ronde * 1000).ToString("#") + " mm.")
        rtf.NewLine()

        rtf.WriteString("Montage boulon avec 2 rondelles")
        rtf.NewLine()
        ' Lb is the clamped thicknesses tep and tfc, plus two washers, plus half the nut and half
        ' the head heights. Example for M20 with tep = 0.02 and tfc = 0.015: 0.0155 + 0.035 +
        ' 0.008 = 0.0585, shown as 58.50 mm.
        Lb = (H_ecrou + H_tete) / 2 + tep + tfc + 2 * ep_ronde
        rtf.WriteString("Lb = " + (Lb * 1000).ToString("#.00") + " mm - Longueur utile du boulon")
        rtf.NewLine()

        rtf.WriteEndGroup()
    End Sub

    ''' <summary>
    ''' Writes a 14-column table of geometry and effective lengths per bolt row. m, mx, e and ex are
    ''' single values repeated on each line, while p and the lengths come from the row arrays. Leff1
    ''' is the smaller of the two individual lengths and Leff2 is the non-circular length. Leff1g
    ''' and Leff2g do the same with the group lengths.
    ''' </summary>
    Private Sub Affichage_Longueur_Efficace(Affichage As Integer, debord As Boolean, nbRange As Integer, m As Double, mx As Double,
                                            e As Double, ex As Double, P() As Double, leffcp() As Double, leffnc() As Double, leffcpg() As Double,
                                            leffncg() As Double, ByRef rtf As RtfAnsiTextWriter)

        Dim i As Integer, j As Integer

        Dim Mini As Double

        rtf.WriteStartGroup()
        rtf.NewParagraph()

        rtf.FontSize = 8
        rtf.Bold = True

        rtf.BeginRow(70, 70, 70, 70, 70)

        ' The row-number column is 400 wide and the 13 value columns are 700 wide. Header and body
        ' use the same widths so the columns stay aligned.
        rtf.DeclareCell(400,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
        Call rtf.BeginCell(True)
        rtf.WriteString("Nr")
        Call rtf.EndCell()

        For j = 1 To 13

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)

            Select Case j
                Case 1
                    rtf.WriteString("m")
                Case 2
                    rtf.WriteString("mx")
                Case 3
                    rtf.WriteString("e")
                Case 4
                    rtf.WriteString("ex")
                Case 5
                    rtf.WriteString("p")
                Case 6
                    rtf.WriteString("LefCp")
                Case 7
                    rtf.WriteString("LefNc")
                Case 8
                    rtf.WriteString("Leff1")
                Case 9
                    rtf.WriteString("Leff2")
                Case 10
                    rtf.WriteString("LefCpg")
                Case 11
                    rtf.WriteString("LefNcg")
                Case 12
                    rtf.WriteString("Leff1g")
                Case 13
                    rtf.WriteString("Leff2g")
            End Select

            Call rtf.EndCell()
        Next j

        rtf.Bold = False
        rtf.EndRow()

        For i = 1 To nbRange

            rtf.BeginRow(70, 70, 70, 70, 70)

            rtf.DeclareCell(400,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            rtf.Bold = True
            Call rtf.BeginCell(True)
            rtf.WriteString(i.ToString)
            rtf.Bold = False

            Call rtf.EndCell()

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)

            ' "#" rounds to a whole number of mm. A value that rounds to 0 prints as an empty
            ' cell, not as "0".
            rtf.WriteString((m * 1000).ToString("#"))
            Call rtf.EndCell()

            ' mx is shown only when Affichage is not 1 and debord is set; otherwise the cell shows
            ' a dash.
            If Affichage = 1 Or Not debord Then
                rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
                Call rtf.BeginCell(True)
                rtf.WriteString(" - ")
                Call rtf.EndCell()
            Else
                rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
                Call rtf.BeginCell(True)
                rtf.WriteString((mx * 1000).ToString("#"))
                Call rtf.EndCell()
            End If

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((e * 1000).ToString("#"))
            Call rtf.EndCell()

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            ' An ex above 1000 is printed as a dash instead of its mm value.
            If ex > 1000 Then
                rtf.WriteString(" - ")
                Call rtf.EndCell()
            Else
                rtf.WriteString((ex * 1000).ToString("#"))
                Call rtf.EndCell()
            End If

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((P(i) * 1000).ToString("#"))
            Call rtf.EndCell()

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((leffcp(i) * 1000).ToString("#"))
            Call rtf.EndCell()

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((leffnc(i) * 1000).ToString("#"))
            Call rtf.EndCell()


            ' Same result as Min(leffcp, leffnc). On a tie, leffnc is the one taken.
            If leffcp(i) < leffnc(i) Then
                Mini = leffcp(i)
            Else
                Mini = leffnc(i)
            End If

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((Mini * 1000).ToString("#"))
            Call rtf.EndCell()

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((leffnc(i) * 1000).ToString("#"))
            Call rtf.EndCell()

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((leffcpg(i) * 1000).ToString("#"))
            Call rtf.EndCell()

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((leffncg(i) * 1000).ToString("#"))
            Call rtf.EndCell()

            ' The group counterpart of the minimum above, shown in the Leff1g column.
            If leffcpg(i) < leffncg(i) Then
                Mini = leffcpg(i)
            Else
                Mini = leffncg(i)
            End If

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((Mini * 1000).ToString("#"))
            Call rtf.EndCell()

            rtf.DeclareCell(700,, RtfAnsiTextWriter.VerticalAlign.Center, 10, 10, 10, 10)
            Call rtf.BeginCell(True)
            rtf.WriteString((leffncg(i) * 1000).ToString("#"))
            Call rtf.EndCell()

            rtf.EndRow()
        Next i

        rtf.WriteEndGroup()

    End Sub

End Module
