' Computes accidental buffer forces and test loads for a travelling crane, and writes each result
' into an RTF report as headings, text lines and small tables. Both subs do all their arithmetic
' first. They hand the results back through ByRef parameters, then write them through the shared
' RtfAnsiTextWriter. Effort_HB fills section 3 with HB1 (per rail) and HB2 (per galet).
' Effort_Essai fills section 4 with the static and dynamic test loads and the HT forces derived
' from their imbalance. Loads arrive and leave in daN; only the HB1 stiffness formula converts to
' kg.
Imports To_Rtf

Partial Module EC3
    ''' <summary>
    ''' ϕ7 = -1 asks the sub to derive ϕ7 from ξb; any other value is used as given. HB1 and HB2 are
    ''' both final before the first write to the report.
    ''' </summary>
    Private Sub Effort_HB(Qc1 As Double, Qc2 As Double, Qh As Double, V1 As Double, Sb As Double, ϕ7 As Double, ξb As Double, npGal As Integer, Guidage As Integer, ByRef HB1 As Double, ByRef HB2 As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        ' Total mass in kg: the summed daN loads are multiplied by 10 to get N and divided by
        ' 9.81. For example, 3,000 + 1,000 + 5,000 daN gives 90,000 / 9.81 ≈ 9,174 kg.
        Dim ρ As Double

        ρ = (Qc1 + Qc2 + Qh) * 10 / 9.81

        ' At or below ξb = 0.5 the coefficient stays at 1.25. Above that it rises by 0.7 per unit,
        ' so ξb = 0.7 gives 1.25 + 0.7 × 0.2 = 1.39. If ξb is also -1, the first branch applies
        ' and ϕ7 becomes 1.25. The derived value changes only the local ByVal copy.
        If ϕ7 = -1 Then
            If ξb <= 0.5 Then
                ϕ7 = 1.25
            Else
                ϕ7 = 1.25 + 0.7 * (ξb - 0.5)
            End If
        End If

        ' The division by 2 makes HB1 a per-rail value, the one by 10 turns N into daN. The "Total
        ' HB1" row doubles it back.
        HB1 = ϕ7 * 0.7 * V1 * Math.Sqrt(ρ * Sb) / 2.0# / 10


        ' HB2 is 10 % of Qh + Qc2 shared over npGal galets, and halved again for Guidage 3. With
        ' Qh = 5,000, Qc2 = 1,000 and npGal = 2, that gives 300 daN per galet for Guidage 1 or 2
        ' and 150 for 3. Any other Guidage leaves HB2 at the caller's value. npGal = 0 yields
        ' infinity rather than an exception.
        Select Case Guidage
            Case 1, 2
                HB2 = 0.1 * (Qh + Qc2) / npGal
            Case 3
                HB2 = 0.1 * (Qh + Qc2) / npGal / 2.0
        End Select

        ' Writer formatting flags persist until reset. Underline set here therefore stays on
        ' through the 3 - 1 headings and is cleared only after the 3 - 1 - 1 line. FontSize 12
        ' lasts until the switch to 10 below.
        rtf.NewLine()
        rtf.Underline = True
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.WriteString("3 - Charges accidentelles")
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()

        rtf.FontSize = 10
        rtf.WriteString("3 - 1 Forces de tamponnement HB1 liées au déplacement du pont roulant")
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Calcul effectué suivant les dispositions de l'article 2.11.1 de l'EN1991-3:2006.")
        rtf.NewLine()
        rtf.Italic = True
        rtf.WriteString("3 - 1 - 1 Calcul des données intermédiaires")
        rtf.Underline = False
        rtf.Italic = False
        rtf.NewLine()

        ' Each table sits inside a start/end group pair, and NewParagraph opens its rows. Every
        ' row repeats BeginRow, then DeclareCell before each BeginCell/EndCell. A new column
        ' therefore needs those calls added to every row, header included.
        rtf.WriteStartGroup()


        rtf.NewParagraph()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Symb.")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Unité")
        rtf.EndCell()

        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Vitesse de déplacement longitudinal")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("V1")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("m/s")
        rtf.EndCell()

        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(V1.ToString("#0.000"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Masse totale pont + charge")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("mc")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("kg")
        rtf.EndCell()

        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(ρ.ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Constante de raideur du tampon")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Sb")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("N/m")
        rtf.EndCell()

        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Sb.ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        ' The ξb row appears only when a value other than -1 was supplied. The ϕ7 row below always
        ' shows the coefficient actually used, given or derived.
        If ξb <> -1 Then
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Caractéristique du tampon")
            rtf.EndCell()

            rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("ξb")
            rtf.EndCell()

            rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(" ")
            rtf.EndCell()

            rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(ξb.ToString("#,##0.000"))
            rtf.EndCell()
            rtf.EndRow()
        End If

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coef. dynamique de tamponnement")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ϕ7")
        rtf.EndCell()

        rtf.DeclareCell(900, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(1500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(ϕ7.ToString("#0.000"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.WriteEndGroup()

        rtf.WriteStartGroup()
        rtf.NewLine()
        rtf.Underline = True
        rtf.Italic = True
        rtf.WriteString("3 - 1 - 2 Calcul des forces")
        rtf.Underline = False
        rtf.Italic = False

        rtf.NewLine()
        rtf.NewLine()

        rtf.WriteString("HB1: force de tamponnement lié au déplacement du pont roulant")
        rtf.NewLine()
        rtf.WriteEndGroup()

        rtf.WriteStartGroup()

        rtf.NewParagraph()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charges (daN)")
        rtf.EndCell()

        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Acc. 9")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Total HB1")
        rtf.EndCell()

        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Doubling undoes the per-rail halving. For example, ϕ7 = 1.25, V1 = 0.5 m/s, ρ = 9,174 kg
        ' and Sb = 100,000 N/m give sqrt(ρ·Sb) ≈ 30,289. Per-rail HB1 is then 0.875 × 0.5 × 30,289
        ' / 20 ≈ 663 daN, and the total is ≈ 1,325.
        rtf.WriteString((HB1 * 2.0#).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("HB1 par rail")
        rtf.EndCell()

        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(HB1.ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.WriteEndGroup()

        rtf.WriteStartGroup()

        rtf.NewLine()

        rtf.NewLine()
        rtf.Underline = True
        rtf.WriteString("3 - 2 Forces de tamponnement HB2 liées au déplacement du chariot")
        rtf.NewLine()
        rtf.NewLine()
        rtf.Underline = False
        rtf.WriteString("Calcul effectué suivant les dispositions de l'article 2.11.2 de l'EN1991-3:2006.")
        rtf.NewLine()
        rtf.WriteString("HB2: pris égal à 10% de la somme de la masse à lever et du poids du chariot suivant les prescriptions exposées au chapitre 2.11.2 de l'EN1991-3:2006.")
        rtf.NewLine()

        rtf.WriteEndGroup()

        rtf.WriteStartGroup()
        rtf.NewParagraph()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charges (daN)")
        rtf.EndCell()

        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Acc. 10")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Total HB2")
        rtf.EndCell()

        ' Each case multiplies back by the divisor used when HB2 was computed, so the total is 0.1
        ' × (Qh + Qc2) for every handled Guidage (600 daN in the example above). For any other
        ' Guidage no value cell is declared, and the row holds only its label.
        Select Case Guidage
            Case 1, 2
                rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString((HB2 * npGal).ToString("#,##0"))
                rtf.EndCell()
            Case 3
                rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString((HB2 * npGal * 2.0#).ToString("#,##0"))
                rtf.EndCell()
        End Select

        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(2000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("HB2 par galet")
        rtf.EndCell()

        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(HB2.ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.WriteEndGroup()


    End Sub

    ''' <summary>
    ''' Computes static and dynamic test loads on two supports and the HT forces from the load
    ''' imbalance, then writes section 4. It writes only HT(1,2), HT(2,2) and Qt(1..2, 1..2). The
    ''' caller's arrays therefore need upper bounds of at least 2 in both dimensions, and their
    ''' other entries keep their values. ΣQrmax and ΣQrmax_Acc are read only at (1, 0).
    ''' </summary>
    Private Sub Effort_Essai(emin As Double, L As Double, Qh As Double, ϕ2 As Double, ΣQrmax(,) As Double, ΣQrmax_Acc(,) As Double, K As Double, a As Double, ϕ5 As Double, nPgal As Integer,
                  ByRef HT(,) As Double, ByRef Qt(,) As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        Dim ϕ6st As Double 'coefficient d'impact pour la charge statique d'essai
        Dim ϕ6dy As Double 'coefficient d'impact pour la charge dynamique d'essai
        ' These arrays are used from index 1; index 0 is never set. Index 1 takes the (L - emin)/L
        ' share and index 2 the emin/L share. Index 1 is therefore the larger only while emin ≤
        ' L/2, which is what the Max and Accompagnant labels below rely on.
        Dim Ppd(2) As Double
        Dim Pp(2) As Double

        Dim PoidsFreinageMax As Double
        Dim at As Double
        Dim rap1 As Double
        Dim rap2 As Double
        Dim dist1 As Double

        Dim Qtot(2) As Double

        ϕ6dy = 0.5 * (1 + ϕ2)
        ϕ6st = 1

        ' The static test load of 1.25 Qh is split between the supports by the lever rule. With Qh
        ' = 1,000, L = 10 and emin = 1, Pp(1) = 1,125 and Pp(2) = 125, summing to 1,250. ϕ6st is
        ' fixed at 1, so it leaves these unchanged. L = 0 produces infinity or NaN, not an
        ' exception.
        Pp(1) = ϕ6st * (1.25 * Qh * (L - emin) / L)
        Pp(2) = ϕ6st * (1.25 * Qh * (emin / L))

        ' The dynamic test load of 1.1 Qh is split the same way (990 and 110 in the example). It
        ' is then scaled by ϕ6dy = 0.5 × (1 + ϕ2). With ϕ2 = 1.2, ϕ6dy = 1.1, giving Qtot = 1,089
        ' and 121.
        Ppd(1) = 1.1 * Qh * (L - emin) / L
        Qtot(1) = ϕ6dy * Ppd(1)

        Ppd(2) = 1.1 * Qh * (emin / L)
        Qtot(2) = ϕ6dy * Ppd(2)

        ' The total adds the (1, 0) entries of both load arrays to the unscaled dynamic test
        ' loads; ϕ6dy does not enter it.
        PoidsFreinageMax = ΣQrmax(1, 0) + ΣQrmax_Acc(1, 0) + Ppd(1) + Ppd(2)

        ' rap1 is side 1's fraction of that total. For example, (3,000 + 990) / (3,000 + 2,000 +
        ' 990 + 110) = 3,990 / 6,100 ≈ 0.654, so rap2 ≈ 0.346. A zero total makes both ratios NaN,
        ' and every HT result with them.
        rap1 = (ΣQrmax(1, 0) + Ppd(1)) / PoidsFreinageMax
        rap2 = 1.0# - rap1

        ' Offset from mid-span implied by the split. An even split (rap1 = 0.5) gives 0, and the
        ' example gives 0.154 × 10 ≈ 1.54. The offset goes negative when side 2 carries more,
        ' which flips the sign of at and of both HT values.
        dist1 = (rap1 - 0.5) * L

        'Ft = K*X
        at = K * dist1

        ' Side 1 receives the rap2 share and side 2 the rap1 share, each scaled by ϕ5 and divided
        ' by a. Since rap1 + rap2 = 1, the two values sum to ϕ5 × at / a.
        HT(1, 2) = ϕ5 * rap2 * at / a
        HT(2, 2) = ϕ5 * rap1 * at / a

        ' Row 1 holds static loads and row 2 dynamic loads per galet. Column 1 is the index-1
        ' support and column 2 the index-2 one. For example, Pp(1) = 1,125 with nPgal = 2 gives
        ' Qt(1, 1) = 562.5.
        Qt(1, 1) = Pp(1) / nPgal
        Qt(1, 2) = Pp(2) / nPgal
        Qt(2, 1) = Qtot(1) / nPgal
        Qt(2, 2) = Qtot(2) / nPgal


        ' Unlike section 3, Underline and Bold are cleared straight after this heading, and
        ' FontSize drops back to 10 before the text lines.
        rtf.WriteStartGroup()
        rtf.NewLine()
        rtf.Underline = True
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.WriteString("4 - Charges d'essai")
        rtf.Underline = False
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()
        rtf.FontSize = 10

        rtf.WriteString("Calcul effectué suivant les dispositions de l'article 2.10 de l'EN1991-3:2006.")
        rtf.NewLine()
        rtf.WriteString("Charge d'essai dynamique: 110% de la charge nominale à lever")
        rtf.NewLine()
        ' The printed ϕ6 values are the ones computed above. The 110 % and 125 % in the
        ' neighbouring lines are literal text, though, and must be kept in step with the 1.1 and
        ' 1.25 factors by hand.
        rtf.WriteString("Coefficient dynamique ϕ6 : " & ϕ6dy.ToString("#0.000"))
        rtf.NewLine()
        rtf.WriteString("Charge d'essai statique: 125% de la charge nominale à lever")
        rtf.NewLine()
        rtf.WriteString("Coefficient statique ϕ6 : " & ϕ6st.ToString("#0.000"))
        rtf.NewLine()
        rtf.WriteEndGroup()

        rtf.WriteStartGroup()
        rtf.NewParagraph()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Charges globales par appui   (daN)")
        rtf.EndCell()
        rtf.EndRow()


        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Effort Statique Max")
        rtf.EndCell()
        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Support totals are shown before division by nPgal; the two static values always sum to
        ' 1.25 Qh.
        rtf.WriteString(Pp(1).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Effort Statique Max Accompagnant")
        rtf.EndCell()
        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Pp(2).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Effort dynamique Max")
        rtf.EndCell()
        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Qtot(1).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Effort dynamique Max Accompagnant")
        rtf.EndCell()
        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Qtot(2).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.WriteEndGroup()

        rtf.WriteStartGroup()
        rtf.NewLine()


        rtf.NewParagraph()
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(5500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Répartition par galet effort min/max statique et dynamique (daN)")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4300, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Max statique")
        rtf.EndCell()
        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Qt(1, 1).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4300, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("min Statique")
        rtf.EndCell()
        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Qt(1, 2).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4300, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Max dynamique")
        rtf.EndCell()
        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Qt(2, 1).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(4300, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("min dynamique")
        rtf.EndCell()
        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Qt(2, 2).ToString("#,##0"))
        rtf.EndCell()
        rtf.EndRow()
        rtf.WriteEndGroup()

    End Sub

End Module
