' Computes the geometry, weld sizes, weld stresses and bolt resistances of a beam-to-column
' end-plate connection, and writes results into an RTF report through RtfAnsiTextWriter. Lengths
' are in metres, stresses in MPa and forces in daN. Deter_Variable produces debord, e1c, ec, mx
' and mP, which the two leff routines take back as inputs, so it has to run before them. Both leff
' routines get their α coefficient from Alpha. Attache_soudure produces the throats abSt, abSc and
' abw that Resistance_Soudure then checks.
Imports To_Rtf
Partial Module EC3

    ''' <summary>
    ''' Derives the connection geometry and returns it all through ByRef parameters. mP is half the
    ''' bolt gauge bp - 2·e2, less the web and 0.8 of both web-weld legs aw·√2. hr and P are written
    ''' for indices 1 to nbrange and Y is read from index 1, so the arrays are indexed from 1.
    ''' </summary>
    Private Sub Deter_Variable(ByVal Assemblage As Integer, ByVal epu As Double, ByVal epd As Double, _
                               ByVal bc As Double, ByVal twc As Double, _
                               ByVal rc As Double, ByVal ast As Double, ByVal aw As Double, _
                               ByVal e1 As Double, ByVal e2 As Double, ByVal Y() As Double, _
                               ByVal nbrange As Integer, ByVal hp As Double, ByVal bp As Double, _
                               ByVal tfb As Double, ByVal twb As Double, _
                               ByRef debord As Boolean, ByRef mC As Double, ByRef mP As Double, ByRef mx As Double, _
                               ByRef e1c As Double, ByRef ec As Double, _
                               ByRef hr() As Double, ByRef P() As Double, ByRef Z As Double, ByRef rtf As RtfAnsiTextWriter)
        Dim j As Integer
        rtf.WriteStartGroup()

        rtf.FontSize = 12
        rtf.FontSize = 10.0

        ' An overhang is flagged when e1 < epu. mx is epu - e1 less 0.8 of the weld leg ast·√2.
        ' For example, epu=0.08, e1=0.04 and ast=0.006 give mx ≈ 0.0332.
        If e1 < epu Then
            debord = True
            ' mx distance entre le 0.8ast et le rayon de la base du poteau
            mx = epu - e1 - 0.8 * ast * Math.Sqrt(2)
        Else
            debord = False
            mx = 0.0
        End If

        ' Only Assemblage 1 gets column-side values, and every other value gets zeros. ec adds
        ' half of bc - bp to e2, so bc=0.3, bp=0.2 and e2=0.04 give ec=0.09.
        If Assemblage = 1 Then
            ' mC distance entre 0.8rc du poteau et l'axe du cordon avec ec  eloigné de la semelle
            ec = e2 + (bc - bp) / 2

            mC = bc / 2 - twc / 2 - 0.8 * rc - ec
            If debord Then
                e1c = e1
            Else
                ' Without an overhang, e1c is set to 1e9 so that the Math.Min calls on πm + 2·e1C
                ' and 2m + 0.625·e + e1C in leff_tab6_4et6_5_isole keep the inner-row terms for
                ' realistic m.
                e1c = 1000000000.0
            End If
        Else
            ec = 0
            mC = 0.0
            e1c = 0
        End If

        'mP distance du cété du cordon /rangée de boulon dans le cas Traversant ou e2 par rapport au diamètre du poteau

        mP = (bp - 2 * e2 - twb - 2 * (0.8 * aw * Math.Sqrt(2))) / 2

        ' hr(1) takes e1, epd and half of tfb from hp, and each later row is one Y spacing closer.
        ' For example, hp=0.4, e1=0.05, epd=0.02 and tfb=0.01 give hr(1)=0.325; Y(1)=0.09 then
        ' gives hr(2)=0.235 and Z=0.28. Every branch reads hr(2), so nbrange is expected to be at
        ' least 2.
        If debord Then

            'ecartement réel entre le bord du platine et le boulon d'angle 
            hr(1) = hp - e1 - epd - tfb / 2
            For j = 2 To nbrange
                hr(j) = hr(j - 1) - Y(j - 1)
            Next
            'distance moyenne entre les r^ngées pour le calcul de la résistance à la compression suivant §6.2.6.2)
            Z = (hr(1) + hr(2)) / 2

        Else
            ' With two rows and no overhang, hr(2) gets the same value the loop would give, but Z
            ' is hr(1) alone rather than the average.
            If nbrange = 2 Then
                'ecartement réel entre le bord du platine et le boulon d'angle
                hr(1) = hp - e1 - epd - tfb / 2
                hr(2) = hp - Y(1) - e1 - epd - tfb / 2
                Z = hr(1)
            Else
                'ecartement réel entre le bord du platine et le boulon d'angle 
                hr(1) = hp - e1 - epd - tfb / 2
                For j = 2 To nbrange
                    hr(j) = hr(j - 1) - Y(j - 1)
                Next
                'distance moyenne entre les rangées pour le calcul de la résistance à la compression suivant §6.2.6.2)
                Z = (hr(1) + hr(2)) / 2
            End If

        End If

        'ecartement entre les rnagées pour le calcul de la résistance à la traction suivant §6.2.4 et suivant les schémas 6.4 à 6.6 ET 6.10
        For j = 1 To nbrange
            ' Case 1 is tested before Case nbrange, so a single row takes Y(1). End rows take
            ' their one adjacent spacing and inner rows the mean of both, so Y = 0.09, 0.07 gives
            ' P = 0.09, 0.08, 0.07.
            Select Case j
                Case 1
                    P(1) = Y(1)
                Case nbrange
                    P(nbrange) = Y(nbrange - 1)
                Case Else
                    P(j) = (Y(j - 1) + Y(j)) / 2
            End Select
        Next


        rtf.WriteEndGroup()

    End Sub


    ''' <summary>
    ''' Sizes the throats of the beam welds on the end plate (tension flange, web and compression
    ''' flange) and writes each one in mm. Results are in metres, rounded to whole millimetres.
    ''' </summary>
    Private Sub Attache_soudure(ByVal γm0 As Double, ByVal γm2 As Double, _
                             ByVal fyP As Integer, ByVal twb As Double, ByVal tfb As Double, _
                             ByRef abSt As Double, ByRef abSc As Double, ByRef abw As Double, _
                             ByRef rtf As RtfAnsiTextWriter)

        Dim Beta_w As Double
        Dim fuP As Double


        ' Only these five grades are recognised; any other fyP leaves Beta_w and fuP at zero.
        Select Case fyP
            Case 235
                Beta_w = 0.8
                fuP = 360.0
            Case 275
                Beta_w = 0.85
                fuP = 430.0
            Case 355
                Beta_w = 0.9
                fuP = 510.0
            Case 420
                Beta_w = 1.0
                fuP = 510.0
            Case 460
                Beta_w = 1.0
                fuP = 550.0
        End Select

        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 10.0
        rtf.WriteString("- Soudure de la semelle tendue sur la platine d'about " & _
                        " suivant §2.1 du NCCI SN041a")
        rtf.NewLine()
        ' The throat is the part thickness times fy/γM0, times βw·γM2/(fu/√2), halved. For
        ' example, tfb=0.012, fy=235, γM0=1 and γM2=1.25 give 0.005539.
        abSt = tfb * (fyP / γm0) * (Beta_w * γm2 / (fuP / Math.Sqrt(2))) / 2
        ' Scaling by 1000, rounding and dividing back rounds metres to whole millimetres, so
        ' 0.005539 becomes 0.006.
        abSt = Math.Round(abSt * 1000) / 1000
        rtf.InsertTab()
        rtf.WriteString("Epaisseur de la gorge de la soudure a = " & (abSt * 1000).ToString & " mm")
        rtf.NewLine()

        rtf.WriteString("- Soudure de l'âme sur la platine d'about " & _
                 " suivant §2.2 du NCCI SN041a")
        rtf.NewLine()
        abw = twb * (fyP / γm0) * (Beta_w * γm2 / (fuP / Math.Sqrt(2))) / 2
        abw = Math.Round(abw * 1000) / 1000
        rtf.InsertTab()
        rtf.WriteString("Epaisseur de la gorge de la soudure a = " & (abw * 1000).ToString & " mm")
        rtf.NewLine()

        rtf.WriteString("- Soudure de la semelle comprimée suivant §2.3 du NCCI SN041")
        rtf.NewLine()
        ' The compression flange gets a fixed throat: 4 mm below a 12 mm flange thickness, 5 mm
        ' otherwise.
        If tfb < 0.012 Then
            abSc = 0.004
        Else
            abSc = 0.005
        End If
        ' The compression throat is raised to the web throat when the web throat exceeds it by
        ' more than zero and at most 0.03. For example, abw=0.006 lifts abSc from 0.005 to 0.006;
        ' when abw ≤ abSc, abSc keeps its value.
        If abw - abSc <= 0.03 And abw - abSc > 0.0 Then
            abSc = abw
        End If
        rtf.InsertTab()
        rtf.WriteString("Epaisseur de la gorge de la soudure a = " & (abSc * 1000).ToString & " mm")
        rtf.NewLine()
        rtf.WriteEndGroup()

    End Sub


    ''' <summary>
    ''' Checks the flange and web welds with the directional method, using the throats from
    ''' Attache_soudure. The flange weld carries the moment force and the web weld the shear, and
    ''' each result is printed as verified or not against fu/(βw·γM2).
    ''' </summary>
    Private Sub Resistance_Soudure(ByVal Assemblage As Integer, ByVal γm0 As Double, ByVal γm2 As Double, _
                               ByVal fyP As Integer, ByVal twb As Double, ByVal tfb As Double, _
                               ByVal hb As Double, ByVal bb As Double, _
                               ByVal Mbu As Double, ByVal Nbu As Double, _
                               ByVal Vbu As Double, _
                               ByVal fyS As Integer, ByVal abSt As Double, ByVal abSc As Double, ByVal abw As Double, _
                               ByRef rtf As RtfAnsiTextWriter)

        Dim Beta_w As Double
        Dim fup As Double

        Dim sigmaP As Double
        Dim LS As Double
        Dim Fvs As Double
        Dim Tau1 As Double
        Dim tau2 As Double
        Dim σc As Double
        Dim σw As Double
        Dim fvw As Double

        ' Same grade table as Attache_soudure, keyed here on fyS; any other grade leaves Beta_w
        ' and fup at zero.
        Select Case fyS
            Case 235
                Beta_w = 0.8
                fup = 360.0
            Case 275
                Beta_w = 0.85
                fup = 430.0
            Case 355
                Beta_w = 0.9
                fup = 510.0
            Case 420
                Beta_w = 1.0
                fup = 510.0
            Case 460
                Beta_w = 1.0
                fup = 550.0
        End Select
        ' Limit of the directional method, fu / (βw·γM2), shared by the flange and web welds.
        fvw = fup / (Beta_w * γm2)

        ' The flange force is the moment over the lever arm hb - tfb. A negative (compressive) Nbu
        ' adds half its magnitude, while a positive Nbu is ignored. For any Assemblage other than
        ' 10, sigmaP stays zero, so the flange stresses print as 0.
        If Assemblage = 10 Then
            'Platine égale à poutre, on prend donc le Mbu max
            If Nbu < 0 Then
                sigmaP = Math.Abs(Mbu / (hb - tfb)) + Math.Abs(Nbu / 2)
            Else
                sigmaP = Math.Abs(Mbu / (hb - tfb))
            End If
        End If

        rtf.NewLine()
        rtf.Bold = True
        rtf.Underline = True
        rtf.WriteString("3 - Vérification de la résistance des soudures de la poutre sur la platine d'about")
        rtf.NewLine()
        rtf.Bold = False
        rtf.Underline = False

        rtf.WriteString("La méthode de calcul utilisée pour vérifier la résistance des cordons de soudures est la méthode directionnelle définie au §4.5.3.2 de l'EN1993-1-8.")
        rtf.NewLine()
        rtf.NewLine()

        rtf.Underline = True
        rtf.WriteString("Résistance soudure semelle poutre sur platine:")
        rtf.NewLine()
        rtf.Underline = False
        ' The flange weld length counts both faces of the flange, less the web thickness and four
        ' throat thicknesses.
        LS = 2 * bb - twb - 4 * abSt
        σc = sigmaP / (LS * abSt * Math.Sqrt(2)) / 10 ^ 5
        ' The force over LS·abSt, divided by √2, splits equally into σ⊥ and τ⊥ on a 45° throat.
        ' Dividing by 10^5 turns daN/m² into MPa, and with τ2 = 0 the equivalent stress is 2σ. For
        ' example, sigmaP=20000, LS=0.38 and abSt=0.006 give σ ≈ 62.0 and Fvs ≈ 124.0 MPa.
        Tau1 = σc
        tau2 = 0.0
        ' This is the directional-method equivalent stress (σ² + 3(τ1² + τ2²))^0.5, compared in
        ' the printed line with fvw.
        Fvs = Math.Pow(Math.Pow(σc, 2) + 3 * (Math.Pow(Tau1, 2) + Math.Pow(tau2, 2)), 0.5)
        rtf.WriteString("σ = " & σc.ToString("#0.0") & " MPa - contrainte normale perpendiculaire à la gorge")
        rtf.NewLine()
        rtf.WriteString("τ1 = " & Tau1.ToString("#0.0") & " MPa - contrainte tangente (dans le plan de la gorge) perpendiculaire à l'axe de la soudure")
        rtf.NewLine()
        rtf.WriteString("τ2 = " & tau2.ToString("#0.0") & " MPa - contrainte tangente (dans le plan de la gorge) parallèle à l'axe de la soudure")
        rtf.NewLine()
        rtf.WriteString("(σ ^ 2 + 3 * (τ1 ^ 2 + τ2 ^ 2)) ^ 0.5 = " & Fvs.ToString("#0.0") & If(Fvs <= fvw, " MPa < ", " MPa > ") & "fu /(βw. γm2) = " & fvw.ToString("#0.0") & If(Fvs <= fvw, " MPa - Inéquation vérifié", " MPa - Inéquation non vérifiée"))
        rtf.NewLine()
        rtf.NewLine()

        rtf.Underline = True
        rtf.WriteString("Résistance soudure âme poutre sur platine:")
        rtf.NewLine()
        rtf.Underline = False
        ' The web weld runs on both faces over hb - tfb, less four throats. It carries only the
        ' shear parallel to its axis, so σ and τ1 are zero and Fvs = √3·τ2.
        LS = 2 * (hb - tfb) - 4 * abw
        σw = 0.0
        Tau1 = 0.0
        tau2 = Math.Abs(Vbu) / (LS * abw) / 10 ^ 5
        Fvs = Math.Pow(Math.Pow(σw, 2) + 3 * (Math.Pow(Tau1, 2) + Math.Pow(tau2, 2)), 0.5)
        rtf.WriteString("σ = " & σw.ToString("#0.0") & " MPa - contrainte normale perpendiculaire à la gorge")
        rtf.NewLine()
        rtf.WriteString("τ1 = " & Tau1.ToString("#0.0") & " MPa - contrainte tangente (dans le plan de la gorge) perpendiculaire à l'axe de la soudure")
        rtf.NewLine()
        rtf.WriteString("τ2 = " & tau2.ToString("#0.0") & " MPa - contrainte tangente (dans le plan de la gorge) parallèle à l'axe de la soudure")
        rtf.NewLine()
        rtf.WriteString("(σ ^ 2 + 3 * (τ1 ^ 2 + τ2 ^ 2)) ^ 0.5 = " & Fvs.ToString("#0.0") & If(Fvs <= fvw, " MPa < ", " MPa > ") & "fu /(βw. γm2) = " & fvw.ToString("#0.0") & If(Fvs <= fvw, " MPa - Inéquation vérifié", " MPa - Inéquation non vérifiée"))

        rtf.NewLine()
        rtf.NewLine()
        rtf.Underline = True
        rtf.WriteString("Sur l'ensemble des soudures:")
        rtf.NewLine()
        rtf.Underline = False
        ' Only σc is compared with 0.9·fu/γM2, because the web weld's normal stress is zero.
        rtf.WriteString("σ Max = " & σc.ToString("#0.0") & If(σc <= 0.9 * fup / γm2, " < ", " > ") & "0.9 * fu / γm2 = " & (0.9 * fup / γm2).ToString("#0.0") & If(σc <= 0.9 * fup / γm2, " MPa - Inéquation vérifié", " MPa - Inéquation non vérifiée"))
        rtf.NewLine()

    End Sub

    ''' <summary>
    ''' Reads α by bilinear interpolation in a coarse chart. η = m/(m+e) picks the row, clamped to
    ''' 0.2–0.9, and λ = m2/(m+e) picks the column, capped at 1.4. Each step is one tenth.
    ''' </summary>
    Private Function Alpha(ByVal e As Double, ByVal m As Double, ByVal m2 As Double) As Double


        Dim Alpha1 As Double, Alpha2 As Double, lamalpha As Double, lam_alpha As Double, λ1 As Double
        Dim λ As Double
        Dim kλ As Double, kλ1 As Double, lam_kλ As Double
        Dim Eta As Double
        ' Each array is one curve of the chart, and array index k holds the value at λ = k/10.
        Dim Lambda() As Double = {8.0, 8, 8, 8, 8, 8, 8, 8, 8, 8, 8, 8, 8, 8, 8}
        Dim beta2c() = {8.0, 8, 8, 7.9, 7.3, 7.0, 6.9, 6.9, 6.9, 6.9, 6.9, 6.9, 6.9, 6.9, 6.9}
        Dim beta1c() = {8.0, 8, 8, 7.0, 6.5, 6.29, 6.15, 6.0, 5.95, 5.95, 5.95, 5.95, 5.95, 5.95, 5.95}
        Dim beta0c() = {8.0, 8, 7, 6.29, 6.0, 5.75, 5.5, 5.45, 5.4, 5.38, 5.34, 5.3, 5.25, 5.25, 5.25}
        Dim beta0n() = {8.0, 8, 6.29, 5.9, 5.48, 5.25, 5.0, 4.96, 4.92, 4.9, 4.88, 4.86, 4.84, 4.82, 4.8}
        Dim beta1n() = {8.0, 6.9, 5.75, 5.2, 4.9, 4.8, 4.7, 4.65, 4.62, 4.6, 4.59, 4.57, 4.54, 4.52, 4.5}
        Dim beta2n() = {8.0, 6.0, 5.0, 4.7, 4.55, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45}
        Dim beta3() = {8.0, 4.9, 4.5, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45, 4.45}
        Dim Tab(9, 14) As Double
        Dim i As Integer
        Dim ilam As Integer
        Dim rlam As Integer, seta As Integer, kinter As Integer
        ' Curves go into rows 2 to 9, so the row index is ten times η. Rows 0 and 1 are never
        ' read, because the clamp keeps ilam and rlam at 2 or more.
        For i = 0 To 14
            Tab(2, i) = Lambda(i)
            Tab(3, i) = beta2c(i)
            Tab(4, i) = beta1c(i)
            Tab(5, i) = beta0c(i)
            Tab(6, i) = beta0n(i)
            Tab(7, i) = beta1n(i)
            Tab(8, i) = beta2n(i)
            Tab(9, i) = beta3(i)
        Next

        Eta = m / (m + e)
        If Eta > 0.9 Then Eta = 0.9
        If Eta < 0.2 Then Eta = 0.2
        λ = m2 / (m + e)
        If λ > 1.4 Then λ = 1.4

        ' rlam is the tenth at or above η and ilam the one below. An exact tenth such as 0.5 gives
        ' rlam=5 and ilam=4, and the later weight 5 - 4 = 1 then lands on row 5. At η=0.2 both are
        ' 2.
        rlam = Math.Ceiling(Eta * 10)
        ' i locale cela correspond au range Eta
        If rlam > 9 Then
            rlam = 9
            ilam = 9
            'mon tableau de valeur simplifie ne permet pas de valeur supperieur à 9
        Else
            If rlam - 1 < 2 Then
                ilam = 2
                'Pas d'interpolation possible en-dessous de 0.2
            Else
                ilam = rlam - 1
                'rlam prend la valeur supperieure et ilam prend la valeur inferieure
            End If
        End If

        ' seta and kinter bracket λ the same way. λ above 1.4 pins both at the last column.
        seta = Math.Ceiling(λ * 10)
        ' j locale cela correspond au range Lambda
        If seta > 14 Then
            seta = 14
            kinter = 14
        Else
            kinter = seta - 1
        End If
        'seta prend la valeur supperieure et kinter prend la valeur inferieure
        lam_alpha = Tab(rlam, kinter)
        lamalpha = Tab(rlam, seta)
        kλ = lamalpha - lam_alpha
        λ1 = Tab(ilam, kinter)
        kλ1 = Tab(ilam, seta)
        lam_kλ = kλ1 - λ1

        kλ1 = λ * 10 - kinter
        lamalpha = lam_alpha + kλ * kλ1
        lam_kλ = λ1 + lam_kλ * kλ1
        'Interpolation d'ouverture
        kλ1 = Eta * 10 - ilam
        Alpha1 = lamalpha - lam_kλ
        Alpha2 = lam_kλ + Alpha1 * kλ1
        Alpha = Alpha2

    End Function

    ''' <summary>
    ''' Returns kβ, blended from ω1 and ω2, which both fall as beff·twc/avc grows. It is 1 up to
    ''' β=0.5, moves toward ω1 at β=1 and to ω2 at β=2, and any β above 2 matches no case and
    ''' returns 0. For example, a ratio of 0.5 gives ω1 ≈ 0.869, and β=0.75 then gives kβ ≈ 0.934.
    ''' </summary>
    Private Function Omega(ByVal beff As Double, ByVal twc As Double, ByVal avc As Double, ByVal β As Double) As Double

        Dim kβ As Double
        Dim ω1 As Double = 1 / Math.Sqrt(1 + 1.3 * (beff * twc / avc) ^ 2)
        Dim ω2 As Double = 1 / Math.Sqrt(1 + 5.2 * (beff * twc / avc) ^ 2)

        Select Case β
            Case Is <= 0.5
                kβ = 1
            Case Is < 1
                kβ = ω1 + 2 * (1 - β) * (1 - ω1)
            Case 1
                kβ = ω1
            Case Is < 2
                kβ = ω1 + (β - 1) * (ω2 - ω1)
            Case 2
                kβ = ω2
        End Select

        Omega = kβ

    End Function


    Private Sub Resistance_traction_boulon(ByVal Classe As Double, ByVal γm2 As Double, ByVal nbTige As Integer, _
                                        ByVal diam As Double, ByRef Ft3Rd As Double, ByRef rtf As RtfAnsiTextWriter)

        Dim fyb As Integer, fub As Integer
        Dim As_ As Double
        Dim Diam_9 As Double
        ' Bolt classes map to fub in MPa; any other class leaves fub at zero.
        Select Case Classe
            Case 4.6
                fub = 400
                fyb = 240
            Case 4.8
                fub = 400
                fyb = 320
            Case 5.6
                fub = 500
                fyb = 300
            Case 5.8
                fub = 500
                fyb = 400
            Case 6.8
                fub = 600
                fyb = 480
            Case 8.8
                fub = 800
                fyb = 640
            Case 10.9
                fub = 1000
                fyb = 900

        End Select
        'As section efficace de la tige suivant tab 3.4
        Diam_9 = diam * 1000
        Select Case Diam_9
            Case 12
                As_ = 0.0000843
            Case 14
                As_ = 0.000115
            Case 16
                As_ = 0.000157
            Case 18
                As_ = 0.000192
            Case 20
                As_ = 0.000245
            Case 22
                As_ = 0.000303
            Case 24
                As_ = 0.000353
            Case 27
                As_ = 0.000459
            Case 30
                As_ = 0.000561
        End Select
        'Ft,Rd résistance à la traction des boulons
        Ft3Rd = nbTige * 0.9 * fub * As_ * 1000 * 100 / γm2

        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 9.0
        rtf.WriteString("Résistance à la traction de 2 boulons de classe " & Classe.ToString("#.#") & " et de diamètre " & (diam * 1000).ToString & " mm: Ft3Rd = " & Ft3Rd.ToString("#,##0.00") & " daN.")
        rtf.NewLine()
        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' BpRd is the lesser of the column-flange and end-plate punching resistances. fyc and fypl
    ''' must each be 235, 275, 355, 420, 450 or 460, otherwise that resistance is 0.
    ''' </summary>
    Private Sub Resistance_poinçonnement_boulon(ByVal γm2 As Double, ByVal tfc As Double, ByVal fyc As Integer, _
                                          ByVal tp As Double, ByVal fypl As Integer, ByVal Diam As Double, _
                                          ByRef BpRd As Double)

        Dim dm As Double
        Dim Bp1Rd As Double, Bp2Rd As Double, fu As Double

        Select Case fyc
            Case 235
                fu = 360.0
            Case 275
                fu = 430.0
            Case 355
                fu = 510.0
            Case 420
                fu = 510.0
            Case 450, 460
                fu = 550.0
        End Select
        ' dm in millimetres per bolt size; other sizes leave dm at zero and both resistances at
        ' zero.
        Select Case (Diam * 1000)
            Case 12
                dm = 20.5
            Case 14
                dm = 23.7
            Case 16
                dm = 24.58
            Case 18
                dm = 29.1
            Case 20
                dm = 32.4
            Case 22
                dm = 34.5
            Case 24
                dm = 38.8
            Case 27
                dm = 44.2
            Case 30
                dm = 49.6
        End Select
        ' Punching resistance of the column flange. The same dm serves the plate check, while fu
        ' is reassigned from fypl just below.
        Bp1Rd = 0.6 * Math.PI * dm * tfc * fu / γm2
        Select Case fypl
            Case 235
                fu = 360.0
            Case 275
                fu = 430.0
            Case 355
                fu = 510.0
            Case 420
                fu = 510.0
            Case 450, 460
                fu = 550.0
        End Select
        Bp2Rd = 0.6 * Math.PI * dm * tp * fu / γm2
        BpRd = Math.Min(Bp1Rd, Bp2Rd)
        ' With dm in mm and thicknesses in m, multiplying by 100 gives daN, and the factor 2
        ' covers two bolts. For example, M20, tfc=0.015, fu=360 and γM2=1.25 give about 52768 daN
        ' if the plate is the thicker part.
        BpRd = BpRd * 2 * 100 'vis intérieur
    End Sub

    ''' <summary>
    ''' Fills the column-side effective lengths for each row: leffcpC with circular patterns and
    ''' leffncC with non-circular ones. Rows next to a stiffener use α·m, with α from Alpha(ec, m,
    ''' m2). Plain inner rows use 2πm and 4m + 1.25·ec. A free end row also takes the minimum with
    ''' the e1C terms.
    ''' </summary>
    Private Sub leff_tab6_4et6_5_isole(ByVal Traversant As Boolean, ByVal raide As Boolean, ByVal debord As Boolean, _
                                ByVal nbrange As Integer, ByVal Ar As Double, ByVal ec As Double, ByVal m As Double, _
                                ByVal hb As Double, ByVal tfb As Double, ByVal hr As Double, _
                                ByVal e1 As Double, ByVal Y1 As Double, ByVal e1C As Double, _
                                ByVal thu As Double, ByVal thd As Double, ByVal epu As Double, _
                                ByRef leffncC() As Double, ByRef leffcpC() As Double)

        Dim α As Double
        Dim m2 As Double
        Dim LeffcpC1 As Double, LeffcpC2 As Double, LeffncC1 As Double, LeffncC2 As Double
        Dim i As Integer
        ' Named constants so that booleans can serve as Select Case labels.
        Const vraie As Boolean = True, faux As Boolean = False


        For i = 1 To nbrange
            Select Case Traversant
                Case vraie
                    Select Case raide 'même tableaux si poutre assemblé latéralement  faux ou haut et bas en contact vrai
                        Case faux
                            leffcpC(i) = 2 * Math.PI * m
                            leffncC(i) = 4 * m + 1.25 * ec
                        Case vraie
                            Select Case i
                                Case 1  'en pied
                                    ' A stiffener thickness below 1e-7 counts as no stiffener, so
                                    ' the row falls back to the plain inner-row formulas.
                                    If thu < 0.0000001 Then
                                        leffcpC(i) = 2 * Math.PI * m
                                        leffncC(i) = 4 * m + 1.25 * ec
                                    Else
                                        leffcpC(i) = 2 * Math.PI * m
                                        ' m2 runs from row 1 to the toe of the upper stiffener
                                        ' weld: e1 less epu, half the flange, half of thu and 0.8
                                        ' of the weld leg Ar·√2.
                                        m2 = e1 - epu - tfb / 2 - thu / 2 - 0.8 * Ar * Math.Sqrt(2)
                                        α = Alpha(ec, m, m2)
                                        leffncC(i) = α * m
                                    End If
                                Case nbrange
                                    If thd < 0.0000001 Then
                                        leffcpC(i) = 2 * Math.PI * m
                                        leffncC(i) = 4 * m + 1.25 * ec
                                    Else
                                        leffcpC(i) = 2 * Math.PI * m
                                        ' For the last row, m2 runs from its distance hr to the
                                        ' lower stiffener weld toe.
                                        m2 = hr - thd / 2 - 0.8 * Ar * Math.Sqrt(2)
                                        α = Alpha(ec, m, m2)
                                        leffncC(i) = α * m
                                    End If
                                Case Else
                                    leffcpC(i) = 2 * Math.PI * m
                                    leffncC(i) = 4 * m + 1.25 * ec
                            End Select
                    End Select
                Case faux
                    Select Case raide
                        Case faux
                            ' Without stiffeners only row 1 is an end row. With e1C at 1e9 the
                            ' minimums reduce to 2πm and 4m + 1.25·ec.
                            If i = 1 Then  'en pied
                                LeffcpC1 = 2 * Math.PI * m
                                LeffcpC2 = Math.PI * m + 2 * e1C
                                leffcpC(i) = Math.Min(LeffcpC1, LeffcpC2)
                                LeffncC1 = 4 * m + 1.25 * ec
                                LeffncC2 = 2 * m + 0.625 * ec + e1C
                                leffncC(i) = Math.Min(LeffncC1, LeffncC2)
                            Else
                                leffcpC(i) = 2 * Math.PI * m
                                leffncC(i) = 4 * m + 1.25 * ec
                            End If
                        Case vraie
                            ' Stiffened, but with no upper stiffener, row 1 is treated as a free
                            ' end row and only the last row may see the lower stiffener.
                            If thu < 1.0E-08 Then
                                Select Case i
                                    Case 1  'en pied
                                        LeffcpC1 = 2 * Math.PI * m
                                        LeffcpC2 = Math.PI * m + 2 * e1C
                                        leffcpC(i) = Math.Min(LeffcpC1, LeffcpC2)
                                        LeffncC1 = 4 * m + 1.25 * ec
                                        LeffncC2 = 2 * m + 0.625 * ec + e1C
                                        leffncC(i) = Math.Min(LeffncC1, LeffncC2)
                                    Case nbrange
                                        If thd < 0.0000001 Then
                                            leffcpC(i) = 2 * Math.PI * m
                                            leffncC(i) = 4 * m + 1.25 * ec
                                        Else
                                            leffcpC(i) = 2 * Math.PI * m
                                            m2 = hr - thd / 2 - 0.8 * Ar * Math.Sqrt(2)
                                            α = Alpha(ec, m, m2)
                                            leffncC(i) = α * m
                                        End If
                                    Case Else
                                        leffcpC(i) = 2 * Math.PI * m
                                        leffncC(i) = 4 * m + 1.25 * ec
                                End Select

                            Else
                                ' With an upper stiffener, an overhang shifts which rows sit next
                                ' to it: row 1 without overhang, rows 1 and 2 with one.
                                Select Case debord
                                    Case faux
                                        If i = 1 Then
                                            leffcpC(i) = 2 * Math.PI * m
                                            m2 = e1 - epu - tfb / 2 - thu / 2 - 0.8 * Ar * Math.Sqrt(2)
                                            α = Alpha(ec, m, m2)
                                            leffncC(i) = α * m
                                        Else
                                            If thd < 0.0000001 Then
                                                leffcpC(i) = 2 * Math.PI * m
                                                leffncC(i) = 4 * m + 1.25 * ec
                                            Else
                                                If i = nbrange Then
                                                    leffcpC(i) = 2 * Math.PI * m
                                                    m2 = hr - thd / 2 - 0.8 * Ar * Math.Sqrt(2)
                                                    α = Alpha(ec, m, m2)
                                                    leffncC(i) = α * m
                                                Else
                                                    leffcpC(i) = 2 * Math.PI * m
                                                    leffncC(i) = 4 * m + 1.25 * ec
                                                End If
                                            End If
                                        End If
                                    Case vraie
                                        Select Case i
                                            Case 1  'en pied
                                                LeffcpC1 = 2 * Math.PI * m
                                                LeffcpC2 = Math.PI * m + 2 * e1C
                                                leffcpC(i) = Math.Min(LeffcpC1, LeffcpC2)
                                                ' With an overhang, row 1 lies above the flange, so
                                                ' m2 measures epu - e1 upward to the stiffener
                                                ' instead of downward.
                                                m2 = epu - e1 + tfb / 2 - thu / 2 - 0.8 * Ar * Math.Sqrt(2)
                                                α = Alpha(ec, m, m2)
                                                ' Row 1's non-circular length is e1C plus α·m, minus
                                                ' 2m + 0.625·ec.
                                                leffncC(i) = e1C + α * m - (2 * m + 0.625 * ec)
                                            Case 2
                                                leffcpC(i) = 2 * Math.PI * m
                                                ' Row 2 sits Y1 below row 1, so its m2 uses e1 + Y1.
                                                m2 = e1 + Y1 - epu - tfb / 2 - thu / 2 - 0.8 * Ar * Math.Sqrt(2)
                                                α = Alpha(ec, m, m2)
                                                leffncC(i) = α * m
                                            Case Else
                                                If thd < 0.0000001 Then
                                                    leffcpC(i) = 2 * Math.PI * m
                                                    leffncC(i) = 4 * m + 1.25 * ec
                                                Else
                                                    If i = nbrange Then
                                                        leffcpC(i) = 2 * Math.PI * m
                                                        m2 = hr - thd / 2 - 0.8 * Ar * Math.Sqrt(2)
                                                        α = Alpha(ec, m, m2)
                                                        leffncC(i) = α * m
                                                    Else
                                                        leffcpC(i) = 2 * Math.PI * m
                                                        leffncC(i) = 4 * m + 1.25 * ec
                                                    End If
                                                End If
                                        End Select
                                End Select
                            End If

                    End Select
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Fills the end-plate effective lengths for each row. Row 1 is either the first row below the
    ''' flange or, with an overhang, the row in the extension. All other rows, the last included,
    ''' use 2π·mP and 4·mP + 1.25·e2. With nbrange=1, Case 1 wins.
    ''' </summary>
    Private Sub leff_tab6_6_isole(ByVal debord As Boolean, ByVal tfb As Double, ByVal nbrange As Integer, _
                                ByVal Abt As Double, ByVal bp As Double, ByVal e1 As Double, ByVal e2 As Double, _
                                ByVal mP As Double, ByVal mx As Double, ByVal epu As Double, _
                                ByRef leffncP() As Double, ByRef leffcpP() As Double)

        Dim α As Double
        Dim m2 As Double
        Dim LeffcpP1 As Double, LeffcpP2 As Double, LeffcpP3 As Double, LeffncP1 As Double, LeffncP2 As Double
        Dim LeffncP3 As Double, LeffncP4 As Double
        Dim BP_2e2 As Double
        Dim i As Integer
        Const vraie As Boolean = True, faux As Boolean = False


        ' Gauge between the two bolt columns, used as w in the overhang formulas.
        BP_2e2 = bp - 2 * e2
        For i = 1 To nbrange
            Select Case i
                Case 1
                    Select Case debord
                        Case faux
                            leffcpP(i) = 2 * Math.PI * mP
                            ' Below the flange, m2 runs from row 1 to the flange weld toe, and α
                            ' comes from Alpha(e2, mP, m2).
                            m2 = e1 - epu - tfb - 0.8 * Abt * Math.Sqrt(2)
                            α = Alpha(e2, mP, m2)
                            leffncP(i) = α * mP
                        Case vraie
                            ' The overhang row uses mx as m and e1 as the vertical edge distance.
                            ' For example, mx=0.03, e1=0.04, e2=0.04 and bp=0.2 give min(0.1885,
                            ' 0.2142, 0.1742) = 0.1742 for the circular length and min(0.17,
                            ' 0.125, 0.1, 0.145) = 0.1 for the non-circular one.
                            LeffcpP1 = 2 * Math.PI * mx
                            LeffcpP2 = Math.PI * mx + BP_2e2
                            LeffcpP3 = Math.PI * mx + 2 * e2
                            leffcpP(i) = Math.Min(LeffcpP1, LeffcpP2)
                            leffcpP(i) = Math.Min(leffcpP(i), LeffcpP3)
                            LeffncP1 = 4 * mx + 1.25 * e1
                            LeffncP2 = e2 + 2 * mx + 0.625 * e1
                            LeffncP3 = bp / 2
                            LeffncP4 = BP_2e2 / 2 + 2 * mx + 0.625 * e1
                            LeffncP1 = Math.Min(LeffncP1, LeffncP2)
                            LeffncP2 = Math.Min(LeffncP3, LeffncP4)
                            leffncP(i) = Math.Min(LeffncP1, LeffncP2)
                    End Select
                Case nbrange
                    leffcpP(i) = 2 * Math.PI * mP
                    leffncP(i) = 4 * mP + 1.25 * e2
                Case Else
                    leffcpP(i) = 2 * Math.PI * mP
                    leffncP(i) = 4 * mP + 1.25 * e2
            End Select

        Next

    End Sub

End Module
