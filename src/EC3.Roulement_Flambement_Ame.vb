' Runs two checks on a girder section for each load combination and writes each one as an RTF
' table. Resist_Flamb_PR turns the bending moments into an equivalent compression on a compressed
' part, made of the flange, a fifth of the web and, for family 5, two angles. It compares that
' compression with a buckling resistance and hands everything to Ecriture_tableau_Flamb_PR, which
' writes the rows and sets Result(2). Resist_ame_PR finds the web resistance to transverse loads
' through a slenderness loop, builds per-combination ratios and passes them to Tab_Resist_ame_PR.
' Both use General.Steel and General.Aff constants and the shared rtf writer.
Option Strict Off
Option Explicit On

Imports To_Rtf
Imports Editeur
Imports System.IO.Compression

Partial Module EC3

#Region "tôle nervurée"

#Region "vérification à la résistance au feu selon PV des tôles nervurées sur pannes ELU/ELS/ELA"

    ''' <summary> Vérification au flambement de la partie comprimée (EN1993-6:2007 §6.3.2.3)
    ''' </summary>
    Private Sub Resist_Flamb_PR(Mfl(,) As Double, Mod_Prof As Integer, type_prof As Integer, Mod_Rail As Integer, Total_C() As Integer, N_comb(,) As Integer, L As Double, a As Double, xfl As Double, fy As Integer, type_CAE As Integer,
                                ByRef Result() As Boolean, ByRef rtf As RtfAnsiTextWriter)

        ' Geometry comes back in millimetres: hpg−tf and d are divided by 1000 to give metres as
        ' lever arms, and Izz is divided by 10000 to be printed in cm4.
        Dim Peff As Double, d As Double, h_rail As Double, hpg As Double, h1 As Double, b_rail As Double, hw As Double, tw As Double, tf As Double, th As Double, A1 As Double
        Dim Ap As String
        Dim α As Double
        Dim b2 As Double, Izz As Double, I1 As Double, iz As Double
        ' Both arrays run from index 0 to Total_C(1), but only indices 1 to Total_C(1) are filled
        ' and read, one per combination.
        Dim Npl_1L(Total_C(1)) As Double 'Effort normal pour 1L (compression +)
        ' The first index picks the moment component: 1 is the moment over the lever arm hpg−tf,
        ' and 2 is the moment over the width d.
        Dim Mfl_1L(2, Total_C(1)) As Double 'Effort dû moment fléchissant pour 1L et 2L
        Dim Nrk As Double, λ1 As Double, λz As Double, øz As Double, χz As Double


#Region "calcul à la compression simple selon dispositions proches des règles usuelles"
        Select Case Mod_Prof
            Case 2, 3, 4 'profil UAP, UPN ou IPE
                ' For families 2 to 4, h1, th and A1 are never set and stay 0, so I1 works out to
                ' 0 and Peff is 0. The compressed part is then only the flange plus a web strip.
                Caracteristique_Geometrique(Mod_Prof, type_prof, hpg, d, tw, tf, Carac_2:=hw)
                Peff = 0
            Case 5  'profil rouleaux DLH****************
                ' The DLH case takes the girder geometry from family 2, then reads family 5 with
                ' type_CAE to get h1, th and A1 for one angle. Peff counts two of them.
                Caracteristique_Geometrique(2, type_prof, hpg, d, tw, tf, Carac_2:=hw)
                Caracteristique_Geometrique(5, type_CAE, h1, , th, , , A1)
                Peff = 2 * A1
        End Select

        Select Case Mod_Rail  'rail sur la semelle de la pannes
            Case 1 To 7 'rails
                Dim dA, dIy, dkr, dr1, de1, dh2, dh3, df2, df3, db3 As Double, dVerif As Boolean = True
                Car_Rail(Mod_Rail, dA, b_rail, h_rail, dIy, dkr, dr1, de1, dh2, dh3, df2, df3, db3, 0, dVerif)
            Case 8
                h_rail = 40
                b_rail = 40
            Case 9
                h_rail = 50
                b_rail = 50
        End Select

        'transformation des moments en efforts normaux équivalents
        For i = 1 To Total_C(1)
            ' A moment divided by its lever arm in metres gives a force. For example, Mfl = 1000
            ' with hpg = 300 and tf = 10 gives 1000 / 0.29 ≈ 3448. The table labels this force
            ' daN, so Mfl is taken in daN·m.
            Mfl_1L(1, i) = Mfl(1, i) / ((hpg - tf) / 1000)
            ' The second moment component uses the width d as its lever arm, e.g. 500 / 0.18 ≈
            ' 2778 for d = 180.
            Mfl_1L(2, i) = Mfl(2, i) / (d / 1000)
            ' Both equivalent forces are added with compression taken as positive, and this sum is
            ' what is later checked as NEdf.
            Npl_1L(i) = Mfl_1L(1, i) + Mfl_1L(2, i)
        Next

        'aire de la partie comprimée
        b2 = hw / 5 * tw + d * tf + Peff

        'moment d'inertie d'une cornière du double L
        I1 = th * h1 ^ 3 / 3 + th * h1 * (d / 2) ^ 2 + (h1 - th) * (th) ^ 3 / 12 + (h1 - th) * (th) * (d / 2 + h1 - th / 2) ^ 2

        'moment d'inertie de la partie comprimée
        Izz = tf * d ^ 3 / 12 + hw / 5 * tw ^ 3 / 12 + 2 * I1
        ' Izz is in mm4 and b2 in mm², so iz comes out in mm. λz then multiplies L by 1000 because
        ' L is in metres. With fy = 235, λ1 = 93.9, so L = 6 and iz = 50 give λz = 6000 / (50 ×
        ' 93.9) ≈ 1.278.
        iz = (Izz / b2) ^ 0.5
        'elancement de flambement
        λ1 = 93.9 * (235 / fy) ^ 0.5
        λz = L * 1000 / (iz * λ1)

        'coefficient d'imperfection*************
        Select Case Mod_Prof
            Case 2, 3, 4 'profil UAP, UPN ou IPE
                ' Curve choice depends only on hw/d. For example, hw = 400 and d = 180 give 2.22,
                ' so curve d with α = 0.76. A ratio of exactly 2 falls to curve c.
                Select Case hw / d
                    Case Is > 2
                        Ap = "d"
                        α = 0.76
                    ' A ratio of 2 or less keeps curve c with α = 0.49.
                    Case Else
                        Ap = "c"
                        α = 0.49
                End Select
            ' The DLH section always takes curve c, whatever its proportions. Any other Mod_Prof
            ' leaves Ap unset and α at 0.
            Case 5  'profil rouleaux DLH****************
                Ap = "c"
                α = 0.49
        End Select

        'Coefficient réducteur à la compression simple
        øz = 0.5 * (1 + α * (λz - 0.2) + λz ^ 2)
        χz = 1 / (øz + (øz ^ 2 - λz ^ 2) ^ 0.5)
        '***********************resistance*******

        'résistance caractéristique en compression en daN
        Nrk = b2 * fy / 10

        ' As a worked case, λz = 1.278 with α = 0.49 gives øz ≈ 1.581 and χz ≈ 0.398. Nrk is b2·fy
        ' in N divided by 10 to give daN, so b2 = 3000 mm² and fy = 235 give 70 500 daN.
        Ecriture_tableau_Flamb_PR(hw, b2, Izz, iz, L, Ap, α, λ1, λz, øz, χz, Nrk,
                                                Total_C, Npl_1L, N_comb, Result, rtf)
#End Region
    End Sub

    ''' <summary>
    ''' Writes a three-column table of section properties and buckling factors, then one block of
    ''' rows per combination with the ratio NEdf/(χz·Nrk). Only the pass or fail result is stored,
    ''' in Result(2).
    ''' </summary>
    Private Sub Ecriture_tableau_Flamb_PR(Hw As Double, Ac As Double, Izz As Double, iz As Double, L As Double, courbe As String,
                                          α As Double, λ1 As Double, λz As Double, øz As Double, χz As Double, Nrk As Double,
                                           Total_C() As Integer, NEdf() As Double, N_comb(,) As Integer, ByRef Result() As Boolean, ByRef rtf As RtfAnsiTextWriter)

        ' Result(2) starts as passed and is cleared by any combination whose ratio exceeds 1.
        ' Nothing sets it back within the call, so one failure fails the whole check.
        Result(2) = True

        ' The group opened here is closed by WriteEndGroup after the combination loop; the two
        ' calls must stay paired.
        rtf.WriteStartGroup()


        rtf.NewParagraph()
        rtf.FontSize = 12

        rtf.FontSize = 8
        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        ' The three cell widths 1500 + 1000 + 6500 add up to 9000, which is the width of the
        ' single-cell title rows. The columns line up only while that sum holds.
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Observations")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(9_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Propriétés mécanique de la partie comprimée suivant dispositions EN1993-6:2007 §6.3.2.3")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("hw (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Hw is printed as given, in millimetres, while the rows below convert their values to
        ' centimetre units.
        rtf.WriteString(Hw.ToString("#,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Hauteur de l'âme")
        rtf.EndCell()
        rtf.EndRow()
        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("hw/5 (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString((Hw / 5).ToString("#,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("1/5 de la hauteur de l'âme (Cf §6.3.2.3)")
        rtf.EndCell()
        rtf.EndRow()
        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Aire (cm²)")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Ac is in mm², so dividing by 100 prints cm².
        rtf.WriteString((Ac / 100).ToString("#,##0.00"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Aire de la partie comprimée")
        rtf.EndCell()
        rtf.EndRow()

        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Izz (cm4)")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Dividing by 10000 turns mm4 into cm4.
        rtf.WriteString((Izz / 10000).ToString("#,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Moment d'inertie par rapport à zz de la partie comprimée")
        rtf.EndCell()
        rtf.EndRow()
        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("iz (cm)")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Dividing by 10 turns mm into cm.
        rtf.WriteString((iz / 10).ToString("#,##0.000"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Rayon de giration")
        rtf.EndCell()
        rtf.EndRow()

        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Portée (mm)")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' L is held in metres and printed in millimetres.
        rtf.WriteString((L * 1000).ToString("#,##0"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("longueur de flambement suivant zz soit la portée de la poutre de roulement")
        rtf.EndCell()
        rtf.EndRow()

        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λ1")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(λ1.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λz")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(λz.ToString("#0.0000"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()
        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("courbe")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(courbe)
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("α")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(α.ToString("#0.00"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient correctif")
        rtf.EndCell()
        rtf.EndRow()

        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("øz")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(øz.ToString("#0.0000"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("χz")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(χz.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()


        'début tableau
        rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
        rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Nrk (daN)")
        rtf.EndCell()
        rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Nrk.ToString("#,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Résistance de calcul")
        rtf.EndCell()
        rtf.EndRow()
        Dim Rep_Verif As String
        ' Each combination adds a title row, a force row and a ratio row; with Total_C(1) = 0 the
        ' loop is skipped and Result(2) stays True.
        For i = 1 To Total_C(1)
            'début tableau
            rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
            rtf.DeclareCell(9_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' The label shows the loop counter and N_comb(i, 1), the load case used for that
            ' combination.
            rtf.WriteString("Combinaison n°" & i.ToString & ":    Effort n°" &
                             N_comb(i, 1).ToString & " pondéré.")
            rtf.EndCell()
            rtf.EndRow()

            'début tableau
            rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
            rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("NEdf (daN)")
            rtf.EndCell()
            rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' NEdf(i) is the equivalent compression Npl_1L built from the two moment components.
            rtf.WriteString(NEdf(i).ToString("#,##0.0"))
            rtf.EndCell()
            rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Compression équivalente")
            rtf.EndCell()
            rtf.EndRow()

            'début tableau
            rtf.BeginRow(70, 70, 70, 70, 70) 'marges et épaisseur dernière ligne
            rtf.DeclareCell(1_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("NEdf/(χz.Nrk)")
            rtf.EndCell()
            rtf.DeclareCell(1_000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' Continuing the worked case, NEdf = 25 000 against χz·Nrk = 0.398 × 70 500 ≈ 28 059
            ' gives about 0.891.
            rtf.WriteString((NEdf(i) / (χz * Nrk)).ToString("#0.000"))
            rtf.EndCell()
            ' Only a ratio strictly above 1 fails; a ratio of exactly 1 is reported as "<1 - OK".
            If NEdf(i) / (χz * Nrk) > 1 Then : Rep_Verif = ">1 - A reprendre" : Result(2) = False
            Else : Rep_Verif = "<1 - OK"
            End If
            rtf.DeclareCell(6_500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Rep_Verif)
            rtf.EndCell()
            rtf.EndRow()
        Next

        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Computes an effective loaded length of the web, its transverse resistance Nrd and, per
    ''' combination, a transverse-load ratio plus a stress interaction ratio, then passes them all
    ''' to Tab_Resist_ame_PR.
    ''' </summary>
    Private Sub Resist_ame_PR(fy As Integer, mod_Prof As Integer, type_prof As Integer, Classe As Integer, Leff_semel As Double, Lraidame As Double, P_V(,) As Double, T_V(,) As Double,
                               Total_C() As Integer, N_Comb(,) As Integer, Mfl(,) As Double, T_Lg(,) As Double, Raidisseur As Integer, L As Double,
                               ByRef Result() As Boolean, ByRef rtf As RtfAnsiTextWriter)
        Dim Mod_Profil As Integer
        Dim hpg As Double, bf As Double, tw As Double, tf As Double, Hw As Double
        Dim A_prof As Double, Wy As Double, Wz As Double
        Dim Aeff As Double, Weff_y As Double, Weff_z As Double
        Dim Beff As Double
        Dim Aeff_fl As Double
        Dim Leff As Double
        Dim Nrd As Double
        Dim m1 As Double
        Dim Coef_ass As Double
        ' The three per-combination arrays are filled from index 1 to Total_C(1), in step with
        ' N_Comb.
        Dim Vref_Edf(Total_C(1)) As Double    'Effort transversal suivant les cas de chargement
        Dim VRd(Total_C(1)) As Double
        Dim Nref_Ed(Total_C(1)) As Double

        Select Case mod_Prof
            ' The DLH section is checked with the geometry of profile family 2; any other value
            ' leaves Mod_Profil at 0.
            Case 2, 3, 4 : Mod_Profil = mod_Prof
            Case 5 : Mod_Profil = 2
        End Select

        ' The section values hpg, bf, tw, tf, A_prof, Wy, Wz and Hw all come from this one call
        ' for the mapped family, and every later step relies on them.
        Caracteristique_Geometrique(Mod_Profil, type_prof, hpg, bf, tw, tf, , A_prof, , , , Wy, , , , Wz, Carac_2:=Hw)

        Dim λf As Double = 1
        Dim compteur As Integer = 0

        ' Cases 1 and 2 take Lraidame in metres and turn it into millimetres, and case 3 replaces
        ' it with the span. For any other value, Lraidame is used as passed.
        Select Case Raidisseur
            Case 1
                Lraidame *= 1000
            Case 2
                Lraidame *= 1000
            Case 3
                Lraidame = L * 1000
        End Select

        ' For example, bf = 150 and tw = 7 give m1 ≈ 21.43.
        m1 = bf / tw
        ' First pass runs with λf = 1, so the 0.02·(Hw/tf)² term is included; if the slenderness
        ' then comes out at 0.5 or less, one more pass drops that term. compteur caps it at two
        ' passes.
        Do
            ' Every pass rebuilds Beff, Aeff_fl, the coefficient lm, the critical force Lcr =
            ' 0.9·Ey·lm·tw³/Hw and λf = √(Aeff_fl·tw·fy/Lcr); only Coef_ass differs. The second
            ' pass's λf is kept even if it exceeds 0.5.
            compteur += 1
            If λf > 0.5 Then
                ' With Hw = 400 and tf = 10 this term is 0.02 × 1600 = 32.
                Coef_ass = 0.02 * (Hw / tf) ^ 2
            Else
                Coef_ass = 0
            End If

            ' Beff removes two flange thicknesses from Leff_semel, e.g. 100 − 2 × 10 = 80.
            Beff = Leff_semel - 2 * tf
            ' Continuing, 80 + 2 × 10 × (1 + √(21.43 + 32)) ≈ 80 + 20 × 8.31 ≈ 246.2 mm.
            Aeff_fl = Beff + 2 * tf * (1 + (m1 + Coef_ass) ^ 0.5)
            ' The loaded length can never exceed Lraidame, now in millimetres.
            If Aeff_fl > Lraidame Then Aeff_fl = Lraidame
            'coefficient de voilement
            Dim lm As Double = 6 + 2 * (Hw / Lraidame) ^ 2
            'effort critique
            Dim Lcr As Double = 0.9 * General.Steel.Ey * lm * tw ^ 3 / Hw

            'Elancement de plaque liée au flambement
            λf = (Aeff_fl * tw * fy / Lcr) ^ 0.5

        Loop Until λf > 0.5 Or compteur = 2


        ' Reduction factor 0.5/λf, capped at 1; e.g. λf = 0.8 gives 0.625.
        Dim χf As Double = 0.5 / λf

        ' For λf of 0.5 or less, 0.5/λf reaches or passes 1, so the cap keeps the full length.
        If χf > 1 Then χf = 1

        ' With χf = 0.625 and Aeff_fl = 246.2, Leff ≈ 153.9 mm. Nrd then follows as
        ' fy·tw·Leff/ɣm1/10 in daN, e.g. 235 × 7 × 153.9 / 10 ≈ 25 316 when ɣm1 is 1.
        Leff = χf * Aeff_fl

        'résistance aux charges transversales
        Nrd = fy * tw * Leff / General.Steel.ɣm1 / 10


#Region "partie 3"
        ' Aeff, Weff_y and Weff_z filled here are read only in the Classe = 4 branch below.
        Car_efficace(Mod_Profil, type_prof, fy, 4, 4, 0, hpg, tw, bf, tf, bf, tf, Aeff, , Weff_y, , Weff_z)

        For i = 1 To Total_C(1)
            ' N_Comb(i, 1) selects the load case column in P_V and T_V, and the sum of both is
            ' multiplied by the factor ɣQpr.
            Vref_Edf(i) = General.Aff.ɣQpr * (P_V(1, N_Comb(i, 1)) + T_V(1, N_Comb(i, 1)))
            ' VRd holds the ratio of the factored transverse load to Nrd, not a resistance; a
            ' value above 1 means the load exceeds Nrd.
            VRd(i) = Vref_Edf(i) / Nrd

            'vérification mécanique
            If Classe = 4 Then
                ' The factors 10 and 1/10 turn fy·A into daN and fy·W into daN·m when A is in cm²
                ' and W in cm³. The three ratios are simply added.
                Nref_Ed(i) = (T_Lg(1, N_Comb(i, 1))) / (fy * Aeff * 10 / General.Steel.ɣm0) _
                + Mfl(1, N_Comb(i, 1)) / (fy * Weff_y / General.Steel.ɣm0 / 10) +
                    Mfl(2, N_Comb(i, 1)) / (fy * Weff_z / General.Steel.ɣm0 / 10)

            Else
                ' Sections other than class 4 use gross A_prof, Wy and Wz in the same sum.
                Nref_Ed(i) = (T_Lg(1, N_Comb(i, 1))) / (fy * A_prof * 10 / General.Steel.ɣm0) _
                + Mfl(1, N_Comb(i, 1)) / (fy * Wy / General.Steel.ɣm0 / 10) +
                   Mfl(2, N_Comb(i, 1)) / (fy * Wz / General.Steel.ɣm0 / 10)

            End If

        Next

        ' Lraidame is passed after its unit conversion, and λf is passed as the value from the
        ' last pass of the loop.
        Tab_Resist_ame_PR(tw, Hw, Beff, Lraidame, Aeff_fl, Nrd, χf, λf, Leff, Vref_Edf, N_Comb, Total_C, VRd, Nref_Ed,
                 Result, rtf)
    End Sub



#End Region

#End Region


#End Region
End Module
