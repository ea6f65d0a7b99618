Partial Module EC3
    '+---------------------------------------------------------------------------------------------------------------+
    '+                                    Elancement réduit Torsion                                                  +
    '+---------------------------------------------------------------------------------------------------------------+

    ''' <summary>
    ''' Flambement par torsion et par flexion-torsion - EN 1993-1-1 §6.3.1.4 : NcrT en kN pour la
    ''' longueur libre de gauchissement Lt (m), NcrTF et l'élancement réduit λT = √(A.fy/Ncr).
    ''' Verif revient à False si le profilé n'est pas trouvé.
    ''' </summary>
    Private Sub Elancement_Torsion(ByRef NcrTF As Double, ByRef NcrT As Double, ByRef λT As Double, Lt As Double, Lcry As Double, Lcrz As Double, fy As Integer, Mod_prof As Integer, Type_prof As Integer, ByRef Verif As Boolean)
        ' E = 210000 and G = 80770 are in N/mm², the unit the NcrT formula below works in once the
        ' section properties are converted to mm. Both are Integer, but every product they enter
        ' also has a Double operand, so the arithmetic runs in Double and cannot overflow Integer.
        ' For the same reason, Lt = 0 with a positive Iw makes the warping term and NcrT infinite
        ' and λT zero, with no exception raised.
        Dim E As Integer = 210000
        Dim G As Integer = 80770
        ' These receive the section properties by reference from the call below. The formulas that
        ' follow take A in cm²: A.fy/10 turns cm² times N/mm² into kN. For example, A = 50, fy =
        ' 235 and NcrTF = 1000 kN give λT = √(50 × 235 / 10 / 1000) = √1.175 ≈ 1.084.
        Dim h, b, tw, tf, r, A, Avz, Masse, Iy, Wely, Wply, i_y, Iz, Welz, Wplz, i_z, It, Iw As Double

        ' Mod_prof and Type_prof select the profile whose geometry is read. Verif comes back
        ' through this call and is the only failure signal this sub has.
        Call Caracteristique_Geometrique(Mod_prof, Type_prof, h, b, tw, tf, r, A, Avz, Masse, Iy, Wely, Wply, i_y, Iz, Welz, Wplz, i_z, It, Iw, 0, 0, Verif)
        If Verif = False Then
            ' Returning here leaves NcrT, NcrTF and λT unassigned, so these ByRef outputs keep the
            ' values the caller passed in. Callers must test Verif before reading them.
            Exit Sub
        End If

        ' i0² = iy² + iz² (centre de cisaillement confondu avec le centre de gravité)
        ' Unités : G.It en N.mm² (It cm4 x 10^4), π².E.Iw/Lt² en N.mm² (Iw 10^3 cm6 x 10^9, Lt m x 1000),
        ' i0² en mm² (cm² x 100) ; le résultat en N est ramené en kN.
        NcrT = (G * It * 10000.0 + System.Math.PI ^ 2 * E * Iw * 1000000000.0 / (Lt * 1000) ^ 2) / ((i_y ^ 2 + i_z ^ 2) * 100) / 1000

        ' Profilés laminés IPN, IPE, HEA, HEB bisymétriques : le flambement par flexion-torsion se
        ' confond avec le flambement par torsion (§6.3.1.4(1))
        NcrTF = NcrT

        λT = System.Math.Sqrt(A * fy / 10 / NcrTF)
    End Sub

    '+---------------------------------------------------------------------------------------------------------------+
    '+                          Tableau longueur entre points de maintien latéral                                   +
    '+---------------------------------------------------------------------------------------------------------------+

    'Tableau des termes de la formule 6.59 du §6.3.2.4(1)B de l'EN1993-1-1 : kc.Lc/(if,z.λ1) <= λc0.Mc,Rd/My,Ed
    Private Sub Tableau_Longueur_Deversement_Barre_avec_PointsdeMaintien(Izsemel As Double, Asemel As Double, ifz As Double, Wy As Double, λ1 As Double, Mcrf As Double, λLT0 As Double, Lcabs As Double, Lc As Double, Kc As Double, Myed As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' Comme Tableau_Mcr_Barre : un groupe RTF, quatre colonnes de 1200, 1200, 1000 et 3500.
        With rtf
            ' Every printed value comes straight from the arguments. Nothing is computed or
            ' converted here, so the caller must pass each quantity already in the unit written
            ' beside it (mm4, mm², m, cm3, daN.m).
            .WriteStartGroup()
            .NewParagraph()
            .FontSize = 12
            ' Size 8 is the one in force for the rows, because the size 12 set just above is
            ' replaced before any text is written.
            .FontSize = 8
            ' Each row follows the same sequence: BeginRow, then for each of four cells
            ' DeclareCell before BeginCell, WriteString and EndCell, then EndRow. Every row
            ' declares its own cells, so a width changed in one row only will misalign that row's
            ' columns with the others.
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Iz,f") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' "#,##0" rounds to whole units and uses the current culture's group separator. For
            ' example, 1234567.6 prints as 1,234,568 under an English culture.
            .BeginCell(True) : .WriteString(Izsemel.ToString("#,##0")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("mm4") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("inertie de la semelle comprimée suivant l'axe faible") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Af") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(Asemel.ToString("#,##0")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("mm²") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("aire de la semelle comprimée et du 1/3 de la partie comprimée de l'âme") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("if,z") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' Four decimals are kept because this value is in metres. For example, 0.04567 prints
            ' as 0.0457, whereas a two-decimal format would show 0.05.
            .BeginCell(True) : .WriteString(ifz.ToString("#0.0000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("m") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("rayon de giration de la semelle comprimée suivant l'axe faible") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Wy") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' Wy is shown with two decimals in cm3. Its unit differs from the mm-based flange rows
            ' above, and no conversion is applied between them.
            .BeginCell(True) : .WriteString(Wy.ToString("#,##0.00")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("cm3") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("module de flexion de la section suivant l'axe fort") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("λ1") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(λ1.ToString("#0.00")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' The empty string still goes through BeginCell and EndCell so the row keeps four
            ' cells. Leaving the cell out would shift the description into the unit column.
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("λ1 = 93,9 ε") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Mc,Rd") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' The argument Mcrf is what appears under the label Mc,Rd, in daN.m with two decimals.
            .BeginCell(True) : .WriteString(Mcrf.ToString("#,##0.00")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("daN.m") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("moment résistant Mc,Rd = Wy.fy") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("λLT,0") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString(λLT0.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("plateau de la courbe de déversement") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("λc0") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' Lcabs is the value shown as λc0. The relation λc0 = λLT,0 + 0,1 appears only as text
            ' and is not checked against the λLT,0 row. For example, a caller passing λLT,0 =
            ' 0.400 would need Lcabs = 0.500 for the two rows to agree.
            .BeginCell(True) : .WriteString(Lcabs.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("élancement limite λc0 = λLT,0 + 0,1") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("kc") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' kc is printed with three decimals and an empty unit cell, the same as the other
            ' dimensionless rows.
            .BeginCell(True) : .WriteString(Kc.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("facteur de correction de l'élancement") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("My,Ed") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' My,Ed is labelled in daN.m, the same unit as the Mc,Rd row, so the two can be read
            ' as the ratio Mc,Rd/My,Ed that the title formula uses.
            .BeginCell(True) : .WriteString(Myed.ToString("#,##0.00")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("daN.m") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("moment de calcul") : .EndCell()
            .EndRow()

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("Lc") : .EndCell()
            .DeclareCell(1200, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            ' Lc, the resulting maximum distance between lateral restraints, is printed last in
            ' metres with three decimals. For example, 3.4567 shows as 3.457.
            .BeginCell(True) : .WriteString(Lc.ToString("#0.000")) : .EndCell()
            .DeclareCell(1000, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("m") : .EndCell()
            .DeclareCell(3500, Color.Black, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True) : .WriteString("distance maximale entre maintiens latéraux (éq. 6.59)") : .EndCell()
            .EndRow()
            ' Closes the group opened at the start of the table. Every BeginRow above has its
            ' EndRow before this point, so the table is complete when the group ends.
            .WriteEndGroup()
        End With

    End Sub
End Module
