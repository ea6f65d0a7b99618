' Writes an RTF table into the caller's writer: a bold header row, then one data row for each
' index from 1 to nbrange. Each data row shows the index and the values of hr, k3, k4, k5, k10 and
' Keff at that index, each multiplied by 1000 and formatted. The whole table is wrapped in one RTF
' group.
Imports To_Rtf


Partial Module EC3
    Private Sub Affichage_Coef_Rigidité(ByVal nbrange As Integer, ByVal hr() As Double, ByVal k3() As Double, ByVal k4() As Double, ByVal k5() As Double, ByVal k10 As Double, ByVal Keff() As Double, ByRef rtf As RtfAnsiTextWriter)
        rtf.WriteStartGroup()
        ' The font size is set twice, and only the second value, 9, applies to the table.
        rtf.FontSize = 12 : rtf.FontSize = 9
        rtf.NewParagraph()
        rtf.Bold = True
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(400, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
        rtf.BeginCell(True) : rtf.WriteString("Nr") : rtf.EndCell()
        ' Together with the 400-wide "Nr" cell, these six 700-wide cells make seven header cells,
        ' matching the seven cells declared in each data row.
        For i = 1 To 6
            rtf.DeclareCell(700, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
            rtf.BeginCell(True)
            Select Case i
                Case 1 : rtf.WriteString("hr")
                Case 2 : rtf.WriteString("K3")
                Case 3 : rtf.WriteString("K4")
                Case 4 : rtf.WriteString("K5")
                Case 5 : rtf.WriteString("K10")
                Case 6 : rtf.WriteString("Keffr")
            End Select
            rtf.EndCell()
        Next i
        rtf.Bold = False
        rtf.EndRow()
        ' Arrays are read from index 1 up to nbrange, so each needs length nbrange+1, and index 0
        ' is never read. With nbrange 0, only the header row is written.
        For n = 1 To nbrange
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(400, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
            rtf.Bold = True
            rtf.BeginCell(True) : rtf.WriteString(n.ToString) : rtf.Bold = False : rtf.EndCell()
            rtf.DeclareCell(700, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
            ' hr gets one decimal, so 0.0123 becomes "12.3". The other columns get two.
            rtf.BeginCell(True) : rtf.WriteString((hr(n) * 1000).ToString("#0.0")) : rtf.EndCell()
            rtf.DeclareCell(700, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
            rtf.BeginCell(True) : rtf.WriteString((k3(n) * 1000).ToString("#0.00")) : rtf.EndCell()
            rtf.DeclareCell(700, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
            rtf.BeginCell(True) : rtf.WriteString((k4(n) * 1000).ToString("#0.00")) : rtf.EndCell()
            rtf.DeclareCell(700, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
            rtf.BeginCell(True) : rtf.WriteString((k5(n) * 1000).ToString("#0.00")) : rtf.EndCell()
            rtf.DeclareCell(700, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
            ' k10 is a single value, so it repeats unchanged in every row.
            rtf.BeginCell(True) : rtf.WriteString((k10 * 1000).ToString("#0.00")) : rtf.EndCell()
            rtf.DeclareCell(700, &HFF000000, RtfAnsiTextWriter.VerticalAlign.VA_Centered, 10, 10, 10, 10)
            rtf.BeginCell(True) : rtf.WriteString((Keff(n) * 1000).ToString("#0.00")) : rtf.EndCell()
            rtf.EndRow()
        Next n
        rtf.WriteEndGroup()
    End Sub
End Module
