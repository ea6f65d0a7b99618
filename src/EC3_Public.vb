' Writes a four-column table of lateral-torsional buckling values into a writer supplied by the
' caller, one row per value. Each row holds a symbol label, the value formatted to three decimals,
' a unit where one applies, and a French description. The whole table sits inside one RTF group,
' opened at the start and closed at the end. The caller only has to pass a writer positioned where
' the table should appear. Values are printed exactly as received, and nothing is computed,
' validated or rounded beyond the display format.
Imports To_Rtf

Partial Module EC3

#Region "ECRITURE RTF 1D"
    ''' <summary>
    ''' Being Private inside a Partial Module, it can be called only from code in module EC3,
    ''' including its other partial files. Each of the thirteen doubles gets one row. The row order
    ''' follows the parameter order except at the end, where χLT is written before f. rtf is passed
    ''' ByRef but is never reassigned, so the caller's writer simply receives the output.
    ''' </summary>
    Private Sub Ecriture_Tableau_Deversement(lc As Double, C1 As Double, C2 As Double, Zg As Double, Mcr As Double, λLT As Double, λLT0 As Double, αLT As Double, β As Double, kc As Double, f As Double, χLT As Double, χLTmod As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        ' Paired with WriteEndGroup on the last line, and every row is written between the two
        ' calls. Adding rows after the closing call or removing either call would leave the group
        ' unbalanced.
        rtf.WriteStartGroup()
        rtf.NewParagraph()
        rtf.FontSize = 12


        ' Replaces the size 12 set just above before any text is written, so every cell of the
        ' table is written at size 8.
        rtf.FontSize = 8
        ' Each row follows the same sequence: BeginRow, then four rounds of DeclareCell,
        ' BeginCell, WriteString and EndCell, then EndRow. The first DeclareCell argument is 1200,
        ' 1200, 1000 and 3500 for the four columns in every row. Changing a column's setting
        ' therefore means editing all thirteen rows.
        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Lc")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' "#0.000" always prints at least one integer digit and exactly three decimals, rounded.
        ' For example, 0.5 becomes "0.500" and 12.3456 becomes "12.346". The decimal mark comes
        ' from the current culture, so it is "12,346" under a French culture.
        rtf.WriteString(lc.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Only this row and the Mcr row fill the unit column. Every other row writes an empty
        ' string there, so each row still declares four cells.
        rtf.WriteString("m")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Longueur de déversement du profilé")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("C1")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(C1.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' An empty string still produces a declared, opened and closed cell, which keeps C1's row
        ' aligned with the rows that carry a unit.
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("coefficient C1 pour calcul Mcr")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("C2")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(C2.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("coefficient C2 pour calcul Mcr")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Zg")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Zg.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The sign of Zg is printed as passed, following the convention stated in this
        ' description. For example, -0.15 appears as "-0.150" and 0.2 as "0.200".
        rtf.WriteString("dist. de la charge au centre de cisaillement, <0 si stabilisante")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Mcr")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Unlike the other rows, Mcr uses "#,##0.000", which adds group separators. For example,
        ' 12345.6789 prints as "12,345.679" under an invariant culture and "12 345,679" under a
        ' French one, because both separators follow the current culture.
        rtf.WriteString(Mcr.ToString("#,##0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The unit text is written literally. No conversion is applied to Mcr, so the value passed
        ' in must already be in this unit.
        rtf.WriteString("KN.m")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("moment critique de déversement")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' From this row on, most labels start with a space that becomes part of the printed label.
        ' Lc, C1, C2, Zg, Mcr and Kc have no leading space.
        rtf.WriteString(" λLT")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(λLT.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("élancement réduit de déversement")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" λLT0")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(λLT0.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' A single space rather than an empty string fills the description for λLT0, and the β row
        ' does the same. Either way the cell is still emitted.
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" αLT")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(αLT.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("facteur d'imperfection")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" β")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' β uses the same three-decimal format as the other ratios. For example, 0.75 prints as
        ' "0.750".
        rtf.WriteString(β.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The label is written as "Kc" but the value comes from the parameter kc.
        rtf.WriteString("Kc")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(kc.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("facteur de correction")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' This row comes before the f row even though f precedes χLT in the parameter list.
        ' Reordering the parameters does not change the printed order.
        rtf.WriteString(" χLT")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(χLT.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de déversement")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" f")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' For example, f = 0.9871 prints as "0.987", and f = 1 prints as "1.000".
        rtf.WriteString(f.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("modificateur pour coef de déversement ")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" χLTmod")
        rtf.EndCell()

        rtf.DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' This is the last row. χLTmod is printed with the same "#0.000" format as χLT, so both
        ' reduction factors can be compared digit for digit in the output.
        rtf.WriteString(χLTmod.ToString("#0.000"))
        rtf.EndCell()

        rtf.DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()

        rtf.DeclareCell(3500, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de déversement modifié")
        rtf.EndCell()
        rtf.EndRow()

        ' Closes the group opened at the top. The caller receives the writer positioned right
        ' after the table.
        rtf.WriteEndGroup()
    End Sub

#End Region

End Module
