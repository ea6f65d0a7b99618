' Holds the beam-side steps of a bolted end-plate check, row by row over arrays indexed from 1.
' Rearrangement mirrors the bolt-row layout top to bottom: it flips the row spacings, moves the
' first-row edge distance to the opposite edge and swaps epu and epd. The two resistance routines
' read the same e1, e2, m and effective-length inputs. From them they fill per-row plate bending
' resistances and web tension resistances, once for rows acting alone and once for rows acting as
' a group. Resistance_poinçonnement_boulon_Poutre separately returns one punching resistance from
' a bolt-size table and a steel-grade table.
Imports System.Math
Imports Microsoft.VisualBasic.ControlChars
Partial Module EC3
    '-----------------------------------------------------------------------------------------------------------------------------------------

    Private Sub Rearrangement(hp As Double, NbRange As Integer, ByRef Y() As Double, ByRef epu As Double, ByRef epd As Double, ByRef e1 As Double)
        '-----------------------------------------------------------------------------------------------------------------------------------------

        '[EC3-1-8 §6.2.4.3(2), Figure 6.6]
        '================================

        '<summary>
        '  Inverse l'ordre des entraxes entre les rangées
        '</summary>
        '<remarks> </remarks>

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Déclaration des variables

        Dim i As Integer
        Dim j As Integer
        Dim y1 As Double
        Dim somY As Double

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------

        '1.Entraxes entre les ranges

        i = 1
        ' Y(1) to Y(NbRange-1) hold the spacings between adjacent rows and are reversed in place
        ' by swapping from both ends. The Do...Loop While form runs the body once before testing,
        ' so with NbRange = 2 it swaps Y(1) with itself.
        j = NbRange - 1
        Do
            y1 = Y(i)
            Y(i) = Y(j)
            Y(j) = y1
            i = i + 1
            j = j - 1
        Loop While i < j

        ' The spacings are summed after the swap, but the total does not depend on their order.
        somY = 0

        For i = 1 To NbRange - 1
            somY = somY + Y(i)
        Next i

        ' Turns the distance to the first row into the distance from the opposite edge. For
        ' example, hp = 0.5, e1 = 0.05 and spacings 0.1, 0.1, 0.1 give somY = 0.3, so the new e1
        ' is 0.15.
        e1 = hp - e1 - somY
        ' y1 is reused as a temporary to swap epu and epd.
        y1 = epu
        epu = epd
        epd = y1

        '-----------------------------------------------------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Fills FtepRd and FtwbRd for rows 1 to nbRange with each row treated alone. FtepRd is the
    ''' least of three limits: a bending limit, a combined bending-and-bolt limit and Ft3Rd.
    ''' </summary>
    Private Sub Resistance_rangee_boulon_isole_Poutre(e1 As Double, e2 As Double, Ft3Rd As Double, γm0 As Double, twb As Double, fyP As Integer, debord As Boolean,
                                mp As Double, mx As Double, tp As Double, fyPl As Integer, nbRange As Integer, leffcpP() As Double, leffncP() As Double,
                                ByRef FtepRd() As Double, ByRef FtwbRd() As Double)
        '-----------------------------------------------------------------------------------------------------------------------------------------
        '[EC3-1-8 §6.2.4.3(2), §6.2.6.3]
        '===============================
        '<summary>
        '   Calcul de la résistance de la rangée poutre pour un boulon isolé Ft,fc,Rd et Ft,wb,Rd
        '</summary>
        '<remarks> </remarks>

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Déclaration des variables

        Dim i As Integer
        Dim leff1 As Double
        Dim mmax As Double
        Dim lemin As Double
        Dim Ft1Rd As Double
        Dim Ft2Rd As Double
        Dim FtRd2 As Double
        Dim Fr As Double
        Dim x As Double
        Dim mx1 As Double

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------

        For i = 1 To nbRange
            ' Only row 1, and only when debord is set, uses e1 and mx. Every other row uses e2 and
            ' mp.
            If ((i = 1) And debord) Then
                x = e1
                mx1 = mx
            Else
                mx1 = mp
                x = e2
            End If

            If (leffncP(i) > leffcpP(i)) Then
                leff1 = leffcpP(i)
            Else
                leff1 = leffncP(i)
            End If

            ' The second limit always uses leffncP, even where leffcpP is smaller.
            lemin = leffncP(i)
            Fr = x
            ' The lever distance is capped at 1.25 times the m value. For example, x = 0.04 with
            ' mx1 = 0.03 gives Fr = 0.0375.
            If Fr > (1.25 * mx1) Then Fr = 1.25 * mx1

            ' Both moment capacities use the same expression and differ only in their length. The
            ' 100000 factor also appears in the web resistance.
            Ft1Rd = 0.25 * leff1 * Pow(tp, 2) * fyPl * 100000 / γm0
            Ft2Rd = 0.25 * lemin * Pow(tp, 2) * fyPl * 100000 / γm0
            ' The first limit is the pure-bending one, four times Ft1Rd divided by mx1.
            mmax = 4 * Ft1Rd / mx1
            ' The second limit shares the bolt force Ft3Rd through the capped lever Fr. A larger
            ' Fr shifts weight toward Ft3Rd.
            FtRd2 = (2 * Ft2Rd + Fr * Ft3Rd) / (mx1 + Fr)
            ' The row result is the lowest of the two plate limits and then Ft3Rd itself, so it
            ' never exceeds Ft3Rd.
            FtepRd(i) = (Min(mmax, FtRd2))
            FtepRd(i) = Min(FtepRd(i), Ft3Rd)
            leff1 = Min(leffcpP(i), leffncP(i))
            ' The web tension resistance uses the beam web thickness twb and fyP, not the plate
            ' values.
            FtwbRd(i) = leff1 * twb * fyP * 100000 / γm0
        Next i

        '-----------------------------------------------------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Returns BpRd, the punching resistance of the plate around one bolt. It uses a table value
    ''' for the diameter, the plate thickness and an ultimate strength chosen from the grade.
    ''' </summary>
    Private Sub Resistance_poinçonnement_boulon_Poutre(γm2 As Double, tp As Double, fypl As Integer, Diam As Double, ByRef BpRd As Double)
        '-----------------------------------------------------------------------------------------------------------------------------------------
        '[  §6.2.6.11, Table 3.1]
        '========================

        '<summary>
        '   Resistance au cisalement poinçonnement du boulon
        '</summary>
        '<remarks> </remarks>

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Déclaration des variables

        Dim dm As Double
        Dim fupl As Double   'limite d'élasticité de l'âme du poteau 'σt
        'Type of bolt
        'hole (valeurs pour clt classe 4.6 et 8.8)
        'valeurs pour clt classe 4.6 et 8.8)

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------

        '1.Type of bolt

        Dim y As Double = Diam * 1000

        ' Diam times 1000 must equal one of the listed sizes exactly. Any other value leaves dm at
        ' 0, so BpRd becomes 0.
        If (y = 12) Then
            dm = 20.5
        Else
            If (y = 14) Then
                dm = 23.7
            Else
                If (y = 16) Then
                    dm = 24.58
                Else
                    If (y = 18) Then
                        dm = 29.1
                    Else
                        If (y = 20) Then
                            dm = 32.4
                        Else
                            If (y = 22) Then
                                dm = 34.5
                            Else
                                If (y = 24) Then
                                    dm = 38.8
                                Else
                                    If (y = 27) Then
                                        dm = 44.2
                                    Else
                                        If (y = 30) Then
                                            dm = 49.6
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Only these yield grades set fupl. Any other value leaves fupl at 0, which also
        ' gives BpRd = 0.
        Select Case (fypl)

            Case 235
                fupl = 360
            Case 275
                fupl = 430
            Case 355
                fupl = 510
            Case 420
                fupl = 510
            Case 450, 460
                fupl = 550
        End Select

        ' The 0.6 times π times dm times tp form uses fupl from the grade table. The result is
        ' then multiplied by 2 and by 100 below.
        BpRd = 0.6 * PI * dm * tp * fupl / γm2

        '-----------------------------------------------------------------------------------------------------------------------------------------

        '10. Doubled washers for slotted holes should not be used.

        BpRd = BpRd * 2 * 100
        '-----------------------------------------------------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Uses the same limits as the isolated-row routine but with the group effective lengths. Every
    ''' row uses e2 and mp, including the first row when debord is set.
    ''' </summary>
    Private Sub Resistance_rangee_boulon_groupe_Poutre(e1 As Double, e2 As Double, Ft3Rd As Double, γm0 As Double, twb As Double, fyP As Integer, debord As Boolean,
                                mp As Double, mx As Double, tp As Double, fyPl As Integer, nbRange As Integer, leffcpgP() As Double, leffncgP() As Double,
                                ByRef FtepRdG() As Double, ByRef FtwbRdG() As Double)

        '[EC3-1-8 §6.2.4.3(2), §6.2.6.3]
        '===============================
        '<summary>
        '   Calcul de la résistance de la rangée poutre pour un group de boulons
        '</summary>
        '<remarks> </remarks>

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Déclaration des variables

        Dim i As Integer
        Dim leff1 As Double
        Dim lemin As Double
        Dim Fr As Double
        Dim x As Double
        Dim Ft1Rd As Double
        Dim Ft2Rd As Double
        Dim FtRd2 As Double
        Dim mmax As Double

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------

        For i = 1 To nbRange

            ' As in the isolated case, the first limit takes the smaller effective length and the
            ' second takes leffncgP.
            If (leffncgP(i) > leffcpgP(i)) Then
                leff1 = leffcpgP(i)
            Else
                leff1 = leffncgP(i)
            End If
            lemin = leffncgP(i)

            ' Unlike the isolated routine, the extended-part values e1 and mx are never used here.
            x = e2

            ' Fr is capped at 1.25 times mp.
            Fr = x
            If Fr > (1.25 * mp) Then Fr = 1.25 * mp

            ' These lines repeat the isolated-row computation with mp in place of mx1, and the
            ' result is again bounded by Ft3Rd.
            Ft1Rd = 0.25 * leff1 * Pow(tp, 2) * fyPl * 100000 / γm0
            Ft2Rd = 0.25 * lemin * Pow(tp, 2) * fyPl * 100000 / γm0
            mmax = 4 * Ft1Rd / mp
            FtRd2 = (2 * Ft2Rd + Fr * Ft3Rd) / (mp + Fr)
            FtepRdG(i) = (Min(mmax, FtRd2))
            FtepRdG(i) = Min(FtepRdG(i), Ft3Rd)

            ' When debord is set, row 1 is given zero plate resistance in the group result, after
            ' its value has been computed.
            If ((i = 1) And debord) Then FtepRdG(1) = 0

            leff1 = Min(leffcpgP(i), leffncgP(i))
            ' The group web resistance is still computed for every row, including row 1 when
            ' debord is set.
            FtwbRdG(i) = leff1 * twb * fyP * 100000 / γm0

        Next i


        '-----------------------------------------------------------------------------------------------------------------------------------------

    End Sub
End Module
