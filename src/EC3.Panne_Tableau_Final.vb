' Writes the closing part of an RTF calculation report as two bordered tables that only display
' values computed elsewhere; nothing is calculated here. The first table follows a bold heading
' and lists twenty-three named parameters, each with its value, an empty unit cell and a French
' observation: ratios labelled Wply/Wely, reduced slendernesses, moment factors, the LT
' coefficients, the plasticity coefficients C and the interaction factors K. The second table
' shows the two interaction-check results labelled Equation 6.61 and 6.62. For each one it prints
' a verdict chosen by comparing the value with 1. Both tables are appended in turn to the writer
' the caller passes in, each inside its own start/end group pair, so the caller decides where they
' land in the report and must supply a writer ready for output. Option Strict Off permits implicit
' narrowing conversions and late binding in this file, while Option Explicit On still requires
' every variable to be declared.
Option Strict Off
Option Explicit On
Imports To_Rtf
Partial Module EC3

    ''' <summary>
    ''' Every Double argument is only formatted and, for the two equation results, compared with 1,
    ''' so the routine changes none of them and returns nothing. Being Private inside a Partial
    ''' Module, it can be called from any part of EC3 but not from outside the module. The writer is
    ''' passed ByRef but never reassigned here, so all output goes to the caller's existing writer
    ''' object. The caller must supply values that agree with each other, because the K factors
    ''' listed in the first table are the ones named in the equation labels of the second.
    ''' </summary>
    Private Sub Ecriture_tableau_final_Panne(ByVal wy As Double, ByVal wz As Double,
                                             ByVal λ0 As Double, ByVal λredz As Double, ByVal λ0lim As Double,
                                             ByVal Cmy0 As Double, ByVal Cmy As Double, ByVal Cmz0 As Double, ByVal Cmz As Double,
                                             ByVal CmLT As Double, ByVal aLT As Double, ByVal bLT As Double, ByVal cLT As Double, ByVal dLT As Double, ByVal eLT As Double,
                                             ByVal Cyy As Double, ByVal Cyz As Double, ByVal Czy As Double, ByVal Czz As Double,
                                             ByVal Kyy As Double, ByVal Kyz As Double, ByVal Kzy As Double, ByVal Kzz As Double, ByVal Eq6_61 As Double, ByVal Eq6_62 As Double,
                                             ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        ' Opens the group that holds the heading and the whole parameter table. It is closed by
        ' the WriteEndGroup after the Kzz row, and the two calls must stay balanced, or the group
        ' structure of everything written after this method would be off.
        rtf.WriteStartGroup()

        rtf.FontSize = 12
        rtf.FontSize = 10
        rtf.NewLine()
        ' Bold is on only for the heading string and is switched off again before the table
        ' starts, so the rows below are written in normal weight. Removing the Bold = False
        ' further down would embolden the whole table.
        rtf.Bold = True
        rtf.WriteString("Paramètres pour calcul des coefficients d'interaction Kyy, Kyz, Kzy, Kzz :")
        rtf.NewLine()
        ' NewLine followed by NewParagraph ends the heading paragraph before the first BeginRow,
        ' so the table begins on its own paragraph instead of running on from the heading text.
        rtf.NewParagraph()
        ' Size 9 applies only to the header row. It drops to 8 just before the first data row, so
        ' the column titles print one step larger than the values.
        rtf.FontSize = 9
        rtf.Bold = False

        ' This is the header row. Every row of this table declares exactly four cells with widths
        ' 1200, 1200, 800 and 3500 twips, in that order. An RTF table row defines its own cell
        ' boundaries, so a row declared with different widths would not line up with the rest. The
        ' total is 6700 twips, and at 1440 twips per inch that is about 4.65 inches, or roughly
        ' 11.8 cm.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        ' Every cell follows the same three steps: DeclareCell sets its width, margins, vertical
        ' centring and black border, then BeginCell and EndCell bracket its text. The number of
        ' DeclareCell calls in a row matches the number of BeginCell/EndCell pairs before EndRow.
        ' RtfAnsiTextWriter.VerticalAlign and RtfAnsiColor resolve through the Imports To_Rtf at
        ' the top of the file.
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Paramètre")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()
        ' The unit column is the narrowest, 800 twips, and every data row below writes an empty
        ' string into it.
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Unité")
        rtf.EndCell()
        ' The observation column is the widest, 3500 twips, so that the longer French
        ' explanations, such as the slenderness descriptions, fit in it.
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Observation")
        rtf.EndCell()

        rtf.EndRow()

        ' All data rows of this table use size 8 from here on, and nothing changes the size again
        ' before WriteEndGroup.
        rtf.FontSize = 8

        ' This is the first data row. Each data row writes the symbol, the value, an empty unit
        ' and an observation, and rows do not depend on each other. A parameter can be added or
        ' removed by copying or deleting one whole BeginRow…EndRow block and changing only the
        ' symbol, the argument and the observation.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("wy")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        ' Values are formatted with the custom pattern #0.000, which gives at least one integer
        ' digit and exactly three rounded decimals. For example, 0.8567 becomes 0.857, 12.3
        ' becomes 12.300 and -0.04 becomes -0.040. ToString without a format provider uses the
        ' current culture, so under a French culture the separator is a comma (0,857). NaN and
        ' infinities print the culture's symbols instead of digits.
        rtf.WriteString(wy.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        ' The unit cell is written as an empty string rather than left out, because the cell must
        ' still exist to keep the four-column layout that DeclareCell set up.
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Rapport Wply/Wely")
        rtf.EndCell()

        ' Each data row is closed with EndRow before the next BeginRow, and no row is ever opened
        ' inside another one in this method.
        rtf.EndRow()

        ' The wz row mirrors the wy row for the other axis; only the symbol, the argument and the
        ' observation differ from the block above.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("wz")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(wz.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Rapport Wplz/Welz")
        rtf.EndCell()

        rtf.EndRow()

        ' λredz is printed before λ0 and λ0lim, although the signature lists λ0 first. The printed
        ' order comes only from the order of these row blocks, not from the parameter list.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("λredz")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        ' The symbol strings contain Greek letters (λ here, with ψ and χ further down) alongside
        ' accented French text. All of them are passed to WriteString unchanged, so any escaping
        ' the RTF output needs is left to the writer.
        rtf.WriteString(λredz.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("élancement réduit de flambement suivant la plus faible inertie")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("λ0 ")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(λ0.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("élancement réduit de déversement pour ψ =1")
        rtf.EndCell()

        rtf.EndRow()

        ' λ0lim is shown beside λ0 so the reader can compare them, but this method does not
        ' compare the two. Any decision based on λ0 against λ0lim was made by whoever computed the
        ' values.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("λ0lim ")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(λ0lim.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Limite pour élancement réduit déversement")
        rtf.EndCell()

        rtf.EndRow()

        ' The four moment-factor rows come in pairs per axis: the equivalent uniform factor (Cmy0,
        ' Cmz0) is followed by its corrected counterpart (Cmy, Cmz). Both corrected rows share the
        ' same observation text.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True) 'Cmy0
        rtf.WriteString("Cmy0")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Cmy0.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur de moment uniforme équivalent suivant Y")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True) 'cmy
        rtf.WriteString("Cmy")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Cmy.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur de moment corrigé")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True) 'cmZ0
        rtf.WriteString("Cmz0")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Cmz0.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur de moment uniforme équivalent suivant Z")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True) 'cmz
        rtf.WriteString("Cmz")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Cmz.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur de moment corrigé")
        rtf.EndCell()

        rtf.EndRow()

        ' CmLT and the five coefficients aLT to eLT get a single space as their observation
        ' instead of an explanation. Their observation cells therefore appear blank while still
        ' being written, which keeps the four-column layout intact.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True) 'cmLT
        rtf.WriteString("CmLT")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(CmLT.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()

        rtf.EndRow()

        ' The aLT to eLT rows differ only in symbol and argument, and their a, b, c, d, e order in
        ' the table matches the parameter order.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("aLT")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(aLT.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("bLT")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(bLT.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("cLT")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(cLT.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("dLT")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(dLT.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("eLT")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(eLT.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()

        rtf.EndRow()


        ' The four plasticity coefficients share one observation text. Cyy comes first, then the
        ' cross terms Cyz and Czy, then Czz, which is the same order as in the signature and as
        ' the K factors that follow.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True) 'Cyy
        rtf.WriteString("Cyy")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Cyy.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de plasticité")
        rtf.EndCell()

        rtf.EndRow()


        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Cyz")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Cyz.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de plasticité")
        rtf.EndCell()

        rtf.EndRow()


        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Czy")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Czy.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de plasticité")
        rtf.EndCell()

        rtf.EndRow()


        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Czz")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Czz.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient de plasticité")
        rtf.EndCell()

        rtf.EndRow()

        ' The interaction factors Kyy, Kyz, Kzy and Kzz close the table. Kyy and Kyz appear as
        ' multipliers in the 6.61 label of the second table, and Kzy and Kzz in the 6.62 label.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Kyy")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Kyy.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur d'interaction ")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Kyz")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Kyz.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur d'interaction ")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Kzy")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Kzy.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur d'interaction")
        rtf.EndCell()

        rtf.EndRow()

        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Kzz")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=1200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString(Kzz.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Facteur d'interaction")
        rtf.EndCell()

        rtf.EndRow()

        ' Closes the group opened before the heading. It must come after the last EndRow so that
        ' the whole parameter table sits inside the group.
        rtf.WriteEndGroup()


        ' A second, separate group holds the verdict table. It sets its own font sizes (10 for the
        ' heading, 8 for the rows) instead of relying on whatever the first group left, so either
        ' section can be moved or removed without changing how the other looks.
        rtf.WriteStartGroup()

        rtf.FontSize = 10
        rtf.NewLine()
        rtf.Bold = True
        ' The verdict heading uses the same style as the first heading: bold at size 10, with Bold
        ' switched off again before the rows.
        rtf.WriteString("Equations de contrôle de stabilité")
        rtf.NewLine()
        rtf.Bold = False
        rtf.NewParagraph()

        ' The verdict rows use size 8, the same as the parameter rows. This table has no size-9
        ' header row; each row describes itself.
        rtf.FontSize = 8

        ' This table has three cells per row: 2200 + 800 + 3500 = 6500 twips, about 4.51 inches or
        ' 11.5 cm. The first cell is wide enough for the formula text, followed by the value and
        ' the verdict. Both rows must keep these three widths in the same order so that the
        ' columns line up.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=2200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        ' The formula string is display text only. The value next to it is Eq6_61 exactly as
        ' passed in, and nothing is evaluated from the text, so editing the label does not change
        ' the result.
        rtf.WriteString("Kyy.MyEd/(χLT.MyRk) + Kyz.MzEd/MzRk")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        ' The same #0.000 formatting is used here, which hides differences smaller than 0.0005. A
        ' ratio of 1.0004 is displayed as 1.000, yet the test below still treats it as greater
        ' than 1 and reports it as insufficient.
        rtf.WriteString(Eq6_61.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        ' The third cell is opened before the branch. Each branch writes its verdict and then
        ' closes both the cell and the row, so the row is closed exactly once whichever path runs.
        ' Moving EndCell and EndRow out of the branches would behave the same, as long as they
        ' stay after WriteString.
        rtf.BeginCell(True)
        ' The boundary value counts as passing: Eq6_61 = 1.0 takes this branch, and 1.0004 takes
        ' the Else. A NaN value fails every comparison, so it falls through to the Else branch and
        ' is reported as insufficient.
        If Eq6_61 <= 1 Then
            ' The verdict text is fixed, while the numeric value sits in the cell before it, so
            ' the reader sees both the number and the outcome.
            rtf.WriteString("Equation 6.61 < 1 - Profil correct")
            rtf.EndCell()
            rtf.EndRow()
        Else
            rtf.WriteString("Equation 6.61 > 1 - Profil insuffisant")
            rtf.EndCell()
            rtf.EndRow()
        End If


        ' The second check row is built exactly like the first, with Eq6_62 in place of Eq6_61 and
        ' the factors Kzy and Kzz in the label.
        rtf.BeginRow(cellWidth:=70, cellPadding:=70, cellPaddingRight:=70, cellPaddingbottom:=70, cellPaddingtop:=70)

        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=2200, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        rtf.WriteString("Kzy.MyEd/(χLT.MyRk) + Kzz.MzEd/MzRk")
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=800, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        ' Eq6_62 is formatted with the same pattern, so a value such as 1.0004 again prints as
        ' 1.000 while the test below treats it as above 1.
        rtf.WriteString(Eq6_62.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(cellMarginLeft:=10, cellMarginRight:=10, cellMarginTop:=10, cellMarginBottom:=10, VerticalAlign:=RtfAnsiTextWriter.VerticalAlign.Center, cellWidthTwips:=3500, cellBorderColor:=RtfAnsiColor.Black)
        rtf.BeginCell(True)
        ' The same rule applies as for 6.61: values up to and including 1 pass, and anything above
        ' 1 or NaN reaches the Else branch. The two checks are independent, so one row can pass
        ' while the other fails.
        If Eq6_62 <= 1 Then
            rtf.WriteString("Equation 6.62 < 1 - Profil correct")
            rtf.EndCell()
            rtf.EndRow()
        Else
            rtf.WriteString("Equation 6.62 > 1 - Profil insuffisant")
            rtf.EndCell()
            rtf.EndRow()
        End If

        ' Ends the verdict group. Both groups opened in this method are closed by this point, so
        ' the writer's group nesting is the same as when the method began.
        rtf.WriteEndGroup()

    End Sub

End Module
