Imports System.Math

Partial Module EC3

    ' Enveloppe des efforts de la poutre continue (travée, abscisse) remplie par diagramme_enveloppe
    Private Env_Mmax(,), Env_Mmin(,), Env_Tmax(,), Env_Tmin(,) As Double

#Region "Section efficace EN 1993-1-5"

    ''' <summary>
    ''' Effective section of a doubly or singly symmetric I section (EN 1993-1-5 §4.3/4.4), from
    ''' its plates in mm: h, tw, b_sup/tf_sup (top flange, compressed under positive My), b_inf/
    ''' tf_inf. Class 4 parts only are reduced (Classe_Ame, Classe_Semelle). Aeff under pure
    ''' compression (cm²); Ieff_y, Weff_y (cm⁴, cm³) under My with the shift of the neutral axis;
    ''' Ieff_z, Weff_z under Mz. Root fillets are not counted. Cas is not used (one case only).
    ''' </summary>
    Private Sub Car_efficace(ByVal Mod_Prof As Integer, ByVal Type_Prof As Integer, ByVal fy As Integer, ByVal Classe_Ame As Integer, ByVal Classe_Semelle As Integer, ByVal Cas As Integer,
                             ByVal h As Double, ByVal tw As Double, ByVal b_sup As Double, ByVal tf_sup As Double, ByVal b_inf As Double, ByVal tf_inf As Double,
                             ByRef Aeff As Double, Optional ByRef Ieff_y As Double = 0, Optional ByRef Weff_y As Double = 0, Optional ByRef Ieff_z As Double = 0, Optional ByRef Weff_z As Double = 0)

        Dim ε As Double = Sqrt(235 / fy)
        Dim hw As Double = h - tf_sup - tf_inf
        Dim c_sup As Double = (b_sup - tw) / 2
        Dim c_inf As Double = (b_inf - tw) / 2
        Dim ρs, ρi, ρw As Double
        Dim ψ, kσ, bc, beff, be1 As Double
        ' Rectangles de la section efficace : aire, position du centre (z depuis le haut, y depuis l'âme), inerties propres
        Dim nb As Integer = 0
        Dim Ar(6), Zr(6), Iyr(6), Yr(6), Izr(6) As Double
        Dim zg, yg, Itot, Ssum As Double

        '1/ Compression pure : semelles en console (kσ = 0.43) et âme interne (ψ = 1, kσ = 4)
        ρs = Rho_Console(c_sup, tf_sup, ε, 0.43, Classe_Semelle)
        ρi = Rho_Console(c_inf, tf_inf, ε, 0.43, Classe_Semelle)
        ρw = Rho_Interne(hw, tw, ε, 1.0, Classe_Ame)
        Aeff = ((tw + 2 * ρs * c_sup) * tf_sup + (tw + 2 * ρi * c_inf) * tf_inf + ρw * hw * tw) / 100

        '2/ Flexion suivant y : semelle supérieure comprimée réduite, puis âme avec ψ tiré de l'axe neutre
        nb = 0
        Ajout_Rect(nb, Ar, Zr, Iyr, tw + 2 * ρs * c_sup, tf_sup, tf_sup / 2)
        Ajout_Rect(nb, Ar, Zr, Iyr, tw, hw, tf_sup + hw / 2)
        Ajout_Rect(nb, Ar, Zr, Iyr, b_inf, tf_inf, h - tf_inf / 2)
        Centre_Inertie(nb, Ar, Zr, Iyr, zg, Itot)
        bc = zg - tf_sup
        If bc > 0 And bc < hw Then
            ψ = -(hw - bc) / bc
            If ψ > -1 Then
                kσ = 7.81 - 6.29 * ψ + 9.78 * ψ ^ 2
            Else
                kσ = 5.98 * (1 - ψ) ^ 2
            End If
            ρw = Rho_Interne(hw, tw, ε, ψ, Classe_Ame, kσ)
            beff = ρw * bc
            be1 = 0.4 * beff
            ' L'âme perd la bande (bc - beff) entre be1 et la partie tendue
            nb = 1
            Ajout_Rect(nb, Ar, Zr, Iyr, tw, be1, tf_sup + be1 / 2)
            Ajout_Rect(nb, Ar, Zr, Iyr, tw, hw - be1 - (bc - beff), h - tf_inf - (hw - be1 - (bc - beff)) / 2)
            Ajout_Rect(nb, Ar, Zr, Iyr, b_inf, tf_inf, h - tf_inf / 2)
            Centre_Inertie(nb, Ar, Zr, Iyr, zg, Itot)
        End If
        Ieff_y = Itot / 10000
        Weff_y = Itot / Max(zg, h - zg) / 1000

        '3/ Flexion suivant z : demi-semelles comprimées côté bord libre (ψ = 0, kσ = 0.57)
        ρs = Rho_Console(c_sup, tf_sup, ε, 0.57, Classe_Semelle)
        ρi = Rho_Console(c_inf, tf_inf, ε, 0.57, Classe_Semelle)
        nb = 0
        Ajout_Rect(nb, Ar, Yr, Izr, tf_sup, ρs * c_sup, -(tw / 2 + ρs * c_sup / 2))
        Ajout_Rect(nb, Ar, Yr, Izr, tf_sup, tw + c_sup, c_sup / 2)
        Ajout_Rect(nb, Ar, Yr, Izr, tf_inf, ρi * c_inf, -(tw / 2 + ρi * c_inf / 2))
        Ajout_Rect(nb, Ar, Yr, Izr, tf_inf, tw + c_inf, c_inf / 2)
        Ajout_Rect(nb, Ar, Yr, Izr, hw, tw, 0)
        Centre_Inertie(nb, Ar, Yr, Izr, yg, Ssum)
        Ieff_z = Ssum / 10000
        Weff_z = Ssum / Max(Abs(-b_sup / 2 - yg), Abs(b_sup / 2 - yg)) / 1000

    End Sub

    ' Réduction d'une paroi en console (EN 1993-1-5 éq. 4.3) ; classe autre que 4 : pleine
    Private Function Rho_Console(c As Double, t As Double, ε As Double, kσ As Double, Classe As Integer) As Double
        Dim λp As Double = (c / t) / (28.4 * ε * Sqrt(kσ))
        Rho_Console = 1
        If Classe = 4 And λp > 0.748 Then Rho_Console = Min(1, (λp - 0.188) / λp ^ 2)
    End Function

    ' Réduction d'une paroi interne (EN 1993-1-5 éq. 4.2), kσ = 4 par défaut (ψ = 1)
    Private Function Rho_Interne(b As Double, t As Double, ε As Double, ψ As Double, Classe As Integer, Optional kσ As Double = 4) As Double
        Dim λp As Double = (b / t) / (28.4 * ε * Sqrt(kσ))
        Rho_Interne = 1
        If Classe = 4 And λp > 0.5 + Sqrt(0.085 - 0.055 * ψ) Then Rho_Interne = Min(1, (λp - 0.055 * (3 + ψ)) / λp ^ 2)
    End Function

    ' Ajoute un rectangle (largeur b, hauteur t suivant l'axe étudié, centre en z sur cet axe)
    Private Sub Ajout_Rect(ByRef nb As Integer, Ar() As Double, Zr() As Double, Ir() As Double, b As Double, t As Double, z As Double)
        nb += 1
        Ar(nb) = b * t
        Zr(nb) = z
        Ir(nb) = b * t ^ 3 / 12
    End Sub

    ' Centre de gravité et inertie (Huygens) des nb rectangles
    Private Sub Centre_Inertie(nb As Integer, Ar() As Double, Zr() As Double, Ir() As Double, ByRef zg As Double, ByRef I As Double)
        Dim S As Double = 0, Sz As Double = 0
        For k = 1 To nb
            S += Ar(k)
            Sz += Ar(k) * Zr(k)
        Next
        zg = Sz / S
        I = 0
        For k = 1 To nb
            I += Ir(k) + Ar(k) * (Zr(k) - zg) ^ 2
        Next
    End Sub

#End Region

#Region "Poutre continue - équation des trois moments"

    ''' <summary>
    ''' Isostatic results of span Travee (length L(Travee), m) under one load of intensity q:
    ''' Type_Charge 1 uniform on the span, 2 point load at x0, 3 uniform from x0 to the end, 4
    ''' uniform from the start to x0, 5 triangular 0 to q, 6 triangular q to 0, 7 couple at x0.
    ''' Mi(k), T(k): moment and shear at x = k·L/nk, nk = L/0.1. W(1), W(2): EI·rotation of the
    ''' left and right ends. MR(1), MR(2): root moment if the span is a left or right cantilever.
    ''' Cas and Num (load case, load number) are not used here.
    ''' </summary>
    Private Sub Efforts_internes(ByVal Cas As Integer, ByVal Num As Integer, ByVal Type_Charge As Integer, ByVal q As Double, ByVal Travee As Integer, ByVal L() As Double, ByVal x0 As Double,
                                 ByRef MR() As Double, ByRef Mi() As Double, ByRef T() As Double, ByRef W() As Double)
        Dim Lc As Double = L(Travee)
        Dim nk As Integer = Max(1, CInt(Lc / 0.1))
        Dim s1, s2, p1, p2, RA, RB, Ftot As Double
        Dim C As Double = 0
        Dim P As Double = 0

        Select Case Type_Charge
            Case 1 : s1 = 0 : s2 = Lc : p1 = q : p2 = q
            Case 2 : P = q
            Case 3 : s1 = x0 : s2 = Lc : p1 = q : p2 = q
            Case 4 : s1 = 0 : s2 = x0 : p1 = q : p2 = q
            Case 5 : s1 = 0 : s2 = Lc : p1 = 0 : p2 = q
            Case 6 : s1 = 0 : s2 = Lc : p1 = q : p2 = 0
            Case 7 : C = q
        End Select

        ' Réactions : moment par rapport à l'appui droit
        Ftot = Charge_Lin(s1, s2, p1, p2, s1, s2, 0, False) + P
        RA = (Charge_Lin(s1, s2, p1, p2, s1, s2, Lc, True) + P * (Lc - x0) - C) / Lc
        RB = Ftot - RA

        ReDim Mi(nk), T(nk), W(2), MR(2)
        For k = 0 To nk
            Dim x As Double = k * Lc / nk
            Mi(k) = Moment_Iso(x, Lc, RA, s1, s2, p1, p2, P, C, x0)
            T(k) = RA - Charge_Lin(s1, s2, p1, p2, s1, Min(x, s2), 0, False) - If(x > x0, P, 0)
        Next

        ' Rotations des extrémités (Simpson sur 200 intervalles) : EIθ1 = ∫M(L-x)dx/L, EIθ2 = ∫Mx dx/L
        Dim n As Integer = 200
        For k = 0 To n
            Dim x As Double = k * Lc / n
            Dim f As Double = If(k = 0 Or k = n, 1, If(k Mod 2 = 1, 4, 2)) * Lc / n / 3
            Dim M As Double = Moment_Iso(x, Lc, RA, s1, s2, p1, p2, P, C, x0)
            W(1) += f * M * (Lc - x) / Lc
            W(2) += f * M * x / Lc
        Next

        ' Console à gauche (encastrée en x = L) ou à droite (encastrée en x = 0)
        MR(1) = -RA * Lc
        MR(2) = -RB * Lc
    End Sub

    ' Moment isostatique en x (charge linéaire sur [s1, s2], force P et couple C en x0)
    Private Function Moment_Iso(x As Double, Lc As Double, RA As Double, s1 As Double, s2 As Double, p1 As Double, p2 As Double, P As Double, C As Double, x0 As Double) As Double
        Moment_Iso = RA * x - Charge_Lin(s1, s2, p1, p2, s1, Min(x, s2), x, True) - If(x > x0, P * (x - x0), 0) + If(x > x0, C, 0)
    End Function

    ' ∫ p(s) ds (Bras = False) ou ∫ p(s)(x - s) ds (Bras = True) sur [a, b] ⊂ [s1, s2], p linéaire de p1 à p2 (Simpson, exact)
    Private Function Charge_Lin(s1 As Double, s2 As Double, p1 As Double, p2 As Double, a As Double, b As Double, x As Double, Bras As Boolean) As Double
        If b <= a Or s2 <= s1 Then Return 0
        Dim m As Double = (a + b) / 2
        Dim pa As Double = p1 + (p2 - p1) * (a - s1) / (s2 - s1)
        Dim pm As Double = p1 + (p2 - p1) * (m - s1) / (s2 - s1)
        Dim pb As Double = p1 + (p2 - p1) * (b - s1) / (s2 - s1)
        If Bras Then
            Return (b - a) / 6 * (pa * (x - a) + 4 * pm * (x - m) + pb * (x - b))
        Else
            Return (b - a) / 6 * (pa + 4 * pm + pb)
        End If
    End Function

    ''' <summary>
    ''' Adds the isostatic results of span c to load case n: MR2(n, c, 1..2), Mi2(n, c, k),
    ''' T2(n, c, k), W2(n, c, 1..2). The arrays are created or enlarged as needed.
    ''' </summary>
    Private Sub Assemblage(ByVal L() As Double, ByVal n As Integer, ByVal c As Integer, ByVal MR1() As Double, ByVal Mi1() As Double, ByVal T1() As Double, ByVal W1() As Double,
                           ByRef MR2(,,) As Double, ByRef Mi2(,,) As Double, ByRef T2(,,) As Double, ByRef W2(,,) As Double)
        Dim nk As Integer = 2
        For i = 1 To UBound(L)
            nk = Max(nk, Max(1, CInt(L(i) / 0.1)))
        Next
        Agrandir(MR2, n, UBound(L), 2)
        Agrandir(W2, n, UBound(L), 2)
        Agrandir(Mi2, n, UBound(L), nk)
        Agrandir(T2, n, UBound(L), nk)
        For k = 1 To 2
            MR2(n, c, k) += MR1(k)
            W2(n, c, k) += W1(k)
        Next
        For k = 0 To UBound(Mi1)
            Mi2(n, c, k) += Mi1(k)
            T2(n, c, k) += T1(k)
        Next
    End Sub

    ' Crée ou agrandit un tableau (cas, travée, abscisse) en gardant ses valeurs
    Private Sub Agrandir(ByRef Tab(,,) As Double, n As Integer, nc As Integer, nk As Integer)
        If Tab IsNot Nothing Then
            If UBound(Tab, 1) >= n And UBound(Tab, 2) >= nc And UBound(Tab, 3) >= nk Then Exit Sub
        End If
        Dim Nouv(n, nc, nk) As Double
        If Tab IsNot Nothing Then
            For i = 0 To Min(n, UBound(Tab, 1))
                For j = 0 To Min(nc, UBound(Tab, 2))
                    For k = 0 To Min(nk, UBound(Tab, 3))
                        Nouv(i, j, k) = Tab(i, j, k)
                    Next
                Next
            Next
        End If
        Tab = Nouv
    End Sub

    ''' <summary>
    ''' Support moments of load case n by the three-moment equation (constant EI):
    ''' M(i-1)·L(i) + 2·M(i)·(L(i) + L(i+1)) + M(i+1)·L(i+1) = -6·(θ2(i) + θ1(i+1)), with EI·θ from
    ''' W2(n, span, 1..2). The cantilever root moments (MR2) are the known end terms. RgH(n, node)
    ''' and RgH1(node) hold the moments of nodes 1..nbtrav+1 (node i at the left of span i).
    ''' Verif = False if the system is singular.
    ''' </summary>
    Private Sub Moment_sur_appuis(ByVal n As Integer, ByRef RgH1() As Double, ByVal nbtrav As Integer, ByVal nbtravi As Integer, ByVal consolG As Integer, ByVal consolD As Integer,
                                  ByVal L() As Double, ByVal MR2(,,) As Double, ByVal W2(,,) As Double, ByRef RgH(,) As Double, ByRef Verif As Boolean)
        Dim c1 As Integer = 1 + consolG          ' première travée entre appuis
        Dim c2 As Integer = nbtrav - consolD     ' dernière travée entre appuis
        Dim nu As Integer = nbtravi - 2          ' appuis intermédiaires (inconnues)
        Dim Ma(nbtrav + 1) As Double
        Dim aa(nu + 1), bb(nu + 1), cc(nu + 1), dd(nu + 1) As Double

        If consolG = 1 Then Ma(c1) = MR2(n, 1, 1)
        If consolD = 1 Then Ma(c2 + 1) = MR2(n, nbtrav, 2)

        ' Système tridiagonal sur les noeuds c1+1 .. c2
        For j = 1 To nu
            Dim s As Integer = c1 + j
            aa(j) = L(s - 1)
            bb(j) = 2 * (L(s - 1) + L(s))
            cc(j) = L(s)
            dd(j) = -6 * (W2(n, s - 1, 2) + W2(n, s, 1))
            If j = 1 Then dd(j) -= L(s - 1) * Ma(c1)
            If j = nu Then dd(j) -= L(s) * Ma(c2 + 1)
        Next
        ' Méthode de Thomas
        For j = 1 To nu
            If j > 1 Then
                Dim m As Double = aa(j) / bb(j - 1)
                bb(j) -= m * cc(j - 1)
                dd(j) -= m * dd(j - 1)
            End If
            If Abs(bb(j)) < 0.000000000001 Then
                Verif = False
                Exit Sub
            End If
        Next
        For j = nu To 1 Step -1
            Ma(c1 + j) = (dd(j) - If(j < nu, cc(j) * Ma(c1 + j + 1), 0)) / bb(j)
        Next

        RgH1 = Ma
        If RgH Is Nothing OrElse UBound(RgH, 1) < n OrElse UBound(RgH, 2) < nbtrav + 1 Then
            Dim Nouv(n, nbtrav + 1) As Double
            If RgH IsNot Nothing Then
                For i = 0 To Min(n, UBound(RgH, 1))
                    For j = 0 To Min(nbtrav + 1, UBound(RgH, 2))
                        Nouv(i, j) = RgH(i, j)
                    Next
                Next
            End If
            RgH = Nouv
        End If
        For j = 1 To nbtrav + 1
            RgH(n, j) = Ma(j)
        Next
    End Sub

    ''' <summary>
    ''' Final moments and shears of load case n: M(x) = Mi(x) + M(i-1)·(1 - x/L) + M(i)·x/L,
    ''' written back into Mi2; T3(n, c, k) = dM/dx. A cantilever span takes its free end moment 0
    ''' and its root moment, so the same formula gives its moments.
    ''' </summary>
    Private Sub Eléments_de_réduction(ByVal n As Integer, ByVal nbtrav As Integer, ByVal consolG As Integer, ByVal consolD As Integer, ByVal L() As Double, ByVal MR2(,,) As Double,
                                      ByVal RgH(,) As Double, ByRef Mi2(,,) As Double, ByRef T3(,,) As Double)
        Agrandir(T3, n, UBound(Mi2, 2), UBound(Mi2, 3))
        For c = 1 To nbtrav
            Dim nk As Integer = Max(1, CInt(L(c) / 0.1))
            Dim dx As Double = L(c) / nk
            For k = 0 To nk
                Dim x As Double = k * dx
                Mi2(n, c, k) += RgH(n, c) * (1 - x / L(c)) + RgH(n, c + 1) * x / L(c)
            Next
            For k = 0 To nk
                Dim k1 As Integer = Max(0, k - 1)
                Dim k2 As Integer = Min(nk, k + 1)
                T3(n, c, k) = (Mi2(n, c, k2) - Mi2(n, c, k1)) / ((k2 - k1) * dx)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Envelope of the moments and shears over all load cases, per span and abscissa, kept in
    ''' Env_Mmax, Env_Mmin, Env_Tmax and Env_Tmin.
    ''' </summary>
    Private Sub diagramme_enveloppe(ByVal L() As Double, ByVal T3(,,) As Double, ByVal Mi2(,,) As Double, ByVal nbtrav As Integer)
        Dim nk As Integer = UBound(Mi2, 3)
        ReDim Env_Mmax(nbtrav, nk), Env_Mmin(nbtrav, nk), Env_Tmax(nbtrav, nk), Env_Tmin(nbtrav, nk)
        For c = 1 To nbtrav
            For k = 0 To Max(1, CInt(L(c) / 0.1))
                For n = 1 To UBound(Mi2)
                    Env_Mmax(c, k) = Max(Env_Mmax(c, k), Mi2(n, c, k))
                    Env_Mmin(c, k) = Min(Env_Mmin(c, k), Mi2(n, c, k))
                    Env_Tmax(c, k) = Max(Env_Tmax(c, k), T3(n, c, k))
                    Env_Tmin(c, k) = Min(Env_Tmin(c, k), T3(n, c, k))
                Next
            Next
        Next
    End Sub

#End Region

End Module
