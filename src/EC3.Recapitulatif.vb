Imports To_Rtf

Partial Module EC3

    ''' <summary>
    ''' Writes section 6 of the crane report: one table gathering the values computed by the
    ''' Effort_* routines, per wheel (daN), with the columns of the form's grid: ELU 1 to 7, static
    ''' and dynamic test, accidental 9 and 10, fatigue. ϕ1 and ϕ2 are printed as reminders.
    ''' </summary>
    Private Sub Recapitulatif(ByVal Qrmax(,) As Double, ByVal Qrmax_Acc(,) As Double, ByVal Qrmin(,) As Double, ByVal Qrmin_Acc(,) As Double,
                              ByVal ΣQrmax(,) As Double, ByVal ΣQrmax_Acc(,) As Double, ByVal ΣQrmin(,) As Double, ByVal ΣQrmin_Acc(,) As Double,
                              ByVal HL As Double, ByVal HT(,) As Double, ByVal HSL(,) As Double, ByVal HST(,) As Double, ByVal nPgal As Integer,
                              ByVal HB1 As Double, ByVal HB2 As Double, ByVal Qt(,) As Double, ByVal Qe1 As Double, ByVal Qe2 As Double,
                              ByVal ϕ1 As Double, ByVal ϕ2 As Double, ByRef rtf As RtfAnsiTextWriter)

        Dim Entete() As String = {"Comb 1", "Comb 2", "Comb 3", "Comb 4", "Comb 5", "Comb 6", "Comb 7", "Essai st.", "Essai dy.", "Acc. 9", "Acc. 10", "Fatigue 1", "Fatigue 2"}
        ' Une ligne : libellé puis les 13 colonnes (Nothing = case vide)
        Dim Ligne(13) As Object
        Dim i As Integer
        Dim j As Integer

        rtf.WriteStartGroup()
        rtf.NewLine()
        rtf.Underline = True
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.WriteString("6 - Récapitulatif")
        rtf.Bold = False
        rtf.Underline = False
        rtf.FontSize = 10
        rtf.NewLine()
        rtf.NewLine()
        rtf.WriteString("Efforts par galet (daN) suivant le numéro de la combinaison du tableau 2.2 de l'EN 1991-3:2006.")
        rtf.NewLine()
        rtf.WriteString("Coefficient dynamique ϕ1: " & ϕ1.ToString("#0.000") & "    Coefficient dynamique ϕ2: " & ϕ2.ToString("#0.000"))
        rtf.NewLine()
        rtf.WriteEndGroup()

        rtf.WriteStartGroup()
        rtf.NewParagraph()
        rtf.FontSize = 8

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Efforts    (daN)")
        rtf.EndCell()
        For j = 0 To 12
            rtf.DeclareCell(650, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(Entete(j))
            rtf.EndCell()
        Next j
        rtf.EndRow()

        ' Charges verticales : ELU 1 à 7, essai (groupe 8) et accidentel (groupe 9)
        Ligne_Verticale("G - QrMax", Qrmax, 1, Nothing, Nothing, rtf)
        Ligne_Verticale("G - Qr(Max)", Qrmax_Acc, 1, Nothing, Nothing, rtf)
        Ligne_Verticale("G - Qrmin", Qrmin, 1, Nothing, Nothing, rtf)
        Ligne_Verticale("G - Qr(min)", Qrmin_Acc, 1, Nothing, Nothing, rtf)
        Ligne_Verticale("Q - QrMax", Qrmax, 2, Qt(1, 1), Qt(2, 1), rtf)
        Ligne_Verticale("Q - Qr(Max)", Qrmax_Acc, 2, Qt(1, 2), Qt(2, 2), rtf)

        ' Forces horizontales
        ReDim Ligne(13)
        Ligne(0) = "HL par rail"
        For j = 1 To 4
            Ligne(j) = HL
        Next j
        Ligne_Recap(Ligne, rtf)
        For i = 1 To 2
            ReDim Ligne(13)
            Ligne(0) = "HT rail " & i.ToString
            For j = 1 To 4
                Ligne(j) = HT(i, 1)
            Next j
            Ligne(8) = HT(i, 2)
            Ligne(9) = HT(i, 2)
            Ligne_Recap(Ligne, rtf)
        Next i
        For j = 1 To nPgal
            For i = 1 To 2
                ReDim Ligne(13)
                Ligne(0) = "HS,L rail " & i.ToString & " paire " & j.ToString
                Ligne(5) = HSL(i, j)
                Ligne_Recap(Ligne, rtf)
                ReDim Ligne(13)
                Ligne(0) = "HS,T rail " & i.ToString & " paire " & j.ToString
                Ligne(5) = HST(i, j)
                Ligne_Recap(Ligne, rtf)
            Next i
        Next j

        ' Tamponnement et fatigue
        ReDim Ligne(13)
        Ligne(0) = "HB1 par rail"
        Ligne(10) = HB1
        Ligne_Recap(Ligne, rtf)
        ReDim Ligne(13)
        Ligne(0) = "HB2 = HT3"
        Ligne(6) = HB2
        Ligne(11) = HB2
        Ligne_Recap(Ligne, rtf)
        ReDim Ligne(13)
        Ligne(0) = "Qe fatigue"
        Ligne(12) = Qe1
        Ligne(13) = Qe2
        Ligne_Recap(Ligne, rtf)

        rtf.NewLine()
        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' One vertical-load row of the summary: ELU 1 to 7 from columns 1 to 7 of row k, the test
    ''' columns (given, or column 8 for both), the accidental columns from column 9.
    ''' </summary>
    Private Sub Ligne_Verticale(ByVal Libelle As String, ByVal Qr(,) As Double, ByVal k As Integer, ByVal Essai_st As Object, ByVal Essai_dy As Object, ByRef rtf As RtfAnsiTextWriter)
        Dim Ligne(13) As Object
        Ligne(0) = Libelle
        For j = 1 To 7
            Ligne(j) = Qr(k, j)
        Next j
        Ligne(8) = If(Essai_st Is Nothing, Qr(k, 8), Essai_st)
        Ligne(9) = If(Essai_dy Is Nothing, Qr(k, 8), Essai_dy)
        Ligne(10) = Qr(k, 9)
        Ligne(11) = Qr(k, 9)
        Ligne_Recap(Ligne, rtf)
    End Sub

    ''' <summary>
    ''' Writes one row: the label cell then 13 value cells, "#,##0", empty where Nothing.
    ''' </summary>
    Private Sub Ligne_Recap(ByVal Ligne() As Object, ByRef rtf As RtfAnsiTextWriter)
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(CStr(Ligne(0)))
        rtf.EndCell()
        For j = 1 To 13
            rtf.DeclareCell(650, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            If Ligne(j) IsNot Nothing Then rtf.WriteString(CDbl(Ligne(j)).ToString("#,##0"))
            rtf.EndCell()
        Next j
        rtf.EndRow()
    End Sub

End Module
