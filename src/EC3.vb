' Writes lateral-torsional buckling checks for a member into an RTF report as four-column tables,
' using a shared writer passed ByRef to every routine. Deversement_λLT_MbRd derives the reduced
' slenderness from Wy, fy and Mcr. It reduces that to χLT and then to χLTmod with the Kc
' correction, and computes MbRd. Tableau_Deversement_λLT_MbRd prints MbRd, compares it with MEd,
' and pushes warnings onto General.Aff.msg_Avertiss when the ratio reaches 1. Ifz_λLT0 returns the
' compression-flange inertia, area and λLT0 through ByRef arguments, and
' Longueur_Deversement_Barre_avec_PointsdeMaintien turns such values into the maximum spacing Lc
' between lateral restraints. Each writing routine opens and closes its own RTF group, so the
' writer is left balanced after each call.
Partial Module EC3
    'Calcul au deversement, formules 6.56 et 6.57 - P.247 référence AT2
    Private Sub Tableau_Mcr_Barre(lc As Double, C1 As Double, C2 As Double, Zg As Double, Mcr As Double, Modele_Deversement As Integer, ψ As Double, µ As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' Prints the inputs and result of the Mcr calculation without computing anything: each row
        ' holds a symbol, the value as passed, a unit and a French description.
        With rtf
            ' Each table starts in its own RTF group and paragraph, so the font size set inside it
            ' is scoped to the group and does not carry into later text.
            .WriteStartGroup()
            .NewParagraph()
            .FontSize = 12
            .FontSize = 8
            ' Every row repeats the same four DeclareCell widths (1200, 1200, 1000, 3500) before
            ' its cells, so the columns line up. A width change has to be made on every row of the
            ' table.
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Lc") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' Lengths, C1, C2 and Zg use three decimals, while ψ and µ below use two.
            .BeginCell(True) : .WriteString(lc.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("m") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Longueur de déversement du profilé") : .EndCell()
            .EndRow()

            ' Only model 2 adds the ψ and µ rows. Any other value of Modele_Deversement gives the
            ' five base rows Lc, C1, C2, Zg and Mcr.
            If Modele_Deversement = 2 Then
                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True) : .WriteString(" ψ ") : .EndCell()
                .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True) : .WriteString(ψ.ToString("#0.00")) : .EndCell()
                .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                ' Dimensionless quantities get an empty unit cell so that every row still has four
                ' cells.
                .BeginCell(True) : .WriteString("") : .EndCell()
                .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True) : .WriteString("coefficient ψ pour calcul C1 et C2") : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True) : .WriteString(" µ ") : .EndCell()
                .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True) : .WriteString(µ.ToString("#0.00")) : .EndCell()
                .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True) : .WriteString("") : .EndCell()
                .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True) : .WriteString("coefficient µ pour calcul C1 et C2") : .EndCell()
                .EndRow()
            End If

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("C1") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(C1.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("coefficient C1 pour calcul Mcr") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("C2") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(C2.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("coefficient C2 pour calcul Mcr") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Zg") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(Zg.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("dist. de la charge au centre de cisaillement, <0 si stabilisante") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Mcr") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' Mcr alone uses a thousands separator. ToString is given no format provider, so the
            ' separator and decimal mark follow the current culture.
            .BeginCell(True) : .WriteString(Mcr.ToString("#,##0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("KN.m") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("moment critique de déversement") : .EndCell()
            .EndRow()
            ' Closes the group opened at the top of the routine; the start and end calls must stay
            ' paired.
            .WriteEndGroup()
        End With

    End Sub
    'Calcul suivant 5.3 section 6.3.2.1(1) et (3) définition de MbRd
    Private Sub Deversement_λLT_MbRd(Wy As Double, fy As Double, b As Double, h As Double, MEd As Double, Kc As Double, Mcr As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        ' Mcr must be positive: zero makes λLT infinite, and a negative value gives NaN, which
        ' fails the λLT <= λLT0 test and goes to the Else branch. Example: Wy = 500, fy = 235 and
        ' Mcr = 200 give 117.5/200 = 0.5875, so λLT ≈ 0.766.
        Dim λLT As Double = Math.Sqrt(Wy * 0.001 * fy / Mcr)
        Dim XLT As Double
        Dim αLT As Double
        Dim φLT As Double
        Dim χLT As Double
        Dim λLT0 As Double
        ' β is fixed at 1 below, so β·λLT² in the formulas is simply λLT².
        Dim β As Double
        Dim f As Double

        'Calcul λLT
        λLT0 = 0.2 + 0.1 * b / h
        β = 1

        ' f falls as slenderness and the b/h ratio grow. With b = 100, h = 200 and λLT² = 0.5875,
        ' f = 0.4 − 0.0588 ≈ 0.341. It would turn negative once λLT² > 2h/b, hence the clamp to 0.
        f = 0.4 - 0.2 * b * λLT ^ 2 / h
        'limitation à 0
        If f < 0 Then
            f = 0
        End If
        αLT = 1

        ' At or below the plateau (0.25 for b = 100, h = 200), only one sentence goes to the
        ' report. No table is written, MbRd is not computed, MEd is not compared and no warning is
        ' raised.
        If λLT <= λLT0 Then
            χLT = 1
            With rtf
                .WriteStartGroup()
                .FontSize = 12
                .FontSize = 10
                .WriteString("λLT = " & λLT.ToString("#0.00") & " <= λLT0 = " & λLT0.ToString("#0.00") & " : aucun risque de déversement suivant §6.3.2.2(3)") : .NewLine()
                .WriteEndGroup()
            End With
        Else
            φLT = 0.5 * (1 + f * (λLT - λLT0) + β * λLT ^ 2)
            ' Because f ≥ 0 and λLT > λLT0 here, φLT ≥ (1 + λLT²)/2 ≥ λLT, so the square-root
            ' argument is never negative. In the example, φLT = 0.5·(1 + 0.341·0.516 + 0.5875) ≈
            ' 0.882 and XLT = 1/(0.882 + √0.190) ≈ 0.759.
            XLT = 1 / (φLT + Math.Sqrt(φLT ^ 2 - β * λLT ^ 2))


            ' The 1/λLT² cap only binds when λLT is above 1. At λLT = 0.766 the cap is 1.70, so
            ' XLT is kept.
            If XLT > 1 / (λLT ^ 2) Then
                XLT = 1 / (λLT ^ 2)
            End If


            ' Bounds the reduction so that the resistance never exceeds Wy·fy/ɣm1.
            If XLT > 1 Then
                XLT = 1
            End If

            '6.3.2.2-6.56 du §6.3.2.3 - Ajout du Facteur de correction Kc
            Dim ƒ As Double = 1 - 0.5 * (1 - Kc) * (1 - 2 * (λLT - 0.8) ^ 2)
            ' With Kc below 1, the factor exceeds 1 once the bracket turns negative, that is when
            ' |λLT − 0.8| > 0.707. The cap then stops the division below from lowering XLT. With
            ' Kc = 0.94 and λLT = 0.766, ƒ ≈ 0.970.
            If ƒ > 1 Then
                ƒ = 1
            End If
            'Calcul du coefficient χLTmod des MbRD de 6.3.2.3
            Dim XLTmod = XLT / ƒ

            ' Dividing by an ƒ below 1 raises the coefficient (0.759/0.970 ≈ 0.782), so both caps
            ' are applied again.
            If XLTmod > 1 / (λLT ^ 2) Then
                XLTmod = 1 / (λLT ^ 2)
            End If

            If XLTmod > 1 Then
                XLTmod = 1
            End If

            ' MbRd = XLTmod·Wy·fy/ɣm1/1000. In the example, with ɣm1 taken as 1.0, this is
            ' 0.782·117 500/1000 ≈ 91.9. MbRd stays local to this routine. MEd is divided by 100
            ' before being handed on, and that scaled value is both printed and used in the ratio.
            Dim MbRd As Double = XLTmod * Wy * fy / General.Steel.ɣm1 / 1000

            'affichage du tableau
            Tableau_Deversement_λLT_MbRd(λLT, λLT0, f, β, Kc, XLT, ƒ, XLTmod, MbRd, MEd / 100, rtf)

        End If

    End Sub

    ''' <summary>
    ''' Prints the buckling parameters, MbRd and MEd, then the ratio |MEd/MbRd| with a verdict
    ''' sentence. MEd is declared ByRef but is not modified here.
    ''' </summary>
    Private Sub Tableau_Deversement_λLT_MbRd(λLT As Double, λLT0 As Double, αLT As Double, β As Double, kc As Double, χLT As Double, f As Double, χLTmod As Double, MbRd As Double, ByRef MEd As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        With rtf
            .WriteStartGroup()
            .NewParagraph()
            .FontSize = 12
            .FontSize = 8
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" λLT") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(λLT.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("élancement réduit de déversement") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" λLT0") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(λLT0.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" ") : .EndCell()
            .EndRow()


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" αLT") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(αLT.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("facteur d'imperfection") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" β") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(β.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" ") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Kc") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(kc.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("facteur de correction") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" χLT") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(χLT.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Coefficient de déversement") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" f") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(f.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("modificateur pour coef de déversement ") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(" χLTmod") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(χLTmod.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Coefficient de déversement modifié") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("MbRd") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(MbRd.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("kN.m") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Moment résistant de calcul au déversement (§6.3.2.1(3)") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("MEd") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' MEd is shown with a thousands separator and two decimals, unlike the three-decimal
            ' rows above.
            .BeginCell(True) : .WriteString(MEd.ToString("#,##0.00")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("kN.m") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Moment flechissant agissant (§6.3.2.1(1)") : .EndCell()
            .EndRow()


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("MEd/Mbrd") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' Math.Abs makes the check independent of the sign of MEd. If MbRd is zero, the
            ' division gives infinity, or NaN when MEd is also zero; both fail the < 1 test below
            ' and take the warning branch.
            .BeginCell(True) : .WriteString(Math.Abs(MEd / MbRd).ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            Dim phrase As String
            ' A ratio of exactly 1 counts as a risk. For example, MEd = 45 against MbRd = 91.9
            ' gives 0.490 and the no-risk sentence.
            If Math.Abs(MEd / MbRd) < 1 Then
                phrase = "< 1 - l'élément ne présente pas de risque de déversement"
            Else
                phrase = Math.Abs(MEd / MbRd).ToString("#0.000") & " > 1 - l'élément présente un risque de déversement - Modifiez le profilé"
                ' Each failing call appends two entries to the shared warning list, a heading then
                ' the ratio sentence. The list is never cleared here, so repeated calls accumulate
                ' entries.
                General.Aff.msg_Avertiss.Add("Calcul du déversement : ")
                General.Aff.msg_Avertiss.Add("MEd / MbRd = " & phrase)
            End If

            ' The last cell is declared only after phrase is built, because its text depends on
            ' the branch taken.
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(phrase) : .EndCell()
            .EndRow()
            .WriteEndGroup()
        End With
    End Sub

    'Corps de Barre - Dimensionment selon l'EC3
    'Définition des termes nécessaires aux calculs de déversement
    Private Sub Ifz_λLT0(Izz As Double, b As Double, hw As Double, tw As Double, A As Double, h As Double, ByRef Izsemel As Double, ByRef Asemel As Double, ByRef λLT0 As Double)
        'Calcul de l'inertie relative à l'axe faible de la semelle de compression seule - environ = Izz/2 pour un profil I
        Izsemel = (Izz * 10000 - (2 * hw / 3 * (tw ^ 3) / 12)) / 2
        'Calcul de l'aire de la semelle de compression -ô2 pour notre barre car Izz représente ici l'inertie d'une moitié de barre (couple en x)
        'Pour un profil I, divisé par 3 car c'est au 1/3 de la cornière que se calcule cette inertie
        '*2 car c'est la moitié de profilé qui est symétrique

        Asemel = (A * 100 - (2 * hw / 3 * tw)) / 2

        'Calcul de la limite supérieure de l'élançement réduit des éléments de profil I, U ou cornières
        ' suivant Annexe F.1(1) de l'EC3 et définition de 6.2.2.5(6) 

        λLT0 = 0.2 + 0.1 * b / h
    End Sub

    'Dimensionnement et définitiondes éléments / Point de maintien latéral
    Private Sub Longueur_Deversement_Barre_avec_PointsdeMaintien(Wy As Double, Asemel As Double, Izsemel As Double, fy As Double, λLT0 As Double, Myed As Double, Kc As Double, ByRef ifz As Double, ByRef λ1 As Double, ByRef Lc As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' Writes a two-line explanation before any calculation. Afterwards ifz, λ1 and Lc are
        ' returned through ByRef, overwriting whatever the caller passed. They are also handed,
        ' with the other inputs, to the table routine.
        With rtf
            .WriteStartGroup()
            .FontSize = 12
            .FontSize = 10
            .WriteString("Détermination de Lc = longueur maximale entre points de maintien latéral évitant le calcul au déversement de la barre.") : .NewLine()
            .WriteString("Calcul suivant les dispositions du §6.3.2.4(1)B de l'EN1993-1-1.") : .NewLine()
            .WriteEndGroup()
        End With
        'Valeur de Lc suivant formule 6.60 de l'EC3 en présence de points de maintien latéral §6.3.2.1(1)b
        'Détermination du ifz
        ifz = (Izsemel / Asemel) ^ 0.5

        'Définition des constantes nécessaires au calcul
        'Définition de Mcr*f suivant §6.3.2.3 de l'EC3
        'Kc est obtenu à partir de la Table F.1.1
        Dim Mcrƒ As Double = Wy * fy * 0.1
        ' Lc = (λLT0 + 0.1)·Mcrƒ·ifz·λ1/(|Myed|·Kc), where ifz = √(Izsemel/Asemel) is scaled by
        ' 0.001 and Mcrƒ = Wy·fy·0.1. Example: flange values from Ifz_λLT0 of 498 920 and 640 give
        ' ifz ≈ 27.92, then 0.02792. With Wy = 500, fy = 235, λLT0 = 0.25, Myed = 50 and Kc =
        ' 0.94, this gives Lc = 0.35·11 750·0.02792·93.9/47 ≈ 229.4. A zero Myed or Kc makes the
        ' denominator zero.
        Dim Lcabs As Double

        'Définition de λLT,0 suivant avis AT3 
        'Détermination de lambda1
        Dim ε As Double = Math.Sqrt(235 / fy)
        λ1 = 93.9 * ε
        ' The limit is λLT0 + 0.1, for example 0.25 gives 0.35. For λ1, fy = 235 gives ε = 1 and
        ' λ1 = 93.9, while fy = 355 gives λ1 ≈ 76.4.
        Lcabs = λLT0 + 0.1

        'conversion ifz en mètres
        ifz = ifz * 0.001
        'Calcul de Lc admissible
        Lc = Lcabs * Mcrƒ * ifz * λ1 / (Math.Abs(Myed) * Kc)
        'affichage du tableau 
        Tableau_Longueur_Deversement_Barre_avec_PointsdeMaintien(Izsemel, Asemel, ifz, Wy, λ1, Mcrƒ, λLT0, Lcabs, Lc, Kc, Myed, rtf)
    End Sub
End Module
