' Computes the horizontal forces that skewing (crab travel) puts on each wheel pair of an overhead
' crane, then writes the inputs, intermediate values and results into an RTF report. The skew
' angle α is either supplied or built from clearance, wear and a fixed base angle, and it gives
' the factor φ. When Val_λ is 2, correction factors from the rail loads and wheel-pair distances
' set the λ coefficients per pair. Otherwise the λ arrays are used as the caller filled them. Each
' force is φ · λ · total load, and the report tables are written in calculation order.
Imports To_Rtf.RtfAnsiTextWriter

Partial Module EC3
    ''' <summary>
    ''' Pairs are indexed 1 To nPgal and rails as rows 1 and 2 of the λ, H and ΣQrmax arrays; ΣQrmax
    ''' is read only in column 0. HSL and HST are filled for the caller, and because arrays are
    ''' reference types the λ values written here also reach the caller even though λSL and λST are
    ''' passed ByVal.
    ''' </summary>
    Private Sub Effort_HS(ByVal aext As Double, ByVal b As Double, ByVal x As Double, ByVal y As Double, ByVal λSL(,) As Double, ByVal λST(,) As Double,
                          ByVal α As Double, ByVal guidage As Integer, ByVal ej() As Double, ByVal Couplage_Fixation() As Integer, ByVal nPgal As Integer, ByVal l As Double, ByVal ΣQrmax(,) As Double, ByVal ΣQrmax_Acc(,) As Double,
                          ByVal Val_λ As Integer, ByRef HSL(,) As Double, ByRef HST(,) As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        Dim i As Integer
        ' Numcouple counts the pairs whose Couplage_Fixation is 1 or 3; Typcouple keeps the kind
        ' of the last such pair (1 or 2) and stays 0 when there is none.
        Dim Numcouple As Integer
        Dim Typcouple As Integer
        Dim j As Integer

        Dim Facteur_φ, φ, factcorral, factcorrae As Double
        ' These sums start at zero as Double locals do; when Val_λ is not 2 they stay zero, and
        ' the report then prints 0 for h.
        Dim SomJ1, SomJ2, SomJ3 As Double
        Dim α0, αf, αv As Double

        ' Set to 1 only when α is derived here, so the report shows the rows for aext, x, y, αf,
        ' α0 and αv only in that case.
        Dim Affϕ As Integer = 0
        ' Each pair in the λ loop overwrites this value, so the last pair's coupling decides the
        ' printed fixing mode; it stays True when Val_λ is not 2.
        Dim Fixation As Boolean = True

        'Le calcul des efforts par marche en crabe
        'Méthode de calcul définie ici par guidage de l'ensemble du pont sur ses extrémités
        '1/ Calcul des données pour la détermination de φ, déterminé ici uniquement par la marche en crabe
        '*   α0 et αf peuvent ne pas être fournis (0)
        If α < 0.00001 Then
            ' An α below 1e-5 counts as not supplied and is rebuilt as α0 + αf + αv. Example with
            ' guidage 1, aext = 3 and b = 0.05 using both defaults: x = 15/2250 ≈ 0.00667, αf =
            ' 0.75·0.00667/3 ≈ 0.00167, y = 0.0015, αv = 0.0005, so α ≈ 0.00317.
            Affϕ = 1
            α0 = 0.001
            ' x = -1 asks for the default clearance, which is 15/2250 for guidage 1 and 30/2250
            ' for guidage 2 or 3; for any other guidage x keeps the value -1.
            If x = -1 Then
                Select Case guidage
                    Case = 1
                        x = 15 / 2250
                    Case = 2, 3
                        x = 30 / 2250
                End Select
            End If
            αf = 0.75 * x / aext
            ' y = -1 asks for the default wear: 0.03·b for guidage 1 and 0.1·b for guidage 2 or
            ' 3. Any other y is used as given.
            If y = -1 Then
                Select Case guidage
                    Case = 1
                        y = 0.03 * b
                    Case = 2, 3
                        y = 0.1 * b
                End Select
            End If
            αv = y / aext

            α = α0 + αf + αv
        End If

        '2/ Calcul de φ
        φ = 0.3 * (1 - Math.Exp(-250 * α))

        ' φ = 0.3·(1 − e^(−250α)) rises toward 0.3 as α grows, and this test holds it at that
        ' bound. With α ≈ 0.00317, e^(−0.792) ≈ 0.453 and φ ≈ 0.164. The total load on both rails,
        ' summed just above from the ordinary and accidental columns, multiplies every force
        ' below.
        If φ > 0.3 Then
            φ = 0.3
        End If

        'Pour une extrémité du pont (avant ou arrière), la force totale repose sur 2 rails
        Facteur_φ = ΣQrmax(1, 0) + ΣQrmax_Acc(1, 0) + ΣQrmax(2, 0) + ΣQrmax_Acc(2, 0)

        'Calcul des facteurs correcteurs ξ
        If Val_λ = 2 Then
            ' SomJ1 is Σej and SomJ2 is Σej² over all pairs; both feed the distance h computed
            ' below.
            For i = 1 To nPgal
                SomJ1 = SomJ1 + ej(i)
                SomJ2 = SomJ2 + ej(i) ^ 2

                ' Only couplings 1 and 3 are counted. When several pairs have them, Typcouple ends
                ' with the type of the last one; couplings 2 and 4 change neither value.
                Select Case Couplage_Fixation(i)
                    Case = 1
                        Numcouple = Numcouple + 1
                        Typcouple = 1
                    Case = 3
                        Numcouple = Numcouple + 1
                        Typcouple = 2
                End Select

            Next
            ' ξ1 is the share of the ordinary loads of rails 1 and 2 in the total that also
            ' includes the accidental loads, and ξ2 is the rest. Example: ordinary 6000 and 4000
            ' with accidental 2000 and 2000 give a total of 14000, ξ1 ≈ 0.714 and ξ2 ≈ 0.286.
            factcorral = (ΣQrmax(1, 0) + ΣQrmax(2, 0)) / Facteur_φ
            factcorrae = 1 - factcorral

            ' SomJ3 is the distance h shown in the report. It is Σej²/Σej, plus a term
            ' Numcouple·ξ1·ξ2·l² (type 1) or Numcouple·ξ1·l² (type 2) added to the numerator.
            ' Example with no coupled pairs and ej = 0 and 4: h = 16/4 = 4.
            Select Case Typcouple
                Case 1
                    SomJ3 = (Numcouple * factcorral * factcorrae * l ^ 2 + SomJ2) / SomJ1
                Case 2
                    SomJ3 = (Numcouple * factcorral * l ^ 2 + SomJ2) / SomJ1
                Case Else
                    SomJ3 = SomJ2 / SomJ1
            End Select
            ' Longitudinal λ is ξ1·ξ2·l/(n·h) for each rail. Transversal λ is ξ2/n·(1 − ej/h) on
            ' rail 1 and ξ1/n·(1 − ej/h) on rail 2. Coupling 2 zeroes both longitudinal values, 3
            ' zeroes rail 2 transversal, and 4 keeps only rail 1 transversal. A Couplage_Fixation
            ' value outside 1 to 4 leaves that pair's λ as passed in. Example: n = 2, h = 4, ξ2 =
            ' 0.286 gives λST(1) = 0.143 at ej = 0 and 0 at ej = 4.
            For i = 1 To nPgal

                Select Case Couplage_Fixation(i)
                    Case = 1
                        λSL(1, i) = factcorral * factcorrae * l / (nPgal * SomJ3)
                        λST(1, i) = factcorrae / nPgal * (1 - ej(i) / SomJ3)
                        λSL(2, i) = factcorral * factcorrae * l / (nPgal * SomJ3)
                        λST(2, i) = factcorral / nPgal * (1 - ej(i) / SomJ3)
                        Fixation = True

                    Case = 2
                        λSL(1, i) = 0
                        λST(1, i) = factcorrae / nPgal * (1 - ej(i) / SomJ3)
                        λSL(2, i) = 0
                        λST(2, i) = factcorral / nPgal * (1 - ej(i) / SomJ3)
                        Fixation = True

                    Case = 3
                        λSL(1, i) = factcorral * factcorrae * l / (nPgal * SomJ3)
                        λST(1, i) = factcorrae / nPgal * (1 - ej(i) / SomJ3)
                        λSL(2, i) = factcorral * factcorrae * l / (nPgal * SomJ3)
                        λST(2, i) = 0
                        Fixation = False

                    Case = 4
                        λSL(1, i) = 0
                        λST(1, i) = factcorrae / nPgal * (1 - ej(i) / SomJ3)
                        λSL(2, i) = 0
                        λST(2, i) = 0
                        Fixation = False

                End Select
            Next
        End If

        ' Each force is φ · λ · total load for every pair and both rails. Example: φ = 0.164, λ =
        ' 0.143 and a total of 14000 give about 328. When Val_λ is not 2, the λ values come
        ' unchanged from the caller.
        For i = 1 To nPgal
            For j = 1 To 2
                'Calcul des forces HL horizontale, dans la direction de marche
                'et HT horizontale, transversale au mouvement de marche du pont, perpendiculaire au rail
                HSL(j, i) = φ * λSL(j, i) * Facteur_φ
                HST(j, i) = φ * λST(j, i) * Facteur_φ
            Next
        Next

        'Calcul de H: HL et HT
        'Intégration des résultats au rapport
        With rtf
            'Partie sur le calcul de l'effort de marche en crabe
            .WriteStartGroup()
            ' Set through rtf directly rather than the With shorthand; it is the same writer
            ' object, so the size applies to the heading group that follows.
            rtf.FontSize = 10


            .NewLine()
            .NewLine()
            ' Underline and italic are switched on for the section title only and switched back
            ' off right after it.
            .Underline = True
            .Italic = True
            .WriteString("2 - 2 - 2 Détermination des forces longitudinales HL et forces transversales HT produites par la marche en crabe du pont roulant")
            .Underline = False
            .Underline = False
            .Italic = False
            .NewLine()
            .NewLine()

            .WriteString("Calcul effectué suivant les dispositions de l'article 2.7.4 de l'EN1991-3:2006.")

            .NewLine()

            .NewLine()
            .Bold = True
            .WriteString("Calcul des données intermédiaires")
            .Bold = False
            ' Closes the heading group before the table of intermediate data is opened in a new
            ' group.
            .WriteEndGroup()

            .WriteStartGroup()
            .NewParagraph()

            'Initialisation du tableau
            .BeginRow(70, 70, 70, 70, 70)
            ' Every row in this table declares four cells of widths 4500, 900, 900 and 1500, so
            ' the value columns line up under this header.
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Variables") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Symb.") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Unité") : .EndCell()
            .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Valeur") : .EndCell()
            .EndRow()

            ' These six rows appear only when α was derived here; a supplied α shows only its own
            ' row.
            If Affϕ = 1 Then
                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Distance entre dispositif de guidage") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("aext") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("mm") : .EndCell()
                ' Lengths are multiplied by 1000 to match the mm shown in the unit column, the
                ' same as x, y, ej and h below.
                .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString((aext * 1000).ToString("#0.0")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("gabarit entre le rail et dispositif de guidage") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("x") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("mm") : .EndCell()
                .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString((x * 1000).ToString(" #0.0")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Usure du rail et du dispositif de guidage") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("y") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("mm") : .EndCell()
                .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString((y * 1000).ToString(" #0.0")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Angle dispositif de guidage") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("αf") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("rad") : .EndCell()
                ' Angles are printed with four decimals, enough to show values in the order of
                ' 0.001 rad.
                .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(αf.ToString("#0.0000")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Angle complémentaire") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("α0") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("rad") : .EndCell()
                .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(α0.ToString("#0.0000")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Angle usure") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("αv") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("rad") : .EndCell()
                .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(αv.ToString("#0.0000")) : .EndCell()
                .EndRow()
            End If

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Angle de marche en crabe") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("α") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("rad") : .EndCell()
            .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(α.ToString("#0.0000")) : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Coefficient non positif") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("f") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("") : .EndCell()
            ' The row labelled f prints φ with three decimals and an empty unit cell.
            .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(φ.ToString("#0.000")) : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Mode de fixation des galets") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(" ") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(" ") : .EndCell()
            .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10)
            .BeginCell(True)
            ' EndCell is called in both branches so the cell is closed whichever text is written;
            ' the text reflects the last pair processed.
            If Fixation = True Then
                .WriteString("fixe/fixe") : .EndCell()
            Else
                .WriteString("fixe/mobile") : .EndCell()
            End If
            .EndRow()

            ' One row per wheel pair, in the same 1 To nPgal order the λ and force tables use.
            For i = 1 To nPgal
                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Dist. paire galet " & i.ToString & " et dispos. guidage") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("ej") : .EndCell()
                .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("mm") : .EndCell()
                .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString((ej(i) * 1000).ToString(" #0.0")) : .EndCell()
                .EndRow()
            Next

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Coefficient correcteur") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("ξ1") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(" ") : .EndCell()
            ' ξ1 and ξ2 are printed as computed, and show 0 when Val_λ is not 2 because they are
            ' then never set.
            .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(factcorral.ToString(" #0.000")) : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Coefficient correcteur") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("ξ2") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(" ") : .EndCell()
            .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(factcorrae.ToString(" #0.000")) : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Dist. entre centre rotation et dispositif de guidage") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("h") : .EndCell()
            .DeclareCell(900, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("mm") : .EndCell()
            ' SomJ3 is printed here under the symbol h, scaled to mm like the other lengths.
            .DeclareCell(1500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString((SomJ3 * 1000).ToString(" #0.0")) : .EndCell()
            .EndRow()

            .WriteEndGroup()

            'Création du tableau pour les coefficients de force lambda
            .WriteStartGroup()
            .NewLine()
            .NewLine()
            .Bold = True
            .WriteString("Calcul des forces")
            .Bold = False
            .NewLine()
            .NewLine()


            ' Pair numbering runs from the front of the crane to the rear, which tells the reader
            ' how ej(i) and the table rows map onto the wheels.
            .WriteString("Les paires de galets sont numérotées dans le sens inverse de la marche du pont roulant, à l'image d'un véhicule. Ainsi, les galets avant (comme les roues avant) prendront les numéros 1, 2, ... et les galets arrières (comme les roues arrières) prendront la fin de la numérotation.")

            .NewLine()

            .WriteEndGroup()
            .WriteStartGroup()

            .NewParagraph()


            'Tableau
            .BeginRow(70, 70, 70, 70, 70)
            ' The λ table has two columns, 4500 and 800 wide; the per-pair title rows below use
            ' one cell of 5300, the sum of the two.
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Coefficient de force") : .EndCell()
            .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(" λS") : .EndCell()
            .EndRow()

            For i = 1 To nPgal

                'Initialisation du tableau
                .BeginRow(70, 70, 70, 70, 70)
                ' A single-cell row that heads each pair's four λ values: longitudinal rail 1 and
                ' 2, then transversal rail 1 and 2.
                .DeclareCell(5300, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Paire de galet n°" & i) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("λS longitudinal – rail n°1") : .EndCell()
                .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(λSL(1, i).ToString("#0.000")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("λS longitudinal – rail n°2") : .EndCell()
                .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(λSL(2, i).ToString("#0.000")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("λS transversal – rail n°1") : .EndCell()
                .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(λST(1, i).ToString("#0.000")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("λS transversal – rail n°2") : .EndCell()
                .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(λST(2, i).ToString("#0.000")) : .EndCell()
                .EndRow()

            Next
            ' Closes the λ table group before the force table is written in its own group.
            .WriteEndGroup()

            'Création du tableau pour les forces
            .WriteStartGroup()
            .NewParagraph()

            'Tableau
            .BeginRow(70, 70, 70, 70, 70)
            ' The force table uses the same two-column layout as the λ table, with the values in
            ' daN under a single column.
            .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Charges   (daN)") : .EndCell()
            .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("ELU 5") : .EndCell()
            .EndRow()

            For i = 1 To nPgal

                'Initialisation du tableau
                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(5300, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("Paire de galet n°" & i) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("HSL longitudinal – rail n°1    (daN)") : .EndCell()
                ' Forces are printed rounded to whole numbers with a thousands separator, the same
                ' for all four rows of each pair.
                .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(HSL(1, i).ToString("#,##0")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("HSL longitudinal – rail n°2    (daN)") : .EndCell()
                .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(HSL(2, i).ToString("#,##0")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("HST transversal – rail n°1    (daN)") : .EndCell()
                .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(HST(1, i).ToString("#,##0")) : .EndCell()
                .EndRow()

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(4500, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString("HST transversal – rail n°2    (daN)") : .EndCell()
                .DeclareCell(800, RgbColor.Black, VerticalAlign.Center, 10, 10, 10, 10) : .BeginCell(True) : .WriteString(HST(2, i).ToString("#,##0")) : .EndCell()
                .EndRow()

            Next
            ' Closes the last group, so the writer is left balanced for whatever the caller writes
            ' next.
            .WriteEndGroup()

        End With

    End Sub
End Module
