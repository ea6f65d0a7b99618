' Computes the resistances of a bolted, haunched beam-to-column joint using Eurocode 3 joint
' rules. The pieces covered are the section modulus of the haunched beam, the beam web in
' compression at the haunch, the per-row T-stub tension resistances (rows taken alone and rows in
' a group), the triangular limit on row forces, and bolt shear and bearing. Lengths are in metres
' and yield strengths in MPa, and results are in daN through the factor 100000. Row arrays are
' indexed from 1 to nbRange. Repartition_Triangulaire reads the row forces Ftrd and the
' governing-component codes Kmin, lowers Ftrd in place, then calls
' Affichage_Repartition_Triangulaire. The report routines write into the shared RtfAnsiTextWriter,
' each between WriteStartGroup and WriteEndGroup.
Imports To_Rtf

Partial Module EC3

#Region "Assemblage Poteau-Poutre"

    ''' <summary>
    ''' Computes Wpl for a beam stacked on a haunch, with heights measured up from the underside of
    ''' the haunch flange. Wpl is the sum of each piece's area times its distance from the centroid
    ''' hcy. The section is cut into flanges, webs and three root-fillet corners. hcy is found
    ''' first. Then every piece adds its first moment, and any piece that the axis crosses is split
    ''' into the part above and the part below. Units follow the inputs, so lengths in metres give
    ''' m³.
    ''' </summary>
    Private Sub Inertie(ByRef Wpl As Double, ByVal hb As Double, ByVal bb As Double, ByVal twb As Double,
                        ByVal tfb As Double, ByVal rb As Double, ByVal hjar As Double)

        Dim Ar As Double
        Dim Af0 As Double = tfb * bb
        Dim Awc1 As Double, Awc1p As Double, Awc1r As Double, Af1 As Double
        Dim Af03 As Double, Af04 As Double, Awc2 As Double, Af2 As Double, Ayas As Double
        ' Centre of the top beam flange: full depth hb + hjar less half a flange thickness.
        Dim hcf0 As Double = hb + hjar - tfb / 2
        Dim hcw1 As Double, hcw1p As Double, hcw1r As Double, hcf1 As Double
        Dim hcf03 As Double, hcf04 As Double, hcw2 As Double, hcf2 As Double, hcy As Double
        Dim hr1 As Double, hr2 As Double, hr3 As Double
        ' Clear beam web height between its two flanges.
        Dim hwc1 As Double = hb - 2 * tfb
        Dim hw1p As Double, hw1r As Double, tf3 As Double, tf4 As Double


        ' Aire, bras de levier et moment statique des aires planes élémentaires par rapport à la ligne moyenne de la poutre
        '-------------------------------------------------------------------------------------------------------------------

        Awc1 = twb * hwc1
        ' The beam web is centred at mid-depth of the beam, raised by the haunch depth.
        hcw1 = hb / 2 + hjar
        Af1 = bb * tfb
        ' The beam bottom flange spans hjar to hjar + tfb, sitting directly on the haunch.
        hcf1 = tfb / 2 + hjar

        ' The haunch web runs from the top of the haunch flange (tfb) up to the beam underside
        ' (hjar). The haunch flange reuses the beam's bb and tfb.
        Dim hwc2 As Double = hjar - tfb
        Awc2 = twb * hwc2
        hcw2 = hwc2 / 2 + tfb
        Af2 = bb * tfb
        hcf2 = tfb / 2

        ' Ar = rb²(1 − π/4), the area between a root radius and its corner square. For example, rb
        ' = 0.015 gives about 48.3 mm² per fillet.
        Ar = (rb ^ 2 * 4 - Math.PI * rb ^ 2) / 4
        ' The three fillets sit under the top flange, above the beam bottom flange and above the
        ' haunch flange. Each centroid is taken rb/2 from its flange face.
        hr1 = hb + hjar - tfb - rb / 2
        hr2 = hjar + tfb + rb / 2
        hr3 = tfb + rb / 2

        ' Total area, counting one fillet at each of the three positions.
        Ayas = Af0 + Awc1 + Af1 + Awc2 + Af2 + 3 * Ar

        ' Ordonnée de l'axe neutre élastique
        '-----------------------------------
        hcy = (Af0 * hcf0 + Awc1 * hcw1 + Af1 * hcf1 + Awc2 * hcw2 + Af2 * hcf2 + Ar * hr1 + Ar * hr2 + Ar * hr3) / Ayas
        ' The top flange and the fillet under it are treated as above the axis in every case, so
        ' they are added before the case split.
        Wpl = Af0 * (hcf0 - hcy)
        Wpl = Wpl + Ar * (hr1 - hcy)

        ' tfb + hjar is the top of the beam bottom flange. If the axis is below it, the whole beam
        ' web is above the axis; otherwise the axis cuts the beam web.
        If tfb + hjar > hcy Then

            Wpl = Wpl + Awc1 * (hcw1 - hcy)

            ' Here the axis lies under the beam bottom flange, in the haunch web, whose parts
            ' above and below it both count. In the Else branch it cuts through that flange: tf3
            ' is the part above the axis and tf4 the part below.
            If hjar > hcy Then

                Wpl = Wpl + Af1 * (hcf1 - hcy)
                Wpl = Wpl + Ar * (hr2 - hcy)
                ' The haunch web is split at the axis, and each part adds twb·h²/2. For example,
                ' twb = 0.01, hjar = 0.3, tfb = 0.02 and hcy = 0.2 give 0.01 × (0.1² + 0.18²)/2 =
                ' 2.12e-4.
                Wpl = Wpl + twb * ((hjar - hcy) ^ 2 + (hcy - tfb) ^ 2) / 2
                Wpl = Wpl + Ar * (hcy - hr3)
                Wpl = Wpl + Af2 * (hcy - hcf2)

            Else

                ' Here hcy lies between hjar and hjar + tfb. The fillet above the beam bottom
                ' flange is therefore above the axis, while the haunch web, the lowest fillet and
                ' the haunch flange are below it.
                Wpl = Wpl + Ar * (hr2 - hcy)

                tf3 = tfb + hjar - hcy
                Af03 = bb * tf3
                hcf03 = tf3 / 2
                ' Each slice adds its area times half its thickness, which is its centroid
                ' distance from the axis. Together the two slices replace Af1, which is not added
                ' in this branch.
                Wpl = Wpl + Af03 * hcf03

                tf4 = tfb - tf3
                Af04 = bb * tf4
                hcf04 = tf4 / 2
                Wpl = Wpl + Af04 * hcf04

                Wpl = Wpl + Awc2 * (hcy - hcw2)
                Wpl = Wpl + Ar * (hcy - hr3)
                Wpl = Wpl + Af2 * (hcy - hcf2)

            End If

        Else

            ' hw1p is the beam web height above the axis. For example, hwc1 = 0.4, tfb + hjar =
            ' 0.32 and hcy = 0.35 give hw1p = 0.37 and hw1r = 0.03.
            hw1p = hwc1 - (hcy - (tfb + hjar))
            Awc1p = twb * hw1p

            hcw1p = hw1p / 2
            Wpl = Wpl + Awc1p * hcw1p

            hw1r = hwc1 - hw1p
            Awc1r = twb * hw1r

            hcw1r = hw1r / 2
            ' At a total depth of 0.6 m or more, the web part below the axis, the haunch web and
            ' the two lower fillets count at 0.2 of their first moment. The two flanges below the
            ' axis are added at full value after this If.
            If hjar + hb >= 0.6 Then

                Wpl = Wpl + Awc1r * hcw1r * 0.2
                Wpl = Wpl + Awc2 * (hcy - hcw2) * 0.2
                Wpl = Wpl + Ar * (hcy - hr2) * 0.2
                Wpl = Wpl + Ar * (hcy - hr3) * 0.2
            Else
                Wpl = Wpl + Awc1r * hcw1r

                Wpl = Wpl + Awc2 * (hcy - hcw2)
                Wpl = Wpl + Ar * (hcy - hr2)
                Wpl = Wpl + Ar * (hcy - hr3)

            End If

            Wpl = Wpl + Af1 * (hcy - hcf1)
            Wpl = Wpl + Af2 * (hcy - hcf2)

        End If

    End Sub

    ''' <summary>
    ''' Finds FcwbRd, the design compression resistance of the beam web at the haunch in daN, and
    ''' writes each step to the report. It takes the smaller of the unbuckled value FcwcRd1 and the
    ''' buckling-reduced FcwcRd2, then multiplies it by the haunch projection factor cos γ / sin(γ −
    ''' α). For beams deeper than 0.6 m whose minimum exceeds the flange-based cap FcwcRd3, the
    ''' result is also bounded by that cap. α is in radians.
    ''' </summary>
    Private Sub Compression_Ame_Poutre(ByVal Mod_Prof As Integer, ByVal Ljar As Double, ByVal α As Double, ByVal hb As Double, ByVal bb As Double, ByVal tfb As Double, ByVal twb As Double, ByVal rb As Double,
                                       ByVal Ab As Double, ByVal fyP As Integer, ByVal hp As Double, ByVal epu As Double, ByVal epd As Double, ByVal afc As Double,
                                       ByVal γm0 As Double, ByVal γm1 As Double, ByRef FcwbRd As Double, ByRef rtf As RtfAnsiTextWriter)

        Dim lpg As Double = 0
        Dim Avb As Double, beff As Double, dwb As Double, hjar0 As Double, hjarTot As Double, hjar As Double
        Dim FcwcRd1 As Double, FcwcRd2 As Double, FcwcRd3 As Double, hwb As Double
        Dim kwc As Double, λp As Double, ρ As Double, ω As Double, σcomEd As Double, γ As Double
        Dim E As Integer = 210000

        ' Résistance de l'âme de la poutre comprimée
        '-------------------------------------------
        rtf.WriteStartGroup()
        rtf.FontSize = 12

        rtf.FontSize = 9

        ' Clear web height between the flanges.
        hwb = hb - 2 * tfb

        ' la résistance de l'âme de la poutre est prise réduite dans la plus petite section le long du jarret 
        ' La plus petite section le long de la poutre se situe juste après la fin de l'extrémité arrondie du jarret 

        Avb = Ab - 2 * bb * tfb + (twb + 2 * rb) * tfb

        ' The shear area has a floor at the clear web area. The line above removes both flanges
        ' and adds back the strip (twb + 2·rb)·tfb.
        If Avb < hwb * twb Then Avb = hwb * twb

        Select Case Mod_Prof
            Case 1, 2, 3
                ' Web depth between the root fillets, used in the plate slenderness λp.
                dwb = hb - 2 * (tfb + rb)

            Case Else

        End Select

        rtf.WriteString("α = " + (α * 180 / Math.PI).ToString("#0.00") + " ° - Angle de la traverse par rapport à l'horizontale.")
        rtf.NewLine()

        ' hjar0 is the rise of the haunch along its length Ljar at slope α. hjar is the depth left
        ' at the column after removing the overhangs epu and epd and the beam depth. Their sum
        ' sets γ, the slope of the haunch flange.
        hjar0 = Ljar * Math.Sin(α)
        hjar = hp - epu - epd - hb
        hjarTot = hjar0 + hjar

        γ = Math.Atan(hjarTot / Ljar)
        rtf.WriteString("γ = " + (γ * 180 / Math.PI).ToString("#0.00") + " ° - Angle du jarret par rapport à l'horizontale.")
        rtf.NewLine()

        ' For example, tfb = 0.0102, afc = 0.005 and rb = 0.015 give 0.0102 + 0.0141 + 0.126 =
        ' 0.1503 m, printed as 150.3 mm.
        beff = tfb + 2 * Math.Sqrt(2) * afc + 5 * (tfb + rb)
        rtf.WriteString("beff = " + (beff * 1000).ToString("#,##0.0") + " mm - Largeur efficace de l'âme de la poutre en compression")
        rtf.NewLine()

        rtf.WriteString("Avb = " + (Avb * 10000).ToString("#,##0.00") + " cm² - Aire de cisaillement de la poutre.")
        rtf.NewLine()


        ω = Omega(beff, twb, Avb, 1)
        rtf.WriteString("ω = " + ω.ToString("0.00") + " - Coefficient réducteur pour interaction avec cisaillement")
        rtf.NewLine()

        σcomEd = fyP
        ' σcomEd is set equal to fyP just above, so the ratio is 1, this branch runs and kwc =
        ' 0.7.
        If σcomEd > 0.7 * fyP Then
            kwc = 1.7 - σcomEd / fyP
        Else
            kwc = 1
        End If

        rtf.WriteString("kwc = " + kwc.ToString("0.00") + " - Coefficient réducteur pour interaction avec compression âme")
        rtf.NewLine()

        ' The factor 100000 converts MPa × m² to daN: 1 MPa over 1 m² is 10⁶ N, or 10⁵ daN.
        FcwcRd1 = ω * kwc * beff * twb * fyP * 100000 / γm0

        rtf.WriteString("FcwcRd1 = " + FcwcRd1.ToString("#,##0.0") + " daN - Résistance de calcul de l'âme de la poutre comprimé non raidie.")
        rtf.NewLine()

        rtf.NewLine()
        rtf.Italic = True
        rtf.WriteString("Calcul de l'effort limite: ")
        rtf.Italic = False
        rtf.NewLine()

        rtf.WriteString("dwb = " + (dwb * 1000).ToString("#,##0.0") + " mm ")
        rtf.NewLine()
        ' λp (élançement de plaque)
        λp = 0.932 * Math.Sqrt(beff * dwb * fyP / (E * twb ^ 2))
        rtf.WriteString("λp = " + λp.ToString("#0.00") + " - élancement de plaque")
        rtf.NewLine()

        ' ρ (coeff de réduction de plaque correspondant au flambement)
        If λp > 0.72 Then
            ρ = (λp - 0.2) / λp ^ 2
        Else
            ρ = 1
        End If
        ' ρ comes from the λp test above. For example, λp = 1.0 gives (1.0 − 0.2)/1.0² = 0.8; at
        ' λp of 0.72 or less there is no reduction.
        rtf.WriteString("ρ = " + ρ.ToString("0.00") + " - Coefficient réducteur pour flambement")
        rtf.NewLine()

        ' Same expression as FcwcRd1, with ρ added and γm1 in place of γm0.
        FcwcRd2 = ω * kwc * ρ * beff * twb * fyP * 100000 / γm1


        rtf.WriteString("FcwcRd2 = " + FcwcRd2.ToString("#,##0.0") + " daN - Limite de résistance de calcul de l'âme du poteau comprimé non raidie.")
        rtf.NewLine()

        If lpg > 0.000001 Then
        Else
            ' Governing web value before the haunch projection is applied.
            FcwbRd = Math.Min(FcwcRd1, FcwcRd2)

            ' The cap test compares the unprojected minimum with FcwcRd3. In this branch the
            ' minimum is projected first and the cap is applied after that.
            If hb > 0.6 And FcwbRd > (tfb * bb * fyP * 100000 / 0.8) Then

                rtf.WriteString("Hauteur de la poutre > 600mm et pas de raidisseur: limitation de la contribution de l'âme de la poutre à la résistance à la compression.")
                rtf.NewLine()

                FcwcRd3 = tfb * bb * fyP * 100000 / 0.8

                rtf.WriteString("FcwcRd3 = " + FcwcRd3.ToString("#,##0.0") + " daN - Valeur de la limitation ")
                rtf.NewLine()


                rtf.WriteString("FcwbRd = min(FcwbRd1,FcwbRd2)  = " + FcwbRd.ToString("#,##0.0") + " daN - Valeur de compression dans l'âme de la poutre.")
                rtf.NewLine()

                rtf.WriteString("Pour obtenir cette force de compression dans l'âme de la poutre, le jarret doit exercer cette même force multipliée par un facteur de correction égal à la projection de cette force sur la semelle du jarret et ramené perpendiculairement au poteau.")
                rtf.NewLine()

                rtf.WriteString("La résistance de calcul totale ΣFtrd sera ensuite évaluée par rapport à cette force de compression suivant les conditions de §6.2.7.2(7) 4ième point.")
                rtf.NewLine()
                ' For example, α = 5° and γ = 30° give cos 30° / sin 25° ≈ 0.866 / 0.423 ≈ 2.05.
                ' The haunch force is then about twice the web force.
                rtf.WriteString("Ce facteur de correction est pris égal à: cos(γ)/sin(γ-α) = " + (Math.Cos(γ) / Math.Sin(γ - α)).ToString("#0.00"))
                rtf.NewLine()
                rtf.NewLine()

                FcwbRd = Math.Min(FcwcRd1, FcwcRd2)
                FcwbRd = FcwbRd * (Math.Cos(γ) / Math.Sin(γ - α))

                rtf.WriteString("FcwbRd = min(FcwbRd1,FcwbRd2) . [cos(γ)/sin(γ-α)]  = " + FcwbRd.ToString("#,##0.0") + " daN - Valeur de projection de résistance de calcul.")
                rtf.NewLine()
                rtf.NewLine()

                ' The smaller of the projected resistance and FcwcRd3 is kept.
                FcwbRd = Math.Min(FcwbRd, FcwcRd3)

                rtf.WriteString("FcwbRd = min(FcwbRd,FcwbRd3)  = " + FcwbRd.ToString("#,##0.0") + " daN - Valeur retenue résistance de calcul.")
                rtf.NewLine()
            Else
                rtf.NewLine()
                rtf.WriteString("FcwbRd = min(FcwbRd1,FcwbRd2)  = " + FcwbRd.ToString("#,##0.0") + " daN - Valeur de compression dans l'âme de la poutre.")
                rtf.NewLine()

                rtf.WriteString("Pour obtenir cette force de compression dans l'âme de la poutre, le jarret doit exercer cette même force multipliée par un facteur de correction égal à la projection de cette force sur la semelle du jarret et ramené perpendiculairement au poteau.")
                rtf.NewLine()

                rtf.WriteString("La résistance de calcul totale ΣFtrd sera ensuite évaluée par rapport à cette force de compression suivant les conditions de §6.2.7.2(7) 4ième point.")
                rtf.NewLine()
                rtf.WriteString("Ce facteur de correction est pris égal à: cos(γ)/sin(γ-α) = " + (Math.Cos(γ) / Math.Sin(γ - α)).ToString("#0.00"))
                rtf.NewLine()
                rtf.NewLine()

                ' In this branch there is no cap: the projected minimum is the final value.
                FcwbRd = FcwbRd * (Math.Cos(γ) / Math.Sin(γ - α))

                rtf.WriteString("FcwbRd = FcwbRd . [cos(γ)/sin(γ-α)]  = " + FcwbRd.ToString("#,##0.0") + " daN - Valeur retenue résistance de calcul.")
                rtf.NewLine()
            End If
        End If
        ' Closes the group opened at the start, so every line of this check sits inside it.
        rtf.WriteEndGroup()

    End Sub

#End Region

#Region "Evaluation de la résistance à la flexion en traction des rangées de boulons tendues"


    ''' <summary>
    ''' For each bolt row 1..nbRange taken on its own, fills four ByRef arrays in daN: column web in
    ''' tension, column flange and end plate as T-stubs, and beam web in tension. The flange and the
    ''' plate each take the smaller of mode 1, 4·Mpl1/m, and mode 2, (2·Mpl2 + n·Ft3Rd)/(m + n),
    ''' where Mpl = 0.25·leff·t²·fy. Each is then bounded by Ft3Rd. Being indexed from 1, the arrays
    ''' need at least nbRange + 1 slots.
    ''' </summary>
    Private Sub Resistance_rangee_boulon_isole(ByVal tfc As Double, ByVal twc As Double, ByVal Avc As Double, ByVal fyC As Integer,
                                               ByVal β As Double, ByVal e1 As Double, ByVal e2 As Double, ByVal ec As Double, ByVal mc As Double, ByVal Ft3Rd As Double,
                                               ByVal γm0 As Double, ByVal twb As Double, ByVal fyP As Integer, ByVal debord As Boolean,
                                               ByVal mp As Double, ByVal mx As Double, ByVal tp As Double, ByVal fyPl As Integer, ByVal nbRange As Integer,
                                               ByVal leffcpC() As Double, ByVal leffncC() As Double, ByVal leffcpP() As Double, ByVal leffncP() As Double,
                                               ByRef FtfcRd() As Double, ByRef FtwcRd() As Double, ByRef FtepRd() As Double, ByRef FtwbRd() As Double)

        Dim i As Integer
        Dim Fa1Rd As Double, Fa3Rd As Double, Fa2Rd As Double
        Dim leff As Double, leffc As Double, leffnc As Double
        Dim ec1 As Double, mec As Double, mpt As Double
        Dim ω As Double

        For i = 1 To nbRange

            ' The effective length for the web is the smaller of the circular and non-circular
            ' lengths, and ω uses that same length together with β.
            leff = Math.Min(leffcpC(i), leffncC(i))
            ω = Omega(leff, twc, Avc, β)
            FtwcRd(i) = ω * leff * twc * fyC * 100000 / γm0

            ' leffc ends up equal to that same minimum. leffnc keeps the non-circular length,
            ' which is used for mode 2.
            If leffncC(i) > leffcpC(i) Then
                leffc = leffcpC(i)
            Else
                leffc = leffncC(i)
            End If
            leffnc = leffncC(i)

            ' n is the smaller of e2 and ec, then limited to 1.25·mc. For example, e2 = 0.05, ec =
            ' 0.06 and mc = 0.03 give 0.05, which is capped to 0.0375.
            If e2 > ec Then
                ec1 = ec
            Else
                ec1 = e2
            End If

            mec = ec1
            If mec > 1.25 * mc Then
                mec = 1.25 * mc
            End If

            ' Plastic moments of the flange for modes 1 and 2. For example, leffc = 0.2, tfc =
            ' 0.015, fyC = 235 and γm0 = 1 give about 264.4 daN·m. With mc = 0.03, mode 1 is then
            ' 4 × 264.4 / 0.03 ≈ 35,250 daN.
            Fa1Rd = 0.25 * leffc * tfc ^ 2 * fyC * 100000 / γm0
            Fa2Rd = 0.25 * leffnc * tfc ^ 2 * fyC * 100000 / γm0


            Fa3Rd = 4 * Fa1Rd / mc
            ' Fa2Rd is read as Mpl2 on the right-hand side before it is overwritten with the mode
            ' 2 force.
            Fa2Rd = (2 * Fa2Rd + mec * Ft3Rd) / (mc + mec)

            FtfcRd(i) = Math.Min(Fa3Rd, Fa2Rd)

            ' Vérification que la somme des efforts de chaque rangée dans la semelle poteau
            '> à la résistance de calcul de la semelle du poteau 
            FtfcRd(i) = Math.Min(FtfcRd(i), Ft3Rd)

            ' When debord is set, row 1's plate T-stub uses e1 as n and mx as m. Every other row
            ' uses min(e2, ec) and mp.
            If i = 1 And debord = True Then
                ec1 = e1
                mpt = mx
            Else
                mpt = mp
                If e2 > ec Then
                    ec1 = ec
                Else
                    ec1 = e2
                End If
            End If

            If leffncP(i) > leffcpP(i) Then
                leffc = leffcpP(i)
            Else
                leffc = leffncP(i)
            End If
            leffnc = leffncP(i)

            mec = ec1
            If mec > 1.25 * mpt Then
                mec = 1.25 * mpt
            End If

            Fa1Rd = 0.25 * leffc * tp ^ 2 * fyPl * 100000 / γm0
            Fa2Rd = 0.25 * leffnc * tp ^ 2 * fyPl * 100000 / γm0

            Fa3Rd = 4 * Fa1Rd / mpt
            Fa2Rd = (2 * Fa2Rd + mec * Ft3Rd) / (mpt + mec)

            FtepRd(i) = Math.Min(Fa3Rd, Fa2Rd)

            ' Vérification que la somme des efforts de chaque rangée dans le platine
            '> à la résistance de calcul du platine
            FtepRd(i) = Math.Min(FtepRd(i), Ft3Rd)


            leff = Math.Min(leffcpP(i), leffncP(i))
            ' The beam web in tension carries no ω reduction, unlike the column web.
            FtwbRd(i) = leff * twb * fyP * 100000 / γm0

        Next

    End Sub

    ''' <summary>
    ''' Same T-stub evaluation as for rows taken alone, but using the group effective lengths and
    ''' filling the group arrays. Two things differ. The plate always uses mp and min(e2, ec), with
    ''' no e1/mx case. When debord is set, row 1's plate value is set to 0 after it is computed.
    ''' </summary>
    Private Sub Resistance_rangee_boulon_groupe(ByVal tfc As Double, ByVal twc As Double, ByVal Avc As Double, ByVal fyC As Integer,
                                               ByVal β As Double, ByVal e1 As Double, ByVal e2 As Double, ByVal ec As Double, ByVal mc As Double, ByVal Ft3Rd As Double,
                                               ByVal γm0 As Double, ByVal twb As Double, ByVal fyP As Integer, ByVal debord As Boolean,
                                               ByVal mp As Double, ByVal mx As Double, ByVal tp As Double, ByVal fyPl As Integer, ByVal nbRange As Integer,
                                               ByVal leffcpgC() As Double, ByVal leffncgC() As Double, ByVal leffcpgP() As Double, ByVal leffncgP() As Double,
                                               ByRef FtfcRdG() As Double, ByRef FtwcRdG() As Double, ByRef FtepRdG() As Double, ByRef FtwbRdG() As Double)

        Dim i As Integer
        Dim Fa1Rd As Double, Fa3Rd As Double, Fa2Rd As Double
        Dim ω As Double
        Dim leff As Double, leffc As Double, leffnc As Double
        Dim ec1 As Double, mec As Double

        For i = 1 To nbRange

            ' Résistance de chaque rangée dans l'âme du poteau
            leff = Math.Min(leffcpgC(i), leffncgC(i))
            ω = Omega(leff, twc, Avc, β)
            ' Column web resistance of the row within the group, reduced by ω.
            FtwcRdG(i) = ω * leff * twc * fyC * 100000 / γm0

            'Résistance de chaque rangée dans la semelle du poteau

            ' Modèle I: chaque rangée agit isolément
            '""""""""""""""""""""""""""""""""""""""""

            If leffncgC(i) > leffcpgC(i) Then
                leffc = leffcpgC(i)
            Else
                leffc = leffncgC(i)
            End If
            leffnc = leffncgC(i)

            If e2 > ec Then
                ec1 = ec
            Else
                ec1 = e2
            End If
            mec = ec1

            ' The cap on n uses mc for the column flange.
            If mec > 1.25 * mc Then
                mec = 1.25 * mc
            End If

            Fa1Rd = 0.25 * leffc * tfc ^ 2 * fyC * 100000 / γm0
            Fa2Rd = 0.25 * leffnc * tfc ^ 2 * fyC * 100000 / γm0

            Fa3Rd = 4 * Fa1Rd / mc
            Fa2Rd = (2 * Fa2Rd + mec * Ft3Rd) / (mc + mec)

            'Fig 44 clause 6.2.6.4.1
            FtfcRdG(i) = Math.Min(Fa3Rd, Fa2Rd)

            ' Vérification que la somme des efforts de chaque rangée dans la semelle poteau
            '> à la résistance de calcul de la semelle du poteau 
            FtfcRdG(i) = Math.Min(FtfcRdG(i), Ft3Rd)

            ' Résistance de chaque rangée dans le platine

            ' Modèle I: chaque rangée agit isolément
            '""""""""""""""""""""""""""""""""""""""""

            If leffncgP(i) > leffcpgP(i) Then
                leffc = leffcpgP(i)
            Else
                leffc = leffncgP(i)
            End If
            leffnc = leffncgP(i)

            If e2 > ec Then
                ec1 = ec
            Else
                ec1 = e2
            End If
            mec = ec1

            ' For the plate, the cap on n uses mp rather than mc.
            If mec > 1.25 * mp Then
                mec = 1.25 * mp
            End If

            Fa1Rd = 0.25 * leffc * tp ^ 2 * fyPl * 100000 / γm0
            Fa2Rd = 0.25 * leffnc * tp ^ 2 * fyPl * 100000 / γm0

            Fa3Rd = 4 * Fa1Rd / mp
            Fa2Rd = (2 * Fa2Rd + mec * Ft3Rd) / (mp + mec)

            ' Fig 44 clause 6.2.6.4.1
            FtepRdG(i) = Math.Min(Fa3Rd, Fa2Rd)

            ' Vérification que la somme des efforts de chaque rangée dans le platine
            '> à la résistance de calcul du platine
            FtepRdG(i) = Math.Min(FtepRdG(i), Ft3Rd)

            If i = 1 And debord = True Then
                ' The value just computed for row 1 is discarded when debord is set.
                FtepRdG(1) = 0
            End If

            'Fig 4.48 Cas d'une rangée de boulons intérieure dans le cas d'un groupe
            'de rangées de boulons isolée par rapport à la semelle du poteau 
            leff = Math.Min(leffcpgP(i), leffncgP(i))
            ' The beam web uses the smaller plate group length, with no ω.
            FtwbRdG(i) = leff * twb * fyP * 100000 / γm0

        Next

    End Sub

    ''' <summary>
    ''' Limits row tension so that rows below row deb do not exceed a line proportional to lever
    ''' arm, lowering Ftrd in place, then prints the comparison table. The limit is forced when the
    ''' joint depth hp − epu − epd exceeds 0.6 m, or when any Kmin code is 6 to 9 (the components
    ''' named in the messages). Otherwise it applies only if a row from deb to nbRange − 1 exceeds
    ''' 1.9·Ft3Rd/2. FtRe keeps the forces before reduction; FtTri holds the limits and stays 0
    ''' where none is computed.
    ''' </summary>
    Private Sub Repartition_Triangulaire(ByVal Kmin() As Integer, ByVal hp As Double, ByVal epu As Double, ByVal epd As Double, ByVal hr() As Double,
                                         ByVal debord As Boolean, ByVal Ft3Rd As Double, ByVal nbRange As Integer,
                                         ByRef Ftrd() As Double, ByRef rtf As RtfAnsiTextWriter)

        Dim i As Integer, j As Integer, deb As Integer
        Dim FtTri() As Double
        Dim FtRe() As Double
        Dim hpt As Double
        Dim vCond1 As Boolean = False
        ReDim FtTri(nbRange)
        ReDim FtRe(nbRange)

        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 9

        rtf.WriteString("Conditions du §6.2.7.2(9): FtrRD<1,9.FtRd")
        rtf.NewLine()
        rtf.NewLine()

        ' With two rows under debord nothing is reduced: FtTri is all 0, and Ftrd is passed as
        ' both the original and the final column.
        If debord = True And nbRange = 2 Then
            rtf.WriteString("Le nombre de rangées est égal à 2 avec une rangée extérieure, les conditions du §6.2.7.2(9) ne s'appliquent pas à cette configuration.")
            rtf.NewLine()
            For i = 1 To nbRange
                FtTri(i) = 0
            Next
            rtf.WriteEndGroup()
            Affichage_Repartition_Triangulaire(nbRange, hr, Ftrd, FtTri, Ftrd, rtf)
        Else

            ' deb is the first row checked: row 1, or row 2 when debord is set.
            If debord = False Then
                deb = 1
            Else
                deb = 2
            End If
            ' Copies the forces before any reduction so the table can show them.
            For j = 1 To nbRange
                FtRe(j) = Ftrd(j)
            Next

            hpt = hp - epu - epd
            If hpt > 0.6 Then
                vCond1 = True
                rtf.WriteString("Hauteur de l'assemblage > 600mm. Application automatique de la clause 6.2.7.2(9) de l'Annexe Nationale.")
                rtf.NewLine()
            Else
                For i = 1 To nbRange

                    ' The first row with code 6, 7, 8 or 9 sets the flag and ends the search, so
                    ' at most one reason is written.
                    If Kmin(i) = 6 Then
                        vCond1 = True
                        rtf.WriteString("Résistance au cisaillement du panneau d'âme du poteau déterminante pour la résistance de l'assemblage pour au moins une rangée de boulons. Application de la clause 6.2.7.2(9) de l'Annexe Nationale.")
                        rtf.NewLine()
                        Exit For
                    ElseIf Kmin(i) = 7 Then
                        vCond1 = True
                        rtf.WriteString("Résistance de l'âme du poteau en compression déterminante pour la résistance de l'assemblage pour au moins une rangée de boulons. Application de la clause 6.2.7.2(9) de l'Annexe Nationale.")
                        rtf.NewLine()
                        Exit For
                    ElseIf Kmin(i) = 8 Then
                        vCond1 = True
                        rtf.WriteString("Résistance de l'aile de la poutre en compression déterminante pour la résistance de l'assemblage pour au moins une rangée de boulons. Application de la clause 6.2.7.2(9) de l'Annexe Nationale.")
                        rtf.NewLine()
                        Exit For
                    ElseIf Kmin(i) = 9 Then
                        vCond1 = True
                        rtf.WriteString("Résistance de l'âme de la poutre en compression déterminante pour la résistance de l'assemblage pour au moins une rangée de boulons. Application de la clause 6.2.7.2(9) de l'Annexe Nationale.")
                        rtf.NewLine()
                        Exit For
                    End If

                Next
            End If
            If vCond1 = False Then
                ' If no row exceeds the bound, the loop leaves i at nbRange, which the next test
                ' reads as "all passed". An Exit For leaves i at the offending row. With deb = 1
                ' and nbRange = 1 the loop body never runs and i = 1 = nbRange.
                For i = deb To nbRange - 1
                    If Ftrd(i) > 1.9 * (Ft3Rd / 2) Then Exit For
                Next
                If i = nbRange Then
                    rtf.WriteString("Toutes les rangées vérifient l'inéquation FtrRd < 1,9.FtRd et les conditions de résistance et de géométrie de l'assemblage n'imposent pas l'obligation de répartition triangulaire. Les conditions du §6.2.7.2(9) sont donc vérifiées.")
                    rtf.NewLine()
                    For i = 1 To nbRange
                        FtTri(i) = 0
                    Next
                Else
                    rtf.WriteString("La valeur de résistance de calcul de la rangée de boulon n°" + i.ToString + " > 1,9.FtRd: application de l'inéquation (6.26) de la clause du §6.2.7.2(9) et des compléments imposés par l'Annexe Nationale pour l'ensemble des rangées de boulons suivantes.")
                    rtf.NewLine()
                    rtf.WriteString("Voir répartition triangulaire dans le tableau ci-après.")
                    rtf.NewLine()

                    ' The triangle is anchored on row deb whichever row triggered it. Each later
                    ' row scales from the possibly lowered Ftrd(deb + 1). For example, Ftrd(deb) =
                    ' 10,000, hr = 0.5, 0.4, 0.3 and Ftrd(deb + 1) = 9,000 give a limit of 8,000,
                    ' which replaces 9,000, and then 6,000 for the next row.
                    FtTri(deb + 1) = Ftrd(deb) * hr(deb + 1) / hr(deb)
                    ' A row is only lowered, never raised, when its limit is below its resistance.
                    If FtTri(deb + 1) < Ftrd(deb + 1) Then
                        FtRe(deb + 1) = Ftrd(deb + 1)
                        Ftrd(deb + 1) = FtTri(deb + 1)
                    End If
                    For i = deb + 2 To nbRange
                        FtTri(i) = Ftrd(deb + 1) * hr(i) / hr(deb + 1)
                        If FtTri(i) < Ftrd(i) Then
                            FtRe(i) = Ftrd(i)
                            Ftrd(i) = FtTri(i)
                        End If
                    Next
                End If
            Else
                If vCond1 = True Then

                    ' Same distribution as above, applied without the 1.9 test because the
                    ' condition was forced.
                    FtTri(deb + 1) = Ftrd(deb) * hr(deb + 1) / hr(deb)
                    If FtTri(deb + 1) < Ftrd(deb + 1) Then
                        FtRe(deb + 1) = Ftrd(deb + 1)
                        Ftrd(deb + 1) = FtTri(deb + 1)
                    End If
                    For i = deb + 2 To nbRange
                        FtTri(i) = Ftrd(deb + 1) * hr(i) / hr(deb + 1)
                        If FtTri(i) < Ftrd(i) Then
                            FtRe(i) = Ftrd(i)
                            Ftrd(i) = FtTri(i)
                        End If
                    Next
                End If
            End If

            rtf.WriteEndGroup()
            ' FtRe, FtTri and the updated Ftrd become the three force columns of the table.
            Affichage_Repartition_Triangulaire(nbRange, hr, FtRe, FtTri, Ftrd, rtf)

        End If

    End Sub

    ''' <summary>
    ''' Writes a five-column table in its own RTF group: a bold header, then one line per row
    ''' 1..nbrange showing the row number, hr in millimetres, the force before reduction, the
    ''' triangular limit and the retained FtRd. The header and every data line declare the five
    ''' cells in the same order and with the same widths, so the columns line up.
    ''' </summary>
    Private Sub Affichage_Repartition_Triangulaire(nbrange As Integer, hr() As Double, FtRe() As Double, FtTri() As Double, Ftrd() As Double, ByRef rtf As RtfAnsiTextWriter)
        Dim i As Integer

        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 9

        rtf.WriteString("Dans un assemblage boulonné comportant plusieurs rangées de boulons tendus, les rangées de boulons sont numérotées en partant de la rangée de boulons la plus éloignée du centre de compression.")
        rtf.NewLine()

        rtf.NewParagraph()
        rtf.Bold = True
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(400, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Nr")
        rtf.EndCell()

        rtf.DeclareCell(700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("hr")
        rtf.EndCell()

        rtf.DeclareCell(1700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ft Resist")
        rtf.EndCell()

        rtf.DeclareCell(1700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ft Triang")
        rtf.EndCell()

        rtf.DeclareCell(1700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("FtRd")
        rtf.EndCell()

        rtf.Bold = False
        rtf.EndRow()

        For i = 1 To nbrange

            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(400, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.Bold = True
            rtf.BeginCell(True)
            rtf.WriteString(i.ToString)
            rtf.Bold = False
            rtf.EndCell()

            rtf.DeclareCell(700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' hr is stored in metres; multiplying by 1000 with format "#" prints whole
            ' millimetres.
            rtf.WriteString((hr(i) * 1000).ToString("#"))
            rtf.EndCell()

            rtf.DeclareCell(1700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(FtRe(i).ToString("#,##0.0"))
            rtf.EndCell()

            rtf.DeclareCell(1700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(FtTri(i).ToString("#,##0.0"))
            rtf.EndCell()

            rtf.DeclareCell(1700, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Ftrd(i).ToString("#,##0.0"))
            rtf.EndCell()
            rtf.EndRow()
        Next

        rtf.WriteEndGroup()

    End Sub

#End Region

#Region "Evaluation de la résistance de l'assemblage dans la zone d'ancrage"

    ''' <summary>
    ''' Computes FvRd in daN as βlg × nbTige × αv × fub × A × 100000 / γm2 and writes αv, βlg and
    ''' FvRd to the report. A is the gross bolt area π·d²/4 with diam in metres, αv is fixed at 0.6,
    ''' and βlg reduces long joints based on the sum of the Y values.
    ''' </summary>
    Private Sub Resistance_Cisaillement_boulon(ByVal Classe As Double, ByVal γm2 As Double, ByVal nbTige As Integer, ByVal diam As Double,
                                               ByVal nbRange As Integer, ByVal Y() As Double, ByRef FvRd As Double, ByRef rtf As RtfAnsiTextWriter)

        Dim i As Integer, fub As Integer
        Dim A As Double, somY As Double
        Dim αv As Double
        Dim βlg As Double

        αv = 0.6


        ' fub in MPa is chosen by bolt class. A class that is not listed leaves fub at 0, and FvRd
        ' is then 0.
        Select Case Classe
            Case 4.6
                fub = 400
            Case 4.8
                fub = 400
            Case 5.6
                fub = 500
            Case 5.8
                fub = 500
            Case 6.8
                fub = 600
            Case 8.8
                fub = 800
            Case 10.9
                fub = 1000
        End Select

        A = Math.PI * diam ^ 2 / 4
        ' somY is the sum of Y(1) through Y(nbRange − 1); with nbRange = 2 it is Y(1) alone.
        somY = Y(1)
        For i = 2 To nbRange - 1
            somY = somY + Y(i)
        Next

        ' For example, diam = 0.02 gives 15·d = 0.3, and somY = 0.5 gives 1 − 0.2/4 = 0.95. The
        ' result is clamped to the range 0.75 to 1.
        If somY > 15 * diam Then
            βlg = (1 - (somY - 15 * diam) / (200 * diam))
            If βlg > 1 Then βlg = 1
            If βlg < 0.75 Then βlg = 0.75
        Else
            βlg = 1
        End If

        ' For example, 2 bolts, diam = 0.02, class 8.8, γm2 = 1.25 and βlg = 1 give 2 × 0.6 × 800
        ' × 3.14e-4 × 100000 / 1.25 ≈ 24,127 daN.
        FvRd = βlg * nbTige * αv * fub * A * 100000 / γm2

        ' 12 mm and 14 mm bolts of the listed classes lose a further 15 %. diam is in metres,
        ' hence the × 1000 in the test.
        If (diam * 1000 = 12 Or diam * 1000 = 14) And (Classe = 4.8 Or Classe = 5.8 Or Classe = 6.8 Or Classe = 8.8 Or Classe = 10.9) Then
            FvRd = 0.85 * FvRd
        End If

        rtf.WriteStartGroup()
        rtf.FontSize = 12

        rtf.FontSize = 9

        rtf.WriteString("αv = " + αv.ToString("#0.00") + "  - Coefficient réducteur sur partie fileté du boulon")
        rtf.NewLine()

        rtf.WriteString("βlf = " + βlg.ToString("#0.00") + "  - Coefficient réducteur pour les assemblages longs")
        rtf.NewLine()

        rtf.WriteString("FvRd = " + FvRd.ToString("#,##0") + " daN - Résistance au cisaillement d'une rangée de boulons")
        rtf.NewLine()

        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Computes the bearing resistance FbRd in daN of a bolt row on a part of thickness tf. αbd =
    ''' min(fub/fup, 1, e1/(3·d0), Yross/(3·d0) − 0.25) and k1 = min(2.8·e2/d0 − 1.7, 1.4·p2/d0 −
    ''' 1.7, 2.5), with p2 = bp − 2·e2. FbRd is twice k1·αbd·fup·diam·tf·100000/γm2.
    ''' </summary>
    Private Sub Pr_diam_boulon(ByVal Modele As Integer, ByVal Traversant As Boolean, ByVal Classe As Double, ByVal fy As Integer, ByVal γm2 As Double, ByVal diam As Double,
                               ByVal nbrange As Integer, ByVal tf As Double, ByVal e1 As Double, ByVal Y() As Double, ByVal e2 As Double, ByVal bp As Double, ByRef FbRd As Double)


        Dim fup As Integer, fub As Integer, i As Integer
        Dim αbd As Double, kbd As Double, d0 As Double, k1 As Double
        Dim Yross As Double
        Dim p2 As Double = bp - 2 * e2

        ' fup in MPa is looked up from the yield grade fy.
        Select Case fy
            Case 235
                fup = 360
            Case 275
                fup = 430
            Case 355
                fup = 510
            Case 420
                fup = 510
            Case 450, 460
                fup = 550
        End Select

        Select Case Classe
            Case 4.6
                fub = 400
            Case 4.8
                fub = 400
            Case 5.6
                fub = 500
            Case 5.8
                fub = 500
            Case 6.8
                fub = 600
            Case 8.8
                fub = 800
            Case 10.9
                fub = 1000
        End Select

        ' With Modele 1 and Traversant, e1 is made so large that e1/(3·d0) cannot govern. e1 is
        ' passed ByVal, so the caller's value is unchanged.
        If Modele = 1 And Traversant = True Then e1 = 1000000

        ' Yross becomes the smallest of Y(1)..Y(nbrange − 1). With one row the loop does not run,
        ' Yross stays 10000 and the spacing term does not govern.
        Yross = 10000

        For i = 1 To nbrange - 1
            If Yross > Y(i) Then Yross = Y(i)
        Next

        αbd = Math.Min(fub / fup, 1)
        ' Hole diameter: bolt diameter plus 2 mm, in metres.
        d0 = diam + 0.002
        kbd = Math.Min(e1 / (3 * d0), Yross / (3 * d0) - 0.25)
        αbd = Math.Min(αbd, kbd)

        ' For example, e2 = 0.04, d0 = 0.022 and bp = 0.2 (so p2 = 0.12) give 2.8 × 0.04/0.022 −
        ' 1.7 ≈ 3.39 and 1.4 × 0.12/0.022 − 1.7 ≈ 5.94. The smaller, 3.39, is then capped to 2.5.
        k1 = Math.Min(2.8 * e2 / d0 - 1.7, 1.4 * p2 / d0 - 1.7)
        k1 = Math.Min(k1, 2.5)

        ' The factor 2 doubles the per-bolt expression, and 100000 converts MPa × m² to daN.
        FbRd = 2 * k1 * αbd * fup * diam * tf * 100000 / γm2

    End Sub


#End Region

End Module
