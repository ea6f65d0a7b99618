' Builds the fatigue report tables and the rail and runway-beam section calculations for a crane
' runway. Car_Rail reads one line of the rail data file into section properties. Inertie_Corrigee
' turns those properties into the inertia of a rail whose top strip is removed, and
' Inertie_Rail_Semelle combines such a rail with a flange about their shared centroid.
' Calcul_Fatigue_Tableau and Effort_Appui_Pout_Roul write RTF text through the rtf writer they are
' given, using the partial factors held in Aff. PoutCont_Rdm chains the module's internal-force
' routines in a fixed order: per-span efforts, support moments, then reduction elements and the
' envelope diagram.
Option Strict Off
Imports System.Math
Imports To_Rtf
Imports System.IO

Partial Module EC3

    ''' <summary>
    ''' Writes the fatigue check as RTF: a heading that names the detail categories, then for each
    ''' loading (normal, then shear) and each location (maximum bending, then support) one row per
    ''' point with the stress range, its category and the ratio. Arrays ΔσxE2, ΔσzE2 and ΔτE2 are
    ''' read as (location f, point, loading l). Any ratio above 1 clears Result(10).
    ''' </summary>
    Private Sub Calcul_Fatigue_Tableau(ByVal mod_prof As Integer, ByVal fy As Integer, ByVal Fatigue() As Integer, ByVal ΔσxE2(,,) As Double, ByVal ΔσzE2(,,) As Double, ByVal ΔτE2(,,) As Double, ByRef Result() As Boolean, ByRef rtf As RtfAnsiTextWriter)

        ' Index 0 (160) is the category for points 1 to 7. Indices 1 to 3 (125, 112, 90) are
        ' picked by the Fatigue flags for welded points 8 and 9.
        Dim σc() As Integer = {160, 125, 112, 90} 'tableau 8.3
        Dim τc() As Integer = {100}
        Dim texte(3) As String
        ' Indexed by point number; only entries 8 and 9 are ever filled, and only when mod_prof is
        ' 5 and one of their flags is 1.
        Dim Δσc(9), Δτc(9) As Integer
        Dim ratio1, ratio2 As Double

        rtf.WriteStartGroup()
        ' mod_prof 10 changes only the heading text; the tables below still check points 1 to 7
        ' against 160 and add points 8 and 9 only for mod_prof 5.
        If mod_prof = 10 Then
            rtf.WriteString("Tableau 8.10 - catégorie de détail: 160 N/mm²")
            rtf.NewLine()
            rtf.WriteString("Exigence: étendue de contrainte verticale de compression Δσc dans l'âme due aux charges roulante")
            rtf.NewLine()
        Else
            rtf.WriteString("Points 1 à 7:")
            rtf.NewLine()
            rtf.WriteString("Tableau 8.1 - détail non soudé pour profil laminé")
            rtf.NewLine()
            rtf.WriteString("Exigence: étendue de contrainte normale Δσc - détail n°2 - catégorie de détail: 160 N/mm²")
            rtf.NewLine()
            rtf.WriteString("Exigence: étendue de contrainte de cisaillement Δτc  - détail n°6 -  catégorie de détail: 100 N/mm²")
            rtf.NewLine()
            If mod_prof = 5 Then
                texte(1) = "Soudure longitudinale pleine pénétration, arasée des deux côtés par meulage parallèlement à la direction de la contrainte. Contrôle CND 100%."
                texte(2) = "Soudure longitudinale sans meulage ni arrêt/reprise."
                texte(3) = "Soudure longitudinale avec des positions d'arrêts/reprises."
                rtf.WriteString("Point n° 8:")
                rtf.NewLine()
                rtf.WriteString("Tableau 8.2 -Profil reconstitué soudé - soudure longitudinale - détail n°10.")
                rtf.NewLine()
                rtf.WriteString("Exigence: étendue de contrainte Δσc ")
                ' The three flags are tested in turn. If several are 1, each prints its text, but
                ' the last assignment wins: Fatigue(8) = 1 and Fatigue(10) = 1 leave Δσc(8) = 90.
                If Fatigue(8) = 1 Then
                    rtf.WriteString("  - catégorie de détail: 125 N/mm²") : rtf.NewLine() : rtf.WriteString(texte(1)) : rtf.NewLine()
                    Δσc(8) = σc(1) : Δτc(8) = τc(0)
                End If
                If Fatigue(9) = 1 Then
                    rtf.WriteString("  - catégorie de détail: 112 N/mm²") : rtf.NewLine() : rtf.WriteString(texte(2)) : rtf.NewLine()
                    Δσc(8) = σc(2) : Δτc(8) = τc(0)
                End If
                If Fatigue(10) = 1 Then
                    rtf.WriteString("  - catégorie de détail: 90 N/mm²") : rtf.NewLine() : rtf.WriteString(texte(3)) : rtf.NewLine()
                    Δσc(8) = σc(3) : Δτc(8) = τc(0)
                End If
                rtf.WriteString("Point n° 9:")
                rtf.NewLine()
                rtf.WriteString("Exigence: étendue de contrainte Δσc ")
                ' Same selection for point 9 with flags 11 to 13; again the last flag set to 1
                ' decides the category.
                If Fatigue(11) = 1 Then
                    rtf.WriteString("  - catégorie de détail: 125 N/mm²") : rtf.NewLine() : rtf.WriteString(texte(1)) : rtf.NewLine()
                    Δσc(9) = σc(1) : Δτc(9) = τc(0)
                End If
                If Fatigue(12) = 1 Then
                    rtf.WriteString("  - catégorie de détail: 112 N/mm²") : rtf.NewLine() : rtf.WriteString(texte(2)) : rtf.NewLine()
                    Δσc(9) = σc(2) : Δτc(9) = τc(0)
                End If
                If Fatigue(13) = 1 Then
                    rtf.WriteString("  - catégorie de détail: 90 N/mm²") : rtf.NewLine() : rtf.WriteString(texte(3)) : rtf.NewLine()
                    Δσc(9) = σc(3) : Δτc(9) = τc(0)
                End If
            End If
        End If
        rtf.WriteEndGroup()
        ' l selects the loading and is also the third index into the stress-range arrays.
        For l = 1 To 2  '1 contraintes normales, 2 : contraintes de cisaillement
            Select Case l
                Case 1
                    rtf.WriteStartGroup()
                    rtf.FontSize = 10 : rtf.Bold = True
                    rtf.NewLine() : rtf.WriteString("Charge n°1:  charge de fatigue pour la détermination des contraintes normales.") : rtf.NewLine()
                    rtf.Bold = False
                    rtf.NewParagraph()
                    rtf.FontSize = 8
                    ' f is the first index of the stress arrays: 1 gives the maximum-bending
                    ' section, 2 the support section.
                    For f = 1 To 2
                        Select Case f
                            ' Width 5600 equals the sum of the seven column widths below (800 +
                            ' 700 + 600 + 1100 + 700 + 600 + 1100), so the title cell spans the
                            ' whole table.
                            Case 1 : rtf.FontSize = 10 : rtf.Bold = True : rtf.BeginRow(70, 70, 70, 70, 70) : rtf.DeclareCell(5600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True) : rtf.WriteString("Au point de flexion maximum ") : rtf.EndCell() : rtf.EndRow()
                            Case 2 : rtf.FontSize = 10 : rtf.Bold = True : rtf.BeginRow(70, 70, 70, 70, 70) : rtf.DeclareCell(5600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True) : rtf.WriteString("Sur appui") : rtf.EndCell() : rtf.EndRow()
                        End Select
                        rtf.Bold = False : rtf.FontSize = 8
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString("Points")
                        rtf.EndCell()
                        rtf.DeclareCell(700, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString("ΔσxE2")
                        rtf.EndCell()
                        rtf.DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString("Δσc")
                        rtf.EndCell()
                        rtf.DeclareCell(1100, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString("Ratio")
                        rtf.EndCell()
                        rtf.DeclareCell(700, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString("ΔσzE2")
                        rtf.EndCell()
                        rtf.DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString("Δσc")
                        rtf.EndCell()
                        rtf.DeclareCell(1100, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString("Ratio")
                        rtf.EndCell()
                        rtf.EndRow()
                        ' Points 1 to 7 are always compared with σc(0) = 160, whatever the profile
                        ' type.
                        For pt = 1 To 7
                            rtf.BeginRow(70, 70, 70, 70, 70)
                            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            rtf.WriteString("Point n°" & pt)
                            rtf.EndCell()
                            rtf.DeclareCell(700, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            rtf.WriteString(ΔσxE2(f, pt, l).ToString("#0.00"))
                            rtf.EndCell()
                            rtf.DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            rtf.WriteString(σc(0).ToString)
                            rtf.EndCell()
                            ' The ratio is ɣFf·Δσ divided by Δσc/ɣmf. For example, with ɣFf = 1.0
                            ' and ɣmf = 1.15, a range of 100 gives 100 × 1.15 / 160 = 0.719.
                            ratio1 = Aff.ɣFf * ΔσxE2(f, pt, l) * Aff.ɣmf / σc(0)
                            rtf.DeclareCell(1100, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            ' Result(10) is only ever set to False here, never to True, so the
                            ' caller must set it first. A ratio of exactly 1 still prints OK.
                            If ratio1 > 1 Then rtf.WriteString(ratio1.ToString("#0.000") & " - Pb") : Result(10) = False Else rtf.WriteString(ratio1.ToString("#0.000") & " - OK")
                            rtf.EndCell()

                            rtf.DeclareCell(700, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            rtf.WriteString(ΔσzE2(f, pt, l).ToString("#0.00"))
                            rtf.EndCell()
                            rtf.DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            rtf.WriteString(σc(0).ToString)
                            rtf.EndCell()
                            ' The vertical stress range uses the same category and factors as the
                            ' longitudinal one.
                            ratio1 = Aff.ɣFf * ΔσzE2(f, pt, l) * Aff.ɣmf / σc(0)
                            rtf.DeclareCell(1100, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            If ratio1 > 1 Then rtf.WriteString(ratio1.ToString("#0.000") & " - Pb") : Result(10) = False Else rtf.WriteString(ratio1.ToString("#0.000") & " - OK")
                            rtf.EndCell()
                            rtf.EndRow()
                        Next
                        ' Points 8 and 9 use the categories chosen in the heading block, so that
                        ' block must run first.
                        If mod_prof = 5 Then
                            For pt = 8 To 9  'poutres reconstituée soudés
                                rtf.BeginRow(70, 70, 70, 70, 70)
                                rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                rtf.WriteString("Point n°" & pt)
                                rtf.EndCell()
                                rtf.DeclareCell(700, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                rtf.WriteString(ΔσxE2(f, pt, l).ToString("#0.00"))
                                rtf.EndCell()
                                rtf.DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                rtf.WriteString(Δσc(pt).ToString)
                                rtf.EndCell()
                                ' Example with ɣFf = 1 and ɣmf = 1.15 on category 90: a range of
                                ' 70 gives 80.5 / 90 = 0.894 (OK), while 80 gives 92 / 90 = 1.022
                                ' (Pb).
                                ratio1 = Aff.ɣFf * ΔσxE2(f, pt, l) * Aff.ɣmf / Δσc(pt)
                                rtf.DeclareCell(1100, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                If ratio1 > 1 Then rtf.WriteString(ratio1.ToString("#0.000") & " - Pb") : Result(10) = False Else rtf.WriteString(ratio1.ToString("#0.000") & " - OK")
                                rtf.EndCell()

                                rtf.DeclareCell(700, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                rtf.WriteString(ΔσzE2(f, pt, l).ToString("#0.00"))
                                rtf.EndCell()
                                rtf.DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                rtf.WriteString(Δσc(pt).ToString)
                                rtf.EndCell()
                                ratio1 = Aff.ɣFf * ΔσzE2(f, pt, l) * Aff.ɣmf / Δσc(pt)
                                rtf.DeclareCell(1100, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                If ratio1 > 1 Then rtf.WriteString(ratio1.ToString("#0.000") & " - Pb") : Result(10) = False Else rtf.WriteString(ratio1.ToString("#0.000") & " - OK")
                                rtf.EndCell()
                                rtf.EndRow()
                            Next
                        End If
                    Next
                    rtf.WriteEndGroup()
                Case 2
                    rtf.WriteStartGroup()
                    rtf.FontSize = 10 : rtf.Bold = True
                    rtf.NewLine() : rtf.WriteString("Charge n°2:  charge de fatigue pour la détermination des contraintes de cisaillement.") : rtf.NewLine()
                    rtf.Bold = False
                    rtf.NewParagraph()
                    rtf.FontSize = 8
                    For f = 1 To 2
                        Select Case f
                            ' Width 3600 equals 800 × 3 + 1200, the four shear columns below.
                            Case 1 : rtf.FontSize = 10 : rtf.Bold = True : rtf.BeginRow(70, 70, 70, 70, 70) : rtf.DeclareCell(3600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True) : rtf.WriteString("Au point de flexion maximum ") : rtf.EndCell() : rtf.EndRow()
                            Case 2 : rtf.FontSize = 10 : rtf.Bold = True : rtf.BeginRow(70, 70, 70, 70, 70) : rtf.DeclareCell(3600, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True) : rtf.WriteString("Sur appui") : rtf.EndCell() : rtf.EndRow()
                        End Select
                        rtf.Bold = False : rtf.FontSize = 8
                        rtf.BeginRow(70, 70, 70, 70, 70)
                        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString("Points")
                        rtf.EndCell()
                        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString(" ΔτE2")
                        rtf.EndCell()
                        rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString(" Δτc")
                        rtf.EndCell()
                        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                        rtf.WriteString(" Ratio")
                        rtf.EndCell()
                        rtf.EndRow()
                        For pt = 1 To 7
                            rtf.BeginRow(70, 70, 70, 70, 70)
                            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            rtf.WriteString("Point n°" & pt)
                            rtf.EndCell()
                            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            rtf.WriteString(ΔτE2(f, pt, l).ToString("#0.00"))
                            rtf.EndCell()
                            rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            rtf.WriteString(τc(0).ToString)
                            rtf.EndCell()
                            ' Same form as the normal-stress ratio. For example, ΔτE2 = 50 with
                            ' ɣFf = 1 and ɣmf = 1.15 gives 57.5 / 100 = 0.575.
                            ratio2 = Aff.ɣFf * ΔτE2(f, pt, l) * Aff.ɣmf / τc(0)
                            rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                            If ratio2 > 1 Then rtf.WriteString(ratio2.ToString("#0.000") & " - Pb") : Result(10) = False Else rtf.WriteString(ratio2.ToString("#0.000") & " - OK")
                            rtf.EndCell()
                            rtf.EndRow()
                        Next
                        If mod_prof = 5 Then
                            For pt = 8 To 9  'poutres reconstituée soudés
                                rtf.BeginRow(70, 70, 70, 70, 70)
                                rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                rtf.WriteString("Point n°" & pt)
                                rtf.EndCell()
                                rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                rtf.WriteString(ΔτE2(f, pt, l).ToString("#0.00"))
                                rtf.EndCell()
                                rtf.DeclareCell(800, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                rtf.WriteString(Δτc(pt).ToString)
                                rtf.EndCell()
                                ' Whichever flag chose Δσc(pt), Δτc(pt) is always τc(0) = 100.
                                ratio2 = Aff.ɣFf * ΔτE2(f, pt, l) * Aff.ɣmf / Δτc(pt)
                                rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.None, 10, 10, 10, 10) : rtf.BeginCell(True)
                                If ratio2 > 1 Then rtf.WriteString(ratio2.ToString("#0.000") & " - Pb") : Result(10) = False Else rtf.WriteString(ratio2.ToString("#0.000") & " - OK")
                                rtf.EndCell()
                                rtf.EndRow()
                            Next
                        End If
                    Next
                    rtf.WriteEndGroup()

            End Select
        Next

    End Sub

    ''' <summary>
    ''' Returns the bending moment at abscissa x of a simply supported span of length l under a
    ''' point load P at xp. It rises linearly from zero at the left support to P·xp·(l − xp)/l under
    ''' the load, then falls linearly to zero at the right support.
    ''' </summary>
    Private Function Moment_Ponctuel(P As Double, l As Double, xp As Double, x As Double) As Double

        Dim a As Double
        a = x
        ' Example with P = 10, l = 6, xp = 2: x = 1 gives 10·1·4/6 = 6.667, x = 4 gives 10·2·2/6 =
        ' 6.667, and x = 2 gives the peak 13.333. At x = xp both branches give the same value.
        If a <= xp Then
            Return P * x * (l - xp) / l
        Else
            Return P * xp * (l - x) / l
        End If

    End Function


    ''' <summary>
    ''' Writes the characteristic self-weight reaction of the runway beam on its support bracket.
    ''' The full span weight goes to an intermediate support and half of it to an end support.
    ''' </summary>
    Private Sub Effort_Appui_Pout_Roul(Plin As Double, L As Double, ByRef rtf As RtfAnsiTextWriter)

        Dim p As Double
        Dim P1 As Double

        ' Dividing by ɣG removes the partial factor from Plin. For example, Plin = 135, L = 6 and
        ' ɣG = 1.35 give p = 600 and P1 = 300.
        p = Plin * L / Aff.ɣG
        P1 = p / 2
        rtf.WriteStartGroup()

        rtf.WriteString("Les efforts indiqués ci-après correspondent au poids propre de la poutre support du chemin de roulement du pont roulant, appliquées sur la console sur laquelle elle vient prendre appui.")
        rtf.NewLine()
        rtf.WriteString("Ces efforts sont à cumuler avec ceux provenant du fonctionnement du pont-roulant (Voir chapitre 7 de la note de calcul des efforts du pont-roulant).")
        rtf.NewLine()
        rtf.WriteString("Ces efforts ne sont pas pondérés et sont de type permanent. Le coefficient partiel à appliquer sera de type ɣG (=1,35 pour les combinaisons ELU). ")
        rtf.NewLine()
        ' The "#,##0" format rounds to a whole number and groups thousands using the current
        ' culture.
        rtf.WriteString("Effort vertical caractéristique (= non pondéré) pour un appui intermédiaire: " & p.ToString("#,##0") & " daN.")
        rtf.NewLine()
        rtf.WriteString("Effort vertical caractéristique (= non pondéré) pour un appui d'extrémité (1/2 portée): " & P1.ToString("#,##0") & " daN.")
        rtf.NewLine()
        rtf.WriteEndGroup()
    End Sub

    ''' <summary>
    ''' Computes, for the rail chosen by Mod_rail, the area S2, centroid offset d2 and inertia Ir of
    ''' the section left after a strip 0.25·d1r deep and kr wide is removed at level hr. Verif is
    ''' passed through from Car_Rail.
    ''' </summary>
    Private Sub Inertie_Corrigee(ByVal Mod_rail As Integer, ByRef Ir As Double, ByRef S2 As Double, ByRef d2 As Double, ByRef Verif As Boolean)

        Dim br As Double = 0
        Dim r1 As Double = 0
        Dim hrw As Double = 0
        Dim yr As Double = 0
        Dim d3 As Double = 0
        Dim r3 As Double = 0
        Dim Sr As Double, hr As Double, Iyr As Double, kr As Double, e1r As Double, d1r As Double
        Dim Iya0 As Double, S0 As Double, d0r As Double, ya As Double, Ir0 As Double, Iy0 As Double

        ' The 0 is passed ByVal for the modele parameter, so no value comes back from it.
        Car_Rail(Mod_rail, Sr, br, hr, Iyr, kr, r1, e1r, hrw, d1r, yr, d3, r3, 0, Verif)

        ' Scales the rail's own inertia by 10000 before it is added to area × distance² terms.
        Iyr = Iyr * 10000
        ' Strip of width kr and depth 0.25·d1r: Iya0 is its inertia about its own centroid and S0
        ' its area. For example, kr = 50 and d1r = 20 give S0 = 250 and Iya0 = 50·5³/12 = 520.8.
        Iya0 = kr * Pow(0.25 * d1r, 3) / 12
        S0 = kr * 0.25 * d1r
        ' The strip's centroid lies half its depth (0.125·d1r) below hr, so the strip spans hr −
        ' 0.25·d1r to hr. ya and d0r are therefore both distances from the same reference level.
        d0r = hr - 0.125 * d1r
        ya = hr - e1r
        ' Parallel-axis step: moves the rail inertia to the reference level; the strip's inertia
        ' about that level is then subtracted.
        Ir0 = Iyr + Sr * Pow(ya, 2)
        Iy0 = Ir0 - (Iya0 + S0 * Pow(d0r, 2))

        ' Remaining area, and its centroid found as the area-weighted difference of the two first
        ' moments.
        S2 = Sr - S0
        d2 = (Sr * ya - S0 * d0r) / S2  'position de l'axe neutre par rapport à l'axe neutre initial du rail
        ' Parallel-axis step in reverse, bringing the inertia back from the reference level to the
        ' remaining section's own centroid.
        Ir = Iy0 - S2 * Pow(d2, 2) 'inertie corrigée de la chaine à semelle roulante par rapport au nouvel axe neutre

    End Sub

    ''' <summary>
    ''' Combines a flange (area S_sem, centroid d_sem, own inertia If_eff) and a rail (Sr, dr, Ir)
    ''' into Irf, the inertia about their joint centroid. Example: S_sem = 1000, d_sem = 0, If_eff =
    ''' 10000, Sr = 500, dr = 60, Ir = 20000 give Ix1f = 1,830,000 and dxf = 20, so Irf = 1,830,000
    ''' − 1500·400 = 1,230,000.
    ''' </summary>
    Private Sub Inertie_Rail_Semelle(ByVal S_sem As Double, ByVal d_sem As Double, ByVal If_eff As Double, ByVal Ir As Double, ByVal dr As Double, ByVal Sr As Double, ByRef Irf As Double)

        Dim Ix1f As Double = If_eff + S_sem * Pow(d_sem, 2) + Ir + Sr * Pow(dr, 2)
        Dim sxf As Double = S_sem + Sr
        Dim dxf As Double = (S_sem * d_sem + Sr * dr) / sxf
        Irf = Ix1f - sxf * Pow(dxf, 2)

    End Sub

    ''' <summary>
    ''' Reads the properties of one rail from Fichier_Rail into the ByRef outputs. Verif reports
    ''' whether the line could be read and split. modele is ByVal, so its assignment does not reach
    ''' the caller.
    ''' </summary>
    Private Sub Car_Rail(ByVal Mod_rail As Integer, ByRef A As Double, ByRef br As Double, ByRef hr As Double, ByRef Iy As Double, ByRef kr As Double, ByRef r1 As Double, ByRef e1 As Double, ByRef h2 As Double, ByRef h3 As Double, ByRef f2 As Double, ByRef f3 As Double, ByRef b3 As Double, modele As Integer, ByRef Verif As Boolean)

        Dim i As Integer
        Dim sr As StreamReader = Nothing
        ' OpenText runs before the Try, so a failure to open the file propagates to the caller.
        ' The Catch only covers reading and converting.
        sr = File.OpenText(Fichier_Rail)
        Dim Ligne As String
        Dim Champ(16) As String
        Try
            ' Skips Mod_rail lines, so the line read next is the one at zero-based position
            ' Mod_rail.
            For i = 0 To Mod_rail - 1
                Ligne = sr.ReadLine()
            Next
            Ligne = sr.ReadLine
            ' Lecture_Gen splits the line into Champ and sets Verif; on False the outputs keep
            ' their incoming values.
            Lecture_Gen(Ligne, Champ, Verif, 31, False)
            If Verif = False Then
                Dim Msg As String = String.Empty
                Msg = "Pb lecture fichier fichier Cornières à ailes égales" & Environment.NewLine
                MessageBox.Show(Msg, "EC3 : Module Car_Rail", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Sub inside the Try still runs the Finally block, so the reader is closed on
                ' this path too.
                Exit Sub
            End If
            ' Fields 3 to 16 map to the outputs, with field 5 skipped. CDbl parses using the
            ' current culture, so the decimal separator in the file must match it.
            modele = CInt(Champ(3))
            A = CDbl(Champ(4))
            hr = CDbl(Champ(6))
            br = CDbl(Champ(7))
            kr = CDbl(Champ(8))
            r1 = CDbl(Champ(9))
            e1 = CDbl(Champ(10))
            Iy = CDbl(Champ(11))
            h2 = CDbl(Champ(12))
            h3 = CDbl(Champ(13))
            f2 = CDbl(Champ(14))
            f3 = CDbl(Champ(15))
            b3 = CDbl(Champ(16))
        Catch Ex As Exception
            Dim Message As String = String.Empty
            Message = "Le fichier de caractéristiques des Rail ne peut être ouvert ou lu." & Environment.NewLine _
            & "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." & Environment.NewLine _
            & "Erreur: " & Environment.NewLine & Ex.Message & Environment.NewLine & Ex.StackTrace
            MessageBox.Show(Message, "EC3 : module Car_Rail", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Verif = False
        Finally
            ' Closes the reader on every path after a successful open.
            If sr IsNot Nothing Then sr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Chains the continuous-beam routines. Per span it builds the permanent-load intensity and,
    ''' for load codes 1 to 7, its internal forces, which are assembled into the global arrays. It
    ''' then computes the support moments and, if those succeed, the reduction elements and the
    ''' envelope diagram.
    ''' </summary>
    Private Sub PoutCont_Rdm(ByVal nbtrav As Integer, ByVal consolG As Integer, ByVal consolD As Integer, ByVal L() As Double,
                         ByVal p1(,) As Double, ByVal PdCP(,,,) As Double, ByVal Q1(,) As Double, ByVal PdCE(,,,) As Double,
                         ByVal nCP(,) As Integer, ByVal nCE(,) As Integer, ByRef Verif As Boolean)

        Dim i, c, k, n, nb, z, nbtravi As Integer
        Dim lo, MR_CE1(), Mi_CE1(), T_CE1(), W_CE1(), RgH_CE1(,) As Double
        Dim MR_CE2(,,), Mi_CE2(,,), T_CE2(,,), W_CE2(,,), T_CE3(,,) As Double
        Dim RgH1() As Double

        ' Spans plus one, minus one for each end cantilever. For example, three spans with a
        ' cantilever at the left give 3 + 1 − 1 − 0 = 3.
        nbtravi = nbtrav + 1 - consolG - consolD
        Dim e As Double
        For i = 1 To nbtrav
            lo += L(i)
        Next
        ' Total length divided into 0.1 steps; with Option Strict Off the assignment to Integer
        ' rounds, so lo = 12.34 gives 123.
        nb = lo / 0.1
        For c = 1 To nbtrav
            k = 1
            'charges permanentes
            e = p1(c, k) * PdCP(z, n, c, k)
            ' Only permanent-load codes 1 to 7 are processed; any other code leaves that span out
            ' of the assembled arrays.
            If nCP(c, k) >= 1 And nCP(c, k) <= 7 Then
                Efforts_internes(1, 1, nCP(c, k), e, c, L, 0, MR_CE1, Mi_CE1, T_CE1, W_CE1)
                Assemblage(L, n, c, MR_CE1, Mi_CE1, T_CE1, W_CE1, MR_CE2, Mi_CE2, T_CE2, W_CE2)
            End If
            'charges d'exploitation
            e = Q1(c, k) * PdCE(z, n, c, k)
            Select Case nCE(c, k)
                Case 1 To 7
                Case 18
            End Select
        Next
        ' Support moments need the assembled MR_CE2 and T_CE2, so they must follow the span loop.
        ' RgH_CE1 comes out of this call for use in the next step.
        Moment_sur_appuis(n, RgH1, nbtrav, nbtravi, consolG, consolD, L, MR_CE2, T_CE2, RgH_CE1, Verif)
        ' On failure the local arrays are released and the envelope steps are skipped.
        If Verif = False Then
            W_CE2 = Nothing
            W_CE1 = Nothing
            T_CE1 = Nothing
            T_CE2 = Nothing
            RgH_CE1 = Nothing
            MR_CE1 = Nothing
            Mi_CE1 = Nothing
            Exit Sub
        End If
        ' Uses the support moments in RgH_CE1 to produce T_CE3, which diagramme_enveloppe then
        ' draws together with Mi_CE2.
        Eléments_de_réduction(n, nbtrav, consolG, consolD, L, MR_CE2, RgH_CE1, Mi_CE2, T_CE3)
        diagramme_enveloppe(L, T_CE3, Mi_CE2, nbtrav)

    End Sub

End Module
