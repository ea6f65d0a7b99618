' Computes Eurocode 3 column checks: reduced slenderness and Euler critical forces for flexural
' buckling about both axes, lateral-torsional critical moment, slenderness and reduction factors,
' and the cross-section shear and bending resistance under axial force. Each computing routine
' first fetches section properties through Caracteristique_Geometrique for the profile family and
' type, and returns at once when that call clears Verif. Results leave only through ByRef
' parameters. The lateral-torsional routine calls Determination_Kc to update Kc and passes its
' values to Ecriture_Tableau_Deversement. The two Ecriture_Tableau routines shown only format the
' values they are given into RTF tables.
Imports To_Rtf
Imports To_Rtf.RtfAnsiTextWriter

Partial Module EC3
    '+---------------------------------------------------------------------------------------------------------------+
    '+                                    Elancement réduit Flambement                                               +
    '+---------------------------------------------------------------------------------------------------------------+

    Private Sub Elancement_reduit_Flambement(Lcry As Double, Lcrz As Double,
Mod_prof As Integer, Type_prof As Integer, ByRef λredy As Double, ByRef λredz As Double,
fy As Integer, ByRef Ncry As Double, ByRef Ncrz As Double, ByRef Verif As Boolean)

        ' Computes, for each axis, the Euler force Ncr = π²·E·I/Lcr² and the reduced slenderness
        ' λred = sqrt(A·fy/Ncr), with fixed scale factors /100000 and /10 that act together, so
        ' changing one alters λred. A buckling length below 0.1 is treated as no buckling: λred is
        ' fixed at 0.1 and Ncr at 1e12. Example with Iz = 1000, Lcrz = 5, A = 50, fy = 235: Ncrz =
        ' 9.8696·210000·1000/25/100000 ≈ 829.05, and λredz = sqrt(50·235/829.05/10) ≈ 1.190.
        Dim A, Iy, Iz As Double
        ' E is an Integer, but every product with it also involves the Double from Pow, so the
        ' arithmetic is done in Double.
        Dim E As Integer = 210000
        Dim Ma As Integer = Mod_prof
        Dim Mb As Integer = Type_prof

        Dim c As Double = 0
        Dim hw As Double = 0
        Dim b As Double = 0
        Dim tw As Double = 0
        Dim tf As Double = 0
        Dim C1 As Double = 0
        Dim ro As Double = 0
        Dim Cy As Double = 0
        Dim G As Double = 0
        Dim Ic As Double = 0
        Dim It As Double = 0
        Dim Iw As Double = 0
        Dim h As Double = 0
        Dim bs As Double = 0
        Dim Ho As Double = 0
        Dim Ieq As Double = 0
        Dim ex As Double = 0


        ' Arguments are positional ByRef slots; only A, Iy and Iz are read afterwards, and the
        ' other slots receive values that are discarded.
        Call Caracteristique_Geometrique(Ma, Mb, c, hw, b, tw, tf, A, ro, Cy, Iy, Ic, It, G, Iz, Iw, Ieq, C1, ex, Ho, h, bs, Verif)
        If Verif = False Then
            Exit Sub
        End If

        If (Lcrz < 0.1) Then
            λredz = 0.1
            Ncrz = 1000000000000.0
        Else
            ' elancement reduit de la piece - cas de section independante de l'axe de flexion
            Ncrz = System.Math.Pow(System.Math.PI, 2) * E * Iz / System.Math.Pow(Lcrz, 2)
            Ncrz = Ncrz / 100000
            λredz = System.Math.Sqrt(A * fy / Ncrz / 10)
        End If

        ' The y axis repeats the z logic with Iy and Lcry; the axes are independent, so one may
        ' take the short-length branch while the other does not.
        If (Lcry < 0.1) Then
            λredy = 0.1
            Ncry = 1000000000000.0
        Else
            ' elancement reduit de la piece
            Ncry = System.Math.Pow(System.Math.PI, 2) * E * Iy / System.Math.Pow(Lcry, 2)
            Ncry = Ncry / 100000
            λredy = System.Math.Sqrt(A * fy / Ncry / 10)
        End If

    End Sub


    '+---------------------------------------------------------------------------------------------------------------+
    '+                                   Elancement réduit Déversement                                               +
    '+---------------------------------------------------------------------------------------------------------------+

    Private Sub Elancement_reduit_Deversement(classe As Integer, Mod_prof As Integer, Type_prof As Integer, fy As Integer,
Lc As Double, Deversement As Integer, MyEdh As Double, MyEdb As Double, C1 As Double, C2 As Double,
q As Double, Mcr As Double, Zg As Double, ByRef Verif As Boolean, ByRef χLTmod As Double, ByRef λ0 As Double,
Kc As Double, ByRef rtf As RtfAnsiTextWriter)

        ' Computes the elastic critical moment Mcr for the chosen load case, the slenderness λLT0
        ' = sqrt(Wy·fy/Mcr), the reduction factor χLT and its Kc-modified value χLTmod, and also
        ' λ0, the slenderness recomputed with Mcr divided by C1. C1, C2, Mcr and Kc are ByVal, so
        ' values computed here reach the caller only through χLTmod, λ0 and the written table.
        ' Deversement selects the case: 1 end moments only, 2 transverse load with caller-supplied
        ' C1 and C2, 3 end moments plus uniform load, 4 Mcr supplied by the caller.
        Dim Wy, Wely, Wply, c, Ic, Iz, It, Iw, A, z As Double
        Dim k, j, h, b, d, e, f, l, n, mu, ratio, chi, alfa_LT, phi_LT, bet_LT, λLT0, β, phi, eta, fl, fk, fa As Double

        Dim E1 As Integer = 210000
        Dim G1 As Integer = 80770

        ' Only the property lookup is guarded: an exception there shows a message box, clears
        ' Verif and returns before anything is written to rtf.
        Try
            Dim Ma1 As Integer = Mod_prof
            Dim Mb1 As Integer = Type_prof

            Dim b1 As Double = 0
            Dim tw1 As Double = 0
            Dim tf1 As Double = 0
            Dim C11 As Double = 0
            Dim ro1 As Double = 0
            Dim Cz1 As Double = 0
            Dim Iy1 As Double = 0
            Dim Iw1 As Double = 0
            Dim Ieq1 As Double = 0
            Dim G1P As Double = 0
            Dim h1 As Double = 0
            Dim bs1 As Double = 0

            ' Only c, Ic, Wely, Wply, Iz, It and Iw are read later; the other slots receive values
            ' that are discarded.
            Call Caracteristique_Geometrique(Ma1, Mb1, c, Ic, b1, tw1, tf1, C11, ro1, Cz1, A, Wely, Wply, Iy1, Iz, Iw1, Ieq1, G1P, It, Iw, h1, bs1, Verif)
            If Verif = False Then
                Exit Sub
            End If
        Catch ex1 As Exception
            Dim Message As String
            Message = "Désolé, erreur d'identification."
            MessageBox.Show(Message, "EC3 : Module Elancement_reduit_Deversement",
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Verif = False
            Exit Sub
        End Try

        ' Classes 1 and 2 use the plastic section modulus and class 3 the elastic one.
        Select Case classe
            Case 1, 2
                Wy = Wply
            Case 3
                Wy = Wely
            Case 4
                Dim Message As String
                Message = "Désolé, reste à faire."
                MessageBox.Show(Message, "EC3 : Module Elancement_reduit_Deversement",
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Verif = False
                Exit Sub
        End Select

        ' The group opened here is closed only after χLTmod is computed; no branch in between
        ' exits, so it always closes before the table is written.
        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 10

        ' moment critique de déversement - EN (§3.1(2)) et EN Annexe MCR (§3.1 §3.2 §3.3 §3.4 §3.5
        Select Case Deversement
            Case 1 ' Poteau soumis seulement à des moments d'extrémité
                ' h receives the end moment of larger magnitude and b the other, so ratio = b/h
                ' stays within −1..1; equal magnitudes take the Else branch.
                If System.Math.Abs(MyEdh) > System.Math.Abs(MyEdb) Then
                    h = MyEdh   ' MyEdh est toujours la plus grande valeur...
                    b = MyEdb
                Else
                    h = MyEdb
                    b = MyEdh
                End If
                ' ratio drives C1 below: ratio 1 gives C1 = 1, ratio 0 gives 1/sqrt(0.325) ≈
                ' 1.754, and ratio −1 gives 1/sqrt(0.154) ≈ 2.548.
                ratio = b / h
                ' C1 (Annexe MCR §3.2)
                C1 = 1 / System.Math.Sqrt(0.325 + 0.423 * ratio + 0.252 * System.Math.Pow(ratio, 2))
                ' C2 non usuel
                C2 = 0
                ' Mcr is built in two steps: first the root sqrt(Iw/Iz + Lc²·G·It/(π²·E·Iz)), then
                ' the multiplier C1·π²·E·Iz/Lc²; the 0.1 and 0.00001 factors are fixed scalings of
                ' the section properties. With C2 = 0 the load-height term drops out.
                Mcr = System.Math.Sqrt(Iw * 0.1 / Iz + System.Math.Pow(Lc, 2) * G1 * It / (System.Math.Pow(System.Math.PI, 2) * E1 * Iz))
                Mcr = C1 * (System.Math.Pow(System.Math.PI, 2) * E1 * Iz * 0.00001 / System.Math.Pow(Lc, 2)) * Mcr
                ' Determination du facteur Kc
                Call Determination_Kc(MyEdh, MyEdb, Deversement, Kc)
                rtf.WriteString("Poteau seulement soumis à des moments d'extrémité - §3.2 de l'annexe MCR")
                rtf.NewLine()
            ' Case 2 uses C1, C2 and Zg exactly as passed in and leaves Kc unchanged; the (C2·Zg)²
            ' term under the root together with the −C2·Zg after it make a positive C2·Zg lower
            ' Mcr.
            Case 2 ' Poteau avec charge transversale
                rtf.WriteString("Poteau avec charge transversale - §3.3 de l'annexe MCR")
                rtf.NewLine()
                Mcr = System.Math.Sqrt(Iw * 0.1 / Iz + System.Math.Pow(Lc, 2) * G1 * It / (System.Math.Pow(System.Math.PI, 2) * E1 * Iz) + System.Math.Pow((C2 * Zg), 2))
                Mcr = C1 * (System.Math.Pow(System.Math.PI, 2) * E1 * Iz * 0.00001 / System.Math.Pow(Lc, 2)) * (Mcr - C2 * Zg)
            Case 3
                rtf.WriteString("Poteau avec moments d'extrémité et charge uniformément répartie - §3.4 de l'annexe MCR")
                rtf.NewLine()
                If System.Math.Abs(MyEdh) > System.Math.Abs(MyEdb) Then
                    h = MyEdh   ' MyEdh est toujours la plus grande valeur...
                    b = MyEdb
                Else
                    h = MyEdb
                    b = MyEdh
                End If
                ' β is the ratio of the uniform-load moment q·Lc²/8 to the larger end moment h.
                ratio = b / h
                β = q * System.Math.Pow(Lc, 2) / (8 * h)
                ' calcul des valeurs limites données en paragraphe 3.4 de l'annexe MCR
                If System.Math.Abs(β) > 20 Then C1 = 1.127 : C2 = 0.454 : GoTo Z1
                ' Beyond |β| = 20 the limit values C1 = 1.127 and C2 = 0.454 are used and this
                ' block is skipped. a is the variable A declared above, since VB names ignore
                ' case, and b and h are reused here as intermediate terms, so the end moments they
                ' held are gone after this point.
                phi = ratio + 4 * β - 1
                bet_LT = System.Math.Pow(phi, 2) - 8 * β
                a = 0.5 * (1 + phi) + 0.1413364 * bet_LT - 0.6960364 * phi * β + 0.9126223 * System.Math.Pow(β, 2)
                f = 0.5 * (1 + phi) + 0.1603341 * bet_LT - 0.9240091 * phi * β + 1.4281556 * System.Math.Pow(β, 2)
                l = -0.1801266 * phi - 0.0900633 * bet_LT + 0.5940757 * phi * β - 0.9352904 * System.Math.Pow(β, 2)
                b = a * f - System.Math.Pow(l, 2)
                d = 2 * a + f / 2
                j = System.Math.Abs(β + 0.52 * (1 + ratio))
                fl = 0.3
                ' k ramps linearly from n = 0.88 − 0.04·ratio at j = 0 up to 1 at j = fl = 0.3,
                ' and is 1 beyond; for ratio 0 and j = 0.15, k = 0.88 + 0.15·0.12/0.3 = 0.94.
                If j > fl Then k = 1 Else n = 0.88 - 0.04 * ratio : k = n + j * (1 - n) / fl
                ' eta is clamped to 0..1 and mu to at least 1, so C1 = mu·e is never below e.
                eta = 0.5 - (1 - ratio) / (8 * β)
                If eta > 1 Then eta = 1
                If eta < 0 Then eta = 0
                ' Pour un moment nulle en bi - tableau 3.3 page 106 - dans EN annexe MCR §3.4
                mu = System.Math.Abs(1 - eta * (1 - ratio) + 4 * β * eta * (1 - eta))
                If mu < 1 Then mu = 1
                e = k * System.Math.Sqrt((d - System.Math.Sqrt(System.Math.Pow(d, 2) - 4 * b)) / (2 * b))
                C1 = mu * e
                h = System.Math.Abs(0.425 + β + 0.675 * ratio)
                fk = 0.65 - 0.35 * ratio
                ' fa ramps the same way as k: from n = 0.81 + 0.05·ratio at h = 0 up to 1 at h =
                ' fk, and 1 beyond.
                If h > fk Then fa = 1 Else n = 0.81 + 0.05 * ratio : fa = n + h * (1 - n) / fk
                C2 = 0.398 * fa * System.Math.Abs(β) * e
' Both the |β| > 20 shortcut and the full calculation join here, so the Mcr formula and the Kc
' update run for every case-3 input.
Z1:
                Mcr = System.Math.Sqrt(Iw * 0.1 / Iz + System.Math.Pow(Lc, 2) * G1 * It / (System.Math.Pow(System.Math.PI, 2) * E1 * Iz) + System.Math.Pow((C2 * Zg), 2))
                Mcr = C1 * (System.Math.Pow(System.Math.PI, 2) * E1 * Iz * 0.00001 / System.Math.Pow(Lc, 2)) * (Mcr - C2 * Zg)
                ' Determination du facteur Kc - tableau NA.2 page 70 de l'EN 1993-1-5
                Call Determination_Kc(MyEdh, MyEdb, Deversement, Kc)
            ' Case 4 keeps the caller's Mcr and does not touch C1, C2 or Kc; λ0 at the end divides
            ' by C1, so the caller's C1 must be nonzero.
            Case 4
                rtf.WriteString("Mcr directement déterminé avec le logiciel LTBeam par exemple")
                rtf.NewLine()
                Mcr = Mcr
        End Select

        λLT0 = System.Math.Sqrt(Wy * 0.001 * fy / Mcr)

        ' In the χLT formula below, alfa_LT acts as the plateau slenderness and bet_LT as the
        ' imperfection factor. Families 1–4 and 10 derive both from Ic/c, with bet_LT also falling
        ' as λLT0 grows; every other family uses 0.2 and 0.76.
        Select Case Mod_prof
            Case 1, 2, 3, 4
                alfa_LT = 0.2 + 0.1 * Ic / c
                bet_LT = 0.4 - 0.2 * Ic * System.Math.Pow(λLT0, 2) / c
            Case 10
                alfa_LT = 0.3 * Ic / c
                bet_LT = 0.5 - 0.25 * Ic * System.Math.Pow(λLT0, 2) / c
            Case Else
                alfa_LT = 0.2 ' pour profil laminé
                bet_LT = 0.76 ' pour profil laminé
        End Select

        ' Clamping bet_LT at 0 keeps the imperfection term from reducing phi_LT.
        If bet_LT < 0 Then bet_LT = 0
        ' EN (1993-1-1 §§6.3.2.2(1) et (2))
        eta = 1
        ' modification facteur de déversement par le facteur Kc dans le cas des sections non constante - annexe NA.2.2 page 70
        z = 1 - 0.5 * (1 - Kc) * (1 - 2 * System.Math.Pow((λLT0 - 0.8), 2))
        ' With Kc = 0.752 and λLT0 = 0.8, z = 1 − 0.5·0.248 = 0.876, so χLTmod = χ/0.876 raises χ
        ' by about 14%; Kc = 1 gives z = 1 and no change.
        If z > 1 Then z = 1
        ' On the plateau (λLT0 ≤ alfa_LT) chi = 1, and chi / z, with z ≤ 1, is capped at 1.
        If λLT0 <= alfa_LT Then
            chi = 1
            χLTmod = 1
        Else
            ' Example with λLT0 = 1.0, alfa_LT = 0.2, bet_LT = 0.76 and eta = 1: phi_LT = 0.5·(1 +
            ' 0.608 + 1) = 1.304, and chi = 1/(1.304 + sqrt(1.700 − 1)) ≈ 0.467.
            phi_LT = 0.5 * (1 + bet_LT * (λLT0 - alfa_LT) + eta * System.Math.Pow(λLT0, 2))
            chi = 1 / (phi_LT + System.Math.Sqrt(System.Math.Pow(phi_LT, 2) - eta * System.Math.Pow(λLT0, 2)))
            ' chi and then χLTmod are each capped by 1/λLT0² and by 1, so dividing by z can never
            ' lift the result above those limits.
            If chi > 1 / System.Math.Pow(λLT0, 2) Then chi = 1 / System.Math.Pow(λLT0, 2)
            If chi > 1 Then chi = 1
            χLTmod = chi / z
            If χLTmod > 1 / System.Math.Pow(λLT0, 2) Then χLTmod = 1 / System.Math.Pow(λLT0, 2)
            If χLTmod > 1 Then χLTmod = 1
        End If
        rtf.WriteEndGroup()

        ' The table receives the local C1, C2, Kc and Mcr values computed above, which the caller
        ' does not otherwise see.
        Call Ecriture_Tableau_Deversement(Lc, C1, C2, Zg, Mcr, λLT0, alfa_LT, bet_LT, eta, Kc, z, chi, χLTmod, rtf)

        Dim Mrk As Double
        ' Dividing Mcr by C1 removes the moment-distribution factor, giving the slenderness for a
        ' uniform-moment reference; with C1 = 1.754, λ0 = λLT0·sqrt(1.754) ≈ 1.32·λLT0.
        Mrk = Mcr / C1
        λ0 = System.Math.Sqrt(Wy * 0.001 * fy / Mrk)

    End Sub
    '+---------------------------------------------------------------------------------------------------------------+
    '+                                          Determination Kc                                                     +
    '+---------------------------------------------------------------------------------------------------------------+
    Private Sub Determination_Kc(MyEdh As Double, MyEdb As Double, deversement As Integer, ByRef kc As Double)
        ' Sets kc only for cases 1 and 3; cases 2 and 4, and any other value, leave the caller's
        ' value unchanged. Kc and kc are one variable, since VB names ignore case.
        Select Case deversement
            Case 1
                Dim Z As Double
                ' A single zero end already yields Z = 0 through the ratio; the guard matters when
                ' both moments are zero, where the ratio would be 0/0.
                If MyEdh = 0 Or MyEdb = 0 Then
                    Z = 0
                Else
                    ' Z is ψ of EN 1993-1-1 Table 6.6, the smaller end moment over the larger, signed.
                    ' Z = 1 gives kc = 1, Z = 0 gives 1/1.33 = 0.752, and Z = −1 gives 1/1.66 = 0.602.
                    If Math.Abs(MyEdh) > Math.Abs(MyEdb) Then Z = MyEdb / MyEdh Else Z = MyEdh / MyEdb
                End If
                kc = 1 / (1.33 - 0.33 * Z)
            Case 2
                Exit Sub
            Case 3
                If MyEdh = 0 And MyEdb = 0 Then Kc = 0.94 Else Kc = 0.91
            Case 4
                Exit Sub
        End Select
    End Sub

    '+---------------------------------------------------------------------------------------------------------------+
    '+                                    Vérification Résitance Poteau                                                  +
    '+---------------------------------------------------------------------------------------------------------------+

    Private Sub Verification_Resistance_Poteau(
Mod_prof As Integer, num_prof As Integer, Classe As Integer, fy As Integer,
Ned As Double, Ved As Double, Med As Double, ByRef VplRd As Double, ByRef MnyRd As Double, ByRef σxEd As Double, ByRef Verif As Boolean)

        ' Computes the plastic shear resistance VplRd from a shear area, then either the bending
        ' resistance MnyRd reduced for shear and axial force in classes 1 and 2, or the normal
        ' stress σxEd in class 3. M1 is a resistance divisor set to 1. Outputs not reached by the
        ' chosen class keep their incoming values.
        Dim A, d, e, f, bs, hw, tw, Q, Wpl As Double
        Dim Ma As Integer = Mod_prof
        Dim Mn As Integer = num_prof
        Dim c, i, h, l, j, k, n, R, T, M1, rho As Double
        Dim Ho As Double = 0
        Dim ro As Double = 0
        Dim Cy As Double = 0
        Dim Iy As Double = 0
        Dim G As Double = 0
        Dim Iz As Double = 0
        Dim Cz As Double = 0
        Dim Ieq As Double = 0
        Dim ex As Double = 0
        Dim It As Double = 0
        Dim Iw As Double = 0
        Dim hs As Double = 0
        Dim ts As Double = 0

        ' Only A, e, f, hw, tw, bs, Q and Wpl are read later; Q and Wpl seed R and T, the moduli
        ' reduced for shear.
        Call Caracteristique_Geometrique(Ma, Mn, Ho, e, hw, tw, bs, A, ro, Cy, Iy, Q, Wpl, G, Iz, Cz, Ieq, ex, It, Iw, hs, f, Verif)
        If Verif = False Then
            Exit Sub
        End If

        M1 = 1
        ' A_v_y ZRF2014
        c = e * tw * 0.01
        ' For families 1–4 the shear area is A·100 − 2·e·tw + (hw + 2·bs)·tw, floored at f·hw and
        ' scaled back by 100; family 10 uses f·hw alone. Any other family leaves d at its default
        ' 0, so VplRd is 0 and any positive Ved pushes rho above 0.99, clearing Verif.
        Select Case Mod_prof
            Case 1, 2, 3, 4
                d = A * 100 - 2 * e * tw + (hw + 2 * bs) * tw
                If d < f * hw Then d = f * hw
                d = d / 100
            Case 10
                d = f * hw * 0.01
        End Select
        ' A_v_z ZRF2014
        i = f * hw * 0.01
        ' With d = 20 and fy = 235, 20·235/1.732 ≈ 2713.5, and the division by 10 gives VplRd ≈
        ' 271.3.
        VplRd = d * fy / System.Math.Sqrt(3) / M1
        VplRd = VplRd / 10

        Select Case Classe
            Case 1, 2, 3
            Case 4
                Exit Select
        End Select

        ' k is the scaled axial resistance A·fy and j half the scaled web resistance f·hw·fy; they
        ' are the two thresholds tested below for whether axial force reduces the moment.
        k = A * fy / 10 / M1
        j = 0.5 * f * hw * fy / 1000 / M1

        T = Wpl
        R = Q
        ' Réduction due à l'effort tranchant - EN §6.2.10 (2)
        If Ved > (0.5 * VplRd) Then
            ' P Rho
            rho = (2 * Ved / VplRd - 1) ^ 2
            ' rho is 0 at Ved = 0.5·VplRd and 1 at Ved = VplRd; Ved = 0.75·VplRd gives 0.25. Above
            ' 0.99 Verif is cleared and the routine returns with MnyRd left as passed in.
            If rho > 0.99 Then
                Verif = False
                Exit Sub
            End If
            ' Both moduli lose the same web term rho·i²/(4·hw/10), which grows with rho and with
            ' the web shear area i.
            T = Wpl - rho * i ^ 2 / (4 * hw / 10)
            R = Q - rho * i ^ 2 / (4 * hw / 10)
        End If

        ' Mo_Vdw - Actions issues de l'équilibre plastique de l'âme
        l = T * fy / M1 / 1000

        Select Case Classe
            Case 1, 2
                ' Both thresholds must hold to keep the full moment l; otherwise the reduction
                ' below applies.
                If (Ned <= (0.25 * k)) And (Ned <= j) Then
                    ' §6.2.9.1(2) EN1993-1-1
                    MnyRd = l
                Else
                    ' A_w page 133 - Tableau NA.2 Equation 6.35 EN1993-1-1
                    n = (A - 2 * e * tw * 0.01) / A
                    ' Capping n at 0.5 keeps the divisor 1 − 0.5·n at least 0.75; with n = 0.4 and
                    ' Ned/k = 0.3, MnyRd = l·0.7/0.8 = 0.875·l, and the result is never above l.
                    If n > 0.5 Then n = 0.5
                    ' M.y.Rd - EN (§6.2.9-1)
                    h = Ned / k
                    MnyRd = l * (1 - h) / (1 - 0.5 * n)
                    If MnyRd > l Then MnyRd = l
                End If

            ' Class 3 leaves MnyRd untouched and instead returns the elastic stress Ned/A + Med/Q,
            ' with scale factors 0.1 and 10.
            Case 3
                ' Ed
                σxEd = Ned / A * 0.1 + Med / Q * 10

            Case 4
                ' linear support values of alfa_cr Annexe F de l'EN 1992-1-5 page 86
                Exit Sub
        End Select

    End Sub

    '+---------------------------------------------------------------------------------------------------------------+
    '+                                            Ecriture de tableau                                                +
    '+---------------------------------------------------------------------------------------------------------------+

    Private Sub Ecriture_Tableau_Flambement(i As Integer, lcr As Double, Ncr As Double, λred As Double, α As Double,
χ As Double, ByRef rtf As RtfAnsiTextWriter)

        ' Writes, inside its own RTF group, an italic caption naming the axis and a five-row table
        ' for one axis: buckling length, critical force, reduced slenderness, imperfection factor
        ' and reduction factor, each row as label, value, unit and description cells. i = 1
        ' selects axis y and any other value axis z; the axis letter is doubled in the caption, as
        ' in "yy".
        Dim axe As String
        If (i = 1) Then axe = "y" Else axe = "z"

        ' Tableau
        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 8

        rtf.Italic = True
        rtf.WriteString("Par rapport à l'axe " & axe & axe & " de la section")
        rtf.NewLine()
        rtf.Italic = False
        rtf.NewParagraph()

        rtf.FontSize = 8
        ' Every row declares its four cells with the same widths 1200, 1000, 400 and 4500, so the
        ' columns line up; a cell added to one row needs matching cells in the others.
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Lcr" & axe)
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' #.000 forces no digit before the point, so a length of 0.5 prints as .500, while #0.000
        ' used below prints 0.500.
        rtf.WriteString(lcr.ToString("#.000"))
        rtf.EndCell()

        rtf.DeclareCell(400, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("m")
        rtf.EndCell()

        rtf.DeclareCell(4500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Longueur de flambement du poteau")
        rtf.EndCell()

        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ncr" & axe)
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' #,##0.000 groups thousands with the current culture's separator, so the 1e12 no-buckling
        ' value prints as a long grouped number.
        rtf.WriteString(Ncr.ToString("#,##0.000"))
        rtf.EndCell()

        rtf.DeclareCell(400, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("KN")
        rtf.EndCell()

        rtf.DeclareCell(4500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Force critique de flambement en flexion " & axe & axe)
        rtf.EndCell()

        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λred" & axe)
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(λred.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(400, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(4500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Elancement réduit")
        rtf.EndCell()

        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("α" & axe)
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(α.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(400, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(4500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur d'imperfection")
        rtf.EndCell()

        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("χ" & axe)
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(χ.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(400, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(4500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de flambement")
        rtf.EndCell()

        rtf.EndRow()
        rtf.NewLine()
        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Writes a three-row torsional buckling table: λT, the imperfection factor passed as αZ but
    ''' labelled αT, and χT, with cell widths 1200, 1800, 500 and 2500, and with no caption or
    ''' trailing new line.
    ''' </summary>
    Private Sub Ecriture_Tableau_Flambement_Torsion(λT As Double, αZ As Double, χ As Double, ByRef rtf As RtfAnsiTextWriter)
        ' Tableau
        rtf.WriteStartGroup()
        rtf.FontSize = 12
        rtf.FontSize = 8

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λT")
        rtf.EndCell()

        rtf.DeclareCell(1800, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(λT.ToString("#,##0.000"))
        rtf.EndCell()

        rtf.DeclareCell(500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(2500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Elancement réduit")
        rtf.EndCell()

        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("αT")
        rtf.EndCell()

        rtf.DeclareCell(1800, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' #.000 again drops the leading zero, so values below 1 such as 0.49 print as .490.
        rtf.WriteString(αZ.ToString("#.000"))
        rtf.EndCell()

        rtf.DeclareCell(500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(2500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur d'imperfection")
        rtf.EndCell()

        rtf.EndRow()
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("χT")
        rtf.EndCell()

        rtf.DeclareCell(1800, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(χ.ToString("#.000"))
        rtf.EndCell()

        rtf.DeclareCell(500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(2500, -16777216, VerticalAlign.Center, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de flambement")
        rtf.EndCell()

        rtf.EndRow()
        rtf.WriteEndGroup()

    End Sub


End Module
