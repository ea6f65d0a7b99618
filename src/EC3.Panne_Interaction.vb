' Checks a bending purlin, with no axial force, against combined biaxial-bending instability for
' one load combination and reports the result through an RTF writer. The single method takes
' bending resistances from the section class of the shared Pan.Prof profile and prints the inputs.
' It then derives the interaction factors kyy, kyz, kzy and kzz, evaluates the two ratios labelled
' Eq6_61 and Eq6_62, and passes every intermediate value to Ecriture_tableau_final_Panne. A ratio
' above 1 writes a failure line and pushes warning lines into Aff.msg_Avertiss.
Imports To_Rtf
Imports Calculette_Metal.General

Partial Module EC3

#Region "Vérification aux instabilités des pannes fléchies"

    ''' <summary>
    ''' C1 is used only through λ0_lim. λredz appears only in the cLT, dLT and eLT denominators.
    ''' Icomb selects the warning label: values from 100 up are reported as ELA number Icomb - 100,
    ''' so 103 becomes n°3.
    ''' </summary>
    Private Sub Interaction(ByVal C1 As Double, ByVal χLT As Double, ByVal λ0 As Double, ByVal λredz As Double, ByVal MyEd As Double, ByVal MzEd As Double, ByVal Icomb As Integer, ByRef rtf As RtfAnsiTextWriter)



        Dim vérif_instab1 As Double
        Dim vérif_instab2 As Double

        ' The It/Iyy ratio is used only to build k_y below.
        Dim C2 As Double = Pan.Prof.It / Pan.Prof.Iyy


        Dim k_y As Double
        Dim μ_y As Double
        Dim μ_z As Double
        Dim λ0_lim As Double
        Dim λTFF As Double
        Dim kyy As Double
        Dim kyz As Double
        Dim kzy As Double
        Dim kzz As Double
        Dim My_Rd As Double
        Dim Mz_Rd As Double
        Dim Wply As Double
        Dim Wplz As Double

        Dim LLT As Double
        Dim KKL As Double

        Dim wy As Double
        Dim wz As Double
        Dim Mply_Rd As Double
        Dim Mplz_Rd As Double
        Dim bLT As Double
        Dim cLT As Double
        Dim dLT As Double
        Dim eLT As Double
        Dim Cyy As Double
        Dim Cyz As Double
        Dim Czy As Double
        Dim Czz As Double

        ' Classes 1 and 2 take plastic moduli and class 3 takes elastic moduli, both scaled by 0.1
        ' with no γm0. Any other class value leaves My_Rd and Mz_Rd at zero.
        Select Case Pan.Prof.Classe_Flexyy
            Case 1, 2

                Wply = Pan.Prof.Wply
                Wplz = Pan.Prof.Wplz

                My_Rd = Wply * Pan.Prof.fy * 0.1
                Mz_Rd = Wplz * Pan.Prof.fy * 0.1

            Case 3

                My_Rd = Pan.Prof.Wely * Pan.Prof.fy * 0.1
                Mz_Rd = Pan.Prof.Welz * Pan.Prof.fy * 0.1

        End Select

        rtf.WriteStartGroup()

        rtf.FontSize = 12

        rtf.FontSize = 10
        rtf.NewLine()

        rtf.WriteString("MyEd : " & MyEd.ToString("#,##0.0") & " daN.m")
        rtf.NewLine()
        rtf.WriteString("MzEd : " & MzEd.ToString("#,##0.0") & " daN.m")
        rtf.NewLine()

        rtf.WriteString("MyRk : " & My_Rd.ToString("#,##0.0") & " daN.m")
        rtf.NewLine()
        rtf.WriteString("MzRk : " & Mz_Rd.ToString("#,##0.0") & " daN.m")
        rtf.NewLine()

        rtf.WriteString("En raison de l'absence d'effort normal, les variables suivantes sont constantes et prises égales à :")
        rtf.NewLine()

        rtf.WriteString("  - µy = 1.00")
        rtf.NewLine()
        rtf.WriteString("  - µz = 1.00")
        rtf.NewLine()

        ' The npl line is printed only for classes 1 and 2, the same classes that use plastic
        ' moduli above.
        If Pan.Prof.Classe_Flexyy < 3 Then

            rtf.WriteString("  - npl = 0")
            rtf.NewLine()

        End If


        rtf.WriteEndGroup()



        ' Example: It/Iyy = 0.02 gives k_y = 0.98. If It exceeds Iyy, the negative result is
        ' floored to 0.
        k_y = 1 - C2
        If k_y < 0 Then k_y = 0

        μ_y = 1
        μ_z = 1

        λ0_lim = 0.2 * Math.Sqrt(C1)

        ' LLT and KKL copy μ_y and μ_z, which are both 1, so they leave every product below
        ' unchanged.
        LLT = μ_y
        KKL = μ_z

        ' Example: C1 = 1.0 gives λ0_lim = 0.2. On the other branch, LLT = 1 and k_y ≤ 1 mean the
        ' product never exceeds 1, so the floor sets λTFF to 1 on both paths.
        If λ0 <= λ0_lim Then

            λTFF = 1

        Else

            λTFF = k_y * LLT ^ 2

            If λTFF < 1 Then λTFF = 1

        End If

        Select Case Pan.Prof.Classe_Flexyy
            Case 1, 2

                ' The modulus ratios are capped at 1.5. For example, Wply/Wely = 1.14 stays at
                ' 1.14.
                wy = Pan.Prof.Wply / Pan.Prof.Wely
                If wy > 1.5 Then wy = 1.5
                wz = Pan.Prof.Wplz / Pan.Prof.Welz
                If wz > 1.5 Then wz = 1.5

                Mply_Rd = Pan.Prof.Wply * Pan.Prof.fy / Steel.ɣm0 / 10
                Mplz_Rd = Pan.Prof.Wplz * Pan.Prof.fy / Steel.ɣm0 / 10

                ' These terms use Mply_Rd, which is divided by γm0, unlike My_Rd. Example: wy =
                ' 1.14 and bLT = 0.1 give Cyy = 1 - 0.014 = 0.986, which is then floored at
                ' Wely/Wply.
                bLT = 0.5 * k_y * λ0 ^ 2 * MyEd * MzEd / (χLT * Mply_Rd * Mplz_Rd)
                Cyy = 1 + (wy - 1) * (-bLT)
                If Cyy < Pan.Prof.Wely / Pan.Prof.Wply Then Cyy = Pan.Prof.Wely / Pan.Prof.Wply

                cLT = 10 * k_y * λ0 ^ 2 / (5 + λredz ^ 4) * MyEd / (LLT * χLT * Mply_Rd)
                Cyz = 1 + (wz - 1) * (-cLT)
                If Cyz < 0.6 * Math.Sqrt(wz / wy) * Pan.Prof.Welz / Pan.Prof.Wplz Then Cyz = 0.6 * Math.Sqrt(wz / wy) * Pan.Prof.Welz / Pan.Prof.Wplz

                dLT = 2 * k_y * λ0 / (0.1 + λredz ^ 4) * MyEd * MzEd / (LLT * χLT * Mply_Rd * KKL * Mplz_Rd)
                Czy = 1 + (wy - 1) * (-dLT)
                If Czy < 0.6 * Math.Sqrt(wy / wz) * Pan.Prof.Wely / Pan.Prof.Wply Then Czy = 0.6 * Math.Sqrt(wy / wz) * Pan.Prof.Wely / Pan.Prof.Wply

                eLT = 1.7 * k_y * λ0 / (0.1 + λredz ^ 4) * MyEd / (LLT * χLT * Mply_Rd)
                Czz = 1 + (wz - 1) * (-eLT)
                If Czz < Pan.Prof.Welz / Pan.Prof.Wplz Then Czz = Pan.Prof.Welz / Pan.Prof.Wplz

                ' Each cross term carries a 0.6·√ ratio of the capped moduli, and each term is
                ' divided by its floored C factor.
                kyy = LLT * λTFF / Cyy
                kzy = LLT * λTFF * 0.6 * Math.Sqrt(wy / wz) / Czy
                kyz = KKL * 0.6 * Math.Sqrt(wz / wy) / Cyz
                kzz = KKL / Czz

            Case 3, 4

                ' Classes 3 and 4 use no C factors, so wy, wz, bLT to eLT and Cyy to Czz stay at
                ' zero when they are passed to the table below.
                kyy = LLT * λTFF
                kyz = KKL
                kzy = LLT * λTFF
                kzz = KKL

        End Select

        ' χLT reduces only the major-axis term. The minor-axis resistance is divided by γm1 alone.
        vérif_instab1 = kyy * MyEd / (χLT * My_Rd / Steel.ɣm1) + kyz * MzEd / (Mz_Rd / Steel.ɣm1)
        vérif_instab2 = kzy * MyEd / (χLT * My_Rd / Steel.ɣm1) + kzz * MzEd / (Mz_Rd / Steel.ɣm1)

        Call Ecriture_tableau_final_Panne(wy, wz, λ0, λredz, λ0_lim, μ_y, LLT, μ_z, KKL, λTFF, k_y, bLT, cLT, dLT, eLT, Cyy, Cyz, Czy, Czz, kyy, kyz, kzy, kzz, vérif_instab1, vérif_instab2, rtf)

        rtf.WriteStartGroup()
        rtf.FontSize = 10
        rtf.NewLine()

        ' Or evaluates both ratios. A ratio equal to exactly 1 still passes.
        If vérif_instab1 > 1 Or vérif_instab2 > 1 Then

            rtf.WriteString("Le profilé retenu ne répond pas aux conditions de résistance aux instabilités. Changez de profilé.")
            rtf.NewLine()

            Dim str3 As String = String.Empty
            ' The threshold of 100 separates ELU Str combinations from ELA combinations, matching
            ' the offset removed below.
            If Icomb < 100 Then
                str3 = "- Combinaison ELU Str n°" & Icomb.ToString("#0") & " - vérification des conditions de résistance aux instabilités :"
                Aff.msg_Avertiss.Add(str3)
            Else
                str3 = "- Combinaison ELA n°" & (Icomb - 100).ToString("#0") & " - vérification des conditions de résistance aux instabilités :"
                Aff.msg_Avertiss.Add(str3)
            End If

            ' Both ratios are added to the warning list to three decimals, even when only one of
            ' them exceeds 1.
            str3 = "    - Eq6_61 = " & vérif_instab1.ToString("#0.000")
            Aff.msg_Avertiss.Add(str3)
            str3 = "    - Eq6_62 = " & vérif_instab2.ToString("#0.000")
            Aff.msg_Avertiss.Add(str3)

            str3 = "    Eq6_61 et/ou Eq6_62 > 1 : équations NON vérifiées. Profilé instable."
            Aff.msg_Avertiss.Add(str3)



        Else

            rtf.WriteString("Le profilé retenu répond aux conditions de résistance aux instabilités.")
            rtf.NewLine()

        End If

        rtf.WriteEndGroup()

    End Sub

#End Region

End Module
