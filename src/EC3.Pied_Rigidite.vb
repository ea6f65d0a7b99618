' Computes the initial rotational stiffness Sjini of a column base plate, compares it with a limit
' stiffness Slim, and writes the results into the RTF report. The load case is taken from MEd and
' NEd at index iter. The sign of NEd and the eccentricity e1 pick the model: the tension side
' (bolts plus plate bending), the compression side (concrete under the plate), or both. Verif is
' only ever set to False, so the caller must initialise it.
Imports To_Rtf

Imports System
Partial Module EC3

#Region "Calcul de la verification de la rigidite de la platine"
    '************************************************************************************
    'Calcul de la verification de la rigidite de la platine sous compression selon EC3
    '************************************************************************************
    Private Sub Calcul_Rigidite_Pied(MEd() As Double, NEd() As Double, MRd As Double, e1 As Double, zT As Double, z As Double, zC As Double, leff_comp As Double, tp As Double, m_ext As Double,
                                    Asb As Double, ø As Double, hcal As Double, Fck As Integer, beff_comp As Double, Ossature As Integer, Iyy As Double, Lc As Double, Ac As Double, fyc As Integer,
                                     avertiss As Boolean, Classe As Integer, iter As Integer, ByRef rtf As RtfAnsiTextWriter, ByRef Verif As Boolean)

        Dim kp As Double
        Dim kbp As Double
        Dim keq As Double
        Dim kt As Double
        Dim hr As Double
        Dim ze As Double
        Dim E As Integer
        Dim Ecm As Double
        Dim Set_eff_comp As Double
        Dim lambda_bar As Double
        Dim Slim As Double
        Dim Sjini As Double
        Dim message As String = String.Empty
        Dim reponse As Integer
        Dim μ As Double
        Dim psi As Double
        Dim Fm As Double

        ' μ softens stiffness at high moment. Up to two thirds of MRd it stays 1. Otherwise, for
        ' example with |MEd| = MRd, μ = 1.5^2.7 ≈ 2.99.
        If System.Math.Abs(MEd(iter)) <= 2 * MRd / 3 Then
            μ = 1
        Else
            psi = 2.7
            μ = System.Math.Pow(1.5 * System.Math.Abs(MEd(iter)) / MRd, psi)
        End If
        E = 210000
        ' Concrete modulus from Fck in MPa. For example, Fck = 25 gives 22000·3.3^0.3 ≈ 31,500.
        Ecm = 22000 * (((Fck + 8) / 10) ^ (0.3))

        ' e1 beyond zT with tension means the bolts and the concrete both act. kp is plate bending
        ' and kt is bolt elongation, and they are combined in series into keq.
        If NEd(iter) > 0 And e1 > zT Then
            'La réaction de la fondation se situe en T et en C
            kp = 0.425 * leff_comp * (tp ^ 3) / (m_ext ^ 3)
            ' Bolt elongation length: 8ø, then grout, plate, washer and half the nut. Example: ø =
            ' 0.02, hcal = 0.01, tp = 0.02 gives hr = 0.16 + 0.054 = 0.214.
            hr = 8 * ø + hcal + tp + 0.004 + 0.02
            kt = 2 * Asb / hr
            keq = 1 / ((1 / kp) + (1 / kt))
            kbp = Ecm * ((beff_comp * leff_comp) ^ 0.5) / (1.275 * E)
            Set_eff_comp = kbp
            ' ze is the centroid of the two springs, at zC and −zT, weighted by their stiffnesses.
            ' It feeds the eccentricity factor e1/(e1+ze) in Sjini.
            ze = ((zC * Set_eff_comp) - (zT * keq)) / (keq + Set_eff_comp)
            Sjini = E * (z ^ 2) * e1 / (μ * ((1 / keq) + (1 / Set_eff_comp)) * (e1 + ze))
        ElseIf NEd(iter) > 0 And e1 >= 0 Then
            'La réaction de la fondation se situe en T
            kp = 0.425 * leff_comp * (tp ^ 3) / (m_ext ^ 3)
            hr = 8 * ø + hcal + tp + 0.004 + 0.02
            kt = 2 * Asb / hr
            keq = 1 / ((1 / kp) + (1 / kt))
            ' Only the tension row works here. 2·1/keq evaluates as 2/keq, so Sjini =
            ' E·z²·keq/(2μ).
            Sjini = E * (z ^ 2) / (μ * 2 * 1 / keq)
        ElseIf NEd(iter) < 0 And e1 <= -zC Then
            'La réaction de la fondation se situe en T et en C
            kp = 0.425 * leff_comp * (tp ^ 3) / (m_ext ^ 3)
            hr = 8 * ø + hcal + tp + 0.004 + 0.02
            kt = 2 * Asb / hr
            keq = 1 / ((1 / kp) + (1 / kt))
            kbp = Ecm * ((beff_comp * leff_comp) ^ 0.5) / (1.275 * E)
            Set_eff_comp = kbp
            ze = ((zC * Set_eff_comp) - (zT * keq)) / (keq + Set_eff_comp)
            Sjini = E * (z ^ 2) * e1 / (μ * ((1 / keq) + (1 / Set_eff_comp)) * (e1 + ze))
        ElseIf NEd(iter) < 0 And e1 < 0 Then
            'La réaction de la fondation se situe en C
            kbp = Ecm * ((beff_comp * leff_comp) ^ 0.5) / (1.275 * E)
            Set_eff_comp = kbp
            ' Only concrete compression works here, so Sjini = E·z²·kbp/(2μ).
            Sjini = E * (z ^ 2) / (μ * 2 * 1 / Set_eff_comp)
        End If

        'Calcul de la rigidité de la platine Sjlim selon l'EC3-1-8 5.1.1(7) et EC3 Tableau 6.1

        Fm = Math.PI ^ 2 * E * Iyy / (Lc ^ 2)

        rtf.WriteString("4 - vérification des conditions de rigidité de l'assemblage en pied de poteau:")
        rtf.NewLine()

        ' Ossature 1 selects the braced frame limit, which depends on the column slenderness.
        ' Ossature 2 selects a fixed limit of 30·EI/Lc.
        Select Case Ossature

            Case = 1

                rtf.WriteString("Ossature ou le système de contreventement réduit le déplacement horizontal d'au moins 80% et ou les effets des déformations peuvent être négligés")
                rtf.NewLine()

                Select Case Classe
                    ' lambda_bar compares the squash load Ac·fyc with the Euler load Fm. This
                    ' gives the non-dimensional slenderness.
                    Case = 1, 2, 3
                        'onjecteur une vérification de l'élancement suivant l'appendice eurocode
                        lambda_bar = System.Math.Sqrt(Ac * fyc / Fm)
                    Case = 4
                End Select

                ' At or below 3.93, Slim grows linearly with slenderness. For example, lambda_bar
                ' = 1 gives 7·E·Iyy/Lc, and 3.93 gives about 48·E·Iyy/Lc.
                If lambda_bar <= 3.93 Then
                    rtf.WriteString("Elancement du poteau = " + lambda_bar.ToString("#0.00") + " < 3,93.")
                    rtf.NewLine()
                    Slim = 7 * (2 * lambda_bar - 1) * E * Iyy / Lc
                Else
                    rtf.WriteString("Elancement du poteau = " + lambda_bar.ToString("#0.00") + " > 3,93.")
                    rtf.NewLine()
                    'test sur la formule unique eurocode: 48 EI / Lc
                    Slim = 48 * E * Iyy / Lc
                End If

            Case = 2

                'test sur la formule unique eurocode: 30 EI / Lc
                Slim = 30 * E * Iyy / Lc

        End Select


        rtf.WriteString("Rigidité limite pour classer l'assemblage platine/poteau comme rigide:  Sjlim = " + Slim.ToString("#,##0.00"))
        rtf.NewLine()

        rtf.WriteString("Rigidité de l'assemblage platine/poteau: Sjini = " + Sjini.ToString("#,##0.0"))
        rtf.NewLine()

        ' A plate whose stiffness falls below the limit is reported as not rigid. The user is
        ' asked whether to continue unless avertiss suppresses the dialog.
        If Sjini < Slim Then
            rtf.WriteString("Rigidité de la platine insuffisante: Sjini  < Sjlim")
            rtf.NewLine()
            message = "Rigidité de la platine insuffisante Sjini = " + Sjini.ToString("#,##0.0") + " < Slim = " + Slim.ToString("#,##0.0") + System.Environment.NewLine + "Voulez-vous continuer le calcul? (Oui/Non)"
            If Not avertiss Then
                reponse = MessageBox.Show(message, "EC3 : Module Calcul_Rigidite_Pied", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                ' 7 is DialogResult.No. Only a No answer stops the check by clearing Verif; Yes
                ' leaves Verif as passed in.
                If reponse = 7 Then
                    Verif = False
                Else

                End If
            End If
        Else
            ' Sjini equal to Slim also falls here and is reported as rigid.
            rtf.WriteString("Rigidité de la platine satisfaisante: Sjini  > Sjlim")
            rtf.NewLine()
            rtf.WriteString("La platine est considéré comme encastrée (Rigide) et satisfait donc les hypothèses de calcul.")
            rtf.NewLine()
        End If

    End Sub
#End Region

End Module
