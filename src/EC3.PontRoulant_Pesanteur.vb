' Computes the vertical wheel loads a crane puts on its two runway beams and writes them, with
' explanatory text and a table, to an RTF report. The permanent part (bridge weight Qc1 split
' evenly plus trolley weight Qc2 shared by the lever rule) and the variable part (hoisted load Qh,
' same rule) are spread over nine combination columns with the factors ϕ1, ϕ2 and ϕ4. Runway
' totals go into the Σ arrays first, the four per-wheel arrays are then filled by dividing by
' npGal, and only after that is the report written from those arrays.
Imports To_Rtf

Partial Module EC3

    ''' <summary>
    ''' All eight arrays are indexed (row, column): row 1 holds the permanent load G, row 2 the
    ''' variable load Q, column 0 the unfactored value and columns 1 to 9 the combinations headed
    ''' Comb 1 to 7, Essai 8 and Acc. 9, so the caller must size them to at least (2, 9). The Qrmax
    ''' arrays take the (L - emin) / L share of trolley weight and load, their _Acc twins the emin /
    ''' L share, and the Qrmin arrays swap these shares. ϕ2 is computed here and handed back through
    ''' ByRef.
    ''' </summary>
    Private Sub Effort_Pesanteur(ByVal emin As Double, ByVal L As Double, ByVal Qc1 As Double, ByVal Qc2 As Double, ByVal Qh As Double, ByVal Vh As Double, _
        ByVal ϕ1 As Double, ByVal ϕ4 As Double, ByVal HC As Integer, ByVal npGal As Integer, ByVal a As Double, ByVal Lappui As Double, _
        ByRef Qrmax(,) As Double, ByRef Qrmax_Acc(,) As Double, ByRef Qrmin(,) As Double, ByRef Qrmin_Acc(,) As Double, _
        ByRef ΣQrmax(,) As Double, ByRef ΣQrmax_Acc(,) As Double, ByRef ΣQrmin(,) As Double, ByRef ΣQrmin_Acc(,) As Double, _
        ByRef ϕ2 As Double, ByRef rtf As RtfAnsiTextWriter)
        '----------------------------------------------------------------------------------------------------------------------------------------------------
        Dim ϕ3 As Double = 0
        '
        For j = 1 To 2
            ' Columns 1 to 9 of both rows are cleared first because some cells are never assigned
            ' below and must read as zero: Q row columns 2, 3, 7 and 8 of ΣQrmax and ΣQrmax_Acc,
            ' and the whole Q row of ΣQrmin and ΣQrmin_Acc, so the hoisted load drops out of those
            ' combinations and out of every minimum load. Column 0 is not cleared here; it is
            ' written below only for ΣQrmax and ΣQrmax_Acc.
            For i = 1 To 9
                ΣQrmax(j, i) = 0
                ΣQrmax_Acc(j, i) = 0
                ΣQrmin(j, i) = 0
                ΣQrmin_Acc(j, i) = 0
            Next i
        Next j

        ΣQrmax(1, 0) = Qc1 / 2 + Qc2 * (L - emin) / L
        ΣQrmax_Acc(1, 0) = Qc1 / 2 + Qc2 * (emin / L)

        ΣQrmax(1, 1) = ϕ1 * (Qc1 / 2 + Qc2 * (L - emin) / L)
        ΣQrmax_Acc(1, 1) = ϕ1 * (Qc1 / 2 + Qc2 * (emin / L))
        ΣQrmax(1, 2) = ΣQrmax(1, 1)
        ΣQrmax_Acc(1, 2) = ΣQrmax_Acc(1, 1)

        ΣQrmax(1, 3) = Qc1 / 2 + Qc2 * (L - emin) / L
        ΣQrmax_Acc(1, 3) = Qc1 / 2 + Qc2 * (emin / L)

        ΣQrmax(1, 4) = ϕ4 * ΣQrmax(1, 3)
        ΣQrmax_Acc(1, 4) = ϕ4 * ΣQrmax_Acc(1, 3)
        ΣQrmax(1, 5) = ΣQrmax(1, 4)
        ΣQrmax_Acc(1, 5) = ΣQrmax_Acc(1, 4)
        ΣQrmax(1, 6) = ΣQrmax(1, 4)
        ΣQrmax_Acc(1, 6) = ΣQrmax_Acc(1, 4)

        ΣQrmax(1, 7) = ΣQrmax(1, 3)
        ΣQrmax_Acc(1, 7) = ΣQrmax_Acc(1, 3)

        ΣQrmax(1, 8) = ΣQrmax(1, 1)
        ΣQrmax_Acc(1, 8) = ΣQrmax_Acc(1, 1)

        ΣQrmax(1, 9) = ΣQrmax(1, 3)
        ΣQrmax_Acc(1, 9) = ΣQrmax_Acc(1, 3)

        ' Each class applies its own formula of Table 2.5. For example, HC1 with Vh = 0.5 gives ϕ2 =
        ' 1.05 + 0.085 = 1.135. An HC outside 1 to 4 leaves ϕ2 at the value the caller passed in, and that value
        ' is still used below and printed. ϕ2 scales only column 1 of the Q row.
        Select Case HC
            Case 1 ' 2_5_2_4_3_1 vitesse de manutention inf à 60 m/min
                ϕ2 = 1.05 + 0.17 * Vh
            ' With Vh = 0.5 this gives 1.10 + 0.17 = 1.27.
            Case 2 '20% de la CU ou en levage à vide vitesse de manutention inf à 60 m/min
                ϕ2 = 1.10 + 0.34 * Vh '(L10)
            ' With Vh = 0.5 this gives 1.15 + 0.255 = 1.405.
            Case 3 'capacité d'utilisation sup à 50 T et vitesse de manutention sup à 60 m/min
                ϕ2 = 1.15 + 0.51 * Vh '(L10)
            ' With Vh = 0.5 this gives 1.20 + 0.34 = 1.54.
            Case 4 ' 2_5_2_4_3_1 capacité d'utilisation jusqu'à 50 T et vitesse de manutention supérieure à 60 m/min
                ϕ2 = 1.20 + 0.68 * Vh '(L10)
        End Select
        '
        ΣQrmax(2, 0) = Qh * (L - emin) / L
        ΣQrmax_Acc(2, 0) = Qh * (emin / L)

        ΣQrmax(2, 1) = ϕ2 * (Qh * (L - emin) / L)
        ΣQrmax_Acc(2, 1) = ϕ2 * (Qh * (emin / L))
        ΣQrmax(2, 4) = ϕ4 * (Qh * (L - emin) / L)
        ΣQrmax_Acc(2, 4) = ϕ4 * (Qh * (emin / L))
        ΣQrmax(2, 5) = ΣQrmax(2, 4)
        ΣQrmax_Acc(2, 5) = ΣQrmax_Acc(2, 4)
        ΣQrmax(2, 6) = ΣQrmax(2, 4)
        ΣQrmax_Acc(2, 6) = ΣQrmax_Acc(2, 4)

        ΣQrmax(2, 9) = Qh * (L - emin) / L
        ΣQrmax_Acc(2, 9) = Qh * (emin / L)

        ΣQrmin(1, 1) = ϕ1 * (Qc1 / 2 + Qc2 * (emin / L))
        ΣQrmin_Acc(1, 1) = ϕ1 * (Qc1 / 2 + Qc2 * (L - emin) / L)
        ΣQrmin(1, 2) = ΣQrmin(1, 1)
        ΣQrmin_Acc(1, 2) = ΣQrmin_Acc(1, 1)

        ΣQrmin(1, 3) = Qc1 / 2 + Qc2 * (emin / L)
        ΣQrmin_Acc(1, 3) = Qc1 / 2 + Qc2 * (L - emin) / L

        ΣQrmin(1, 4) = ϕ4 * (Qc1 / 2 + Qc2 * (emin / L))
        ΣQrmin_Acc(1, 4) = ϕ4 * (Qc1 / 2 + Qc2 * (L - emin) / L)
        ΣQrmin(1, 5) = ΣQrmin(1, 4)
        ΣQrmin(1, 6) = ΣQrmin(1, 4)
        ΣQrmin_Acc(1, 5) = ΣQrmin_Acc(1, 4)
        ΣQrmin_Acc(1, 6) = ΣQrmin_Acc(1, 4)

        ΣQrmin(1, 7) = ΣQrmin(1, 3)
        ΣQrmin_Acc(1, 7) = ΣQrmin_Acc(1, 3)
        ΣQrmin(1, 8) = ΣQrmin(1, 1)
        ΣQrmin_Acc(1, 8) = ΣQrmin_Acc(1, 1)
        ΣQrmin(1, 9) = ΣQrmin(1, 3)
        ΣQrmin_Acc(1, 9) = ΣQrmin_Acc(1, 3)

        ' Before this loop the G row carries ϕ1 in columns 1, 2 and 8, ϕ4 in columns 4 to 6 and no
        ' factor in columns 0, 3, 7 and 9; the Q row carries ϕ2 in column 1, ϕ4 in columns 4 to 6
        ' and no factor in columns 0 and 9. Dividing by npGal turns each runway total into the
        ' load per wheel.
        For j = 1 To 2
            For i = 0 To 9
                ' Example: Qc1 = 10000, Qc2 = 2000, L = 20 and emin = 1 give ΣQrmax(1, 0) = 5000 +
                ' 2000 × 19 / 20 = 6900 and ΣQrmax_Acc(1, 0) = 5000 + 100 = 5100, which add back
                ' to Qc1 + Qc2 = 12000; with npGal = 2 each wheel carries 3450 and 2550.
                Qrmax(j, i) = ΣQrmax(j, i) / npGal
                Qrmax_Acc(j, i) = ΣQrmax_Acc(j, i) / npGal
                ' The minimum values come from the swapped shares, so with the same figures
                ' ΣQrmin(1, 3) = 5000 + 100 = 5100 and Qrmin(1, 3) = 2550 per wheel. npGal is an
                ' Integer promoted to Double here, so npGal = 0 yields infinities or NaN rather
                ' than an exception.
                Qrmin(j, i) = ΣQrmin(j, i) / npGal
                Qrmin_Acc(j, i) = ΣQrmin_Acc(j, i) / npGal
            Next i
        Next j
        '----------------------------------------------------------------------------------------------------------------------------------------------------


        rtf.WriteStartGroup()

        ' Underline and bold are switched on only for the section heading and off again right
        ' after it, while the font size of 10 stays in force for everything written afterwards.
        rtf.Underline = True
        rtf.FontSize = 10
        rtf.Bold = True
        rtf.WriteString("2 - 1 Charges verticales")
        rtf.Underline = False
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Détermination des charges verticales exercées par les galets du pont roulant sur les poutres de roulement.")
        rtf.NewLine()
        rtf.WriteString("Calcul effectué suivant les dispositions des articles 2.5.2.1 et 2.6 de l'EN1991-3:2006.")
        rtf.NewLine()
        rtf.NewLine()
        ' ϕ2 is printed with three decimals, so 1.27 appears as 1.270, using the current culture's
        ' decimal separator.
        rtf.WriteString("Coefficient dynamique ϕ2: " & ϕ2.ToString("#0.000"))
        rtf.NewLine()
        ' ϕ3 is set to 0 at the start and never changed, so this line always prints 0.000 and the
        ' test below always adds the sentence about the missing release device.
        rtf.WriteString("Coefficient dynamique ϕ3: " & ϕ3.ToString("#0.000") & " .")
        If ϕ3 < 0.1 Then
            rtf.WriteString("Coefficient dynamique non applicable au pont roulant en raison de l'absence de dispositif de largage.")
            rtf.NewLine()
            rtf.NewLine()
        End If

        ' The G and Q legend lines match the two row groups of the table below, which print rows 1
        ' and 2 of the arrays.
        rtf.WriteString("G = charge permanente: poids propre du pont roulant y compris le chariot")
        rtf.NewLine()


        rtf.WriteString("Q = charge variable: masse à lever")
        rtf.NewLine()

        rtf.WriteString("Les charges G et Q sont multipliées par les coefficients dynamiques ϕ suivant le numéro de la combinaison ELU en concordance avec le tableau 2.2 de l'EN 1991-3:2006.")

        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Suivant les définitions du chapitre 2.5.2.1 de l'EN 1991-3:2006:")
        rtf.NewLine()
        ' The eight definitions come in the same order as the eight rows printed for each of G and
        ' Q in the table.
        rtf.WriteString("  QrMax est la charge maximale par galet de l'appareil de levage en charge.")
        rtf.NewLine()
        rtf.WriteString("  Qr(Max) est la charge d'accompagnement par galet de l'appareil de levage en charge.")
        rtf.NewLine()
        rtf.WriteString("  ΣQrMax est la somme des charges maximales QrMax par chemin de roulement de l'appareil de levage en charge.")
        rtf.NewLine()
        rtf.WriteString("  ΣQr(Max) est la somme des charges maximales d'accompagnement Qr(Max) par chemin de roulement de l'appareil de levage en charge.")
        rtf.NewLine()
        rtf.WriteString("  Qrmin est la charge minimale par galet de l'appareil de levage à vide.")
        rtf.NewLine()
        rtf.WriteString("  Qr(min) est la charge d'accompagnement par galet de l'appareil de levage à vide.")
        rtf.NewLine()
        rtf.WriteString("  ΣQrmin est la somme des charges minimales Qrmin par chemin de roulement de l'appareil de levage à vide.")
        rtf.NewLine()
        rtf.WriteString("  ΣQr(min) est la somme des charges minimales d'accompagnement Qr(min) par chemin de roulement de l'appareil de levage à vide.")
        rtf.NewLine()
        rtf.NewLine()


        rtf.WriteString("Les valeurs indiquées ci-dessus se déclinent en charge permanente et en charge variable.")

        rtf.NewLine()
        ' Each WriteStartGroup is paired with a WriteEndGroup; this one closes the text block so
        ' the table can open a group of its own.
        rtf.WriteEndGroup()

        rtf.WriteStartGroup()

        rtf.NewParagraph()
        ' Every row, header or data, is opened with the same five arguments and declares ten
        ' cells, one label cell 2000 wide and nine value cells 800 wide, so the columns line up
        ' from row to row.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charges    (daN)")
        rtf.EndCell()

        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 1")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 2")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 3")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 4")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 5")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 6")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Comb 7")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The last two headers differ from the Comb pattern: column 8 is labelled Essai and column
        ' 9 Acc., and they show array columns 8 and 9.
        rtf.WriteString("Essai 8")
        rtf.EndCell()
        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Acc. 9")
        rtf.EndCell()
        rtf.EndRow()


        ' G rows print array row 1, columns 1 to 9 only; column 0, the unfactored value, is never
        ' shown in the table.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("G - QrMax")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' The format "#,##0" rounds to a whole number with group separators, so 3450.4 prints
            ' as 3,450 under a culture that uses a comma as group separator.
            rtf.WriteString(Qrmax(1, i).ToString("#,##0"))
            rtf.EndCell()
        Next i

        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("G - Qr(Max)")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Qrmax_Acc(1, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Σ rows show the per-runway totals, npGal times the per-wheel value printed above them.
        rtf.WriteString("G -  ΣQrMax")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ΣQrmax(1, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("G -  ΣQr(Max)")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ΣQrmax_Acc(1, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The min rows put the emin / L share of trolley weight on this runway and the larger (L -
        ' emin) / L share on the accompanying one.
        rtf.WriteString("G - Qrmin")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Qrmin(1, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("G - Qr(min)")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Qrmin_Acc(1, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("G -  ΣQrmin")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ΣQrmin(1, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("G -  ΣQr(min)")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ΣQrmin_Acc(1, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Q rows print array row 2; columns 2, 3, 7 and 8 show 0 because those cells keep the
        ' value left by the initial reset.
        rtf.WriteString("Q - QrMax")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Qrmax(2, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Q - Qr(Max)")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Qrmax_Acc(2, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Q -  ΣQrMax")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ΣQrmax(2, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Q -  ΣQr(Max)")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ΣQrmax_Acc(2, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' All four Q minimum rows print 0 in every column, since nothing but the reset writes row
        ' 2 of ΣQrmin and ΣQrmin_Acc.
        rtf.WriteString("Q - Qrmin")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Qrmin(2, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Q - Qr(min)")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Qrmin_Acc(2, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Q -  ΣQrmin")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ΣQrmin(2, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Q -  ΣQr(min)")
        rtf.EndCell()
        For i = 1 To 9
            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ΣQrmin_Acc(2, i).ToString("#,##0"))
            rtf.EndCell()
        Next i
        rtf.EndRow()


        rtf.NewLine()
        ' Closes the table group opened before the header row.
        rtf.WriteEndGroup()

    End Sub

End Module
