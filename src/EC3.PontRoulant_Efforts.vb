' Builds an RTF calculation note for the loads a crane puts on its runway, then saves it as a
' file. Effort_Pont_Roulant writes a title, header lines and a four-column table of the input data
' through an RtfAnsiTextWriter that writes into an in-memory StringWriter. It then hands that same
' writer, with the input values and the ByRef result arrays, to a chain of Effort_* procedures and
' Recapitulatif, and each of them appends its own section. Generate runs only after the last of
' them, and the resulting text is written to disk under a name built from the current date. That
' name is returned in Note_de_Calcul.
Option Strict Off
Option Explicit On

Imports System.IO.Compression
Imports System.IO.Compression.ZipFile


Partial Module EC3

    ''' <summary>
    ''' Inputs arrive ByVal and results leave through the ByRef arrays and scalars, which this
    ''' method never assigns itself and only passes on to the procedures it calls. Lengths are
    ''' printed as ×1000 in mm, so they are taken in metres. Speeds are printed as ×60 per minute,
    ''' so they are taken per second. Loads go through the ×10/9.81 conversion shown in kg.
    ''' entrainement (1 or 2), guidage (1 to 3) and HC (1 to 4) only select text.
    ''' </summary>
    Public Sub Effort_Pont_Roulant(ByVal emin As Double, ByVal L As Double, ByVal Qc1 As Double, ByVal Qc2 As Double, ByVal Qh As Double, ByVal Vh As Double, ByVal ϕ1 As Double, ByVal ϕ4 As Double, ByVal HC As Integer, ByVal Lappui As Double, ByVal ϕ5 As Double, ByVal µ As Double, ByVal a As Double, ByVal mw As Integer, ByVal entrainement As Integer, ByVal aext As Double, ByVal b As Double, ByVal x As Double, ByVal y As Double, ByVal λSL(,) As Double, ByVal λST(,) As Double, ByVal α As Double, ByVal Val_λ As Integer, ByVal guidage As Integer, ByVal ej() As Double, ByVal Couplage_Fixation() As Integer, ByVal nPgal As Integer, ByVal V1 As Double, ByVal Sb As Double, ByVal ϕ7 As Double, ByVal ξb As Double, ByVal S_fatigue As Integer, ByRef Qrmax(,) As Double, ByRef Qrmax_Acc(,) As Double, ByRef Qrmin(,) As Double, ByRef Qrmin_Acc(,) As Double, ByRef ΣQrmax(,) As Double, ByRef ΣQrmax_Acc(,) As Double, ByRef ΣQrmin(,) As Double, ByRef ΣQrmin_Acc(,) As Double, ByRef HL As Double, ByRef HT(,) As Double, ByRef HSL(,) As Double, ByRef HST(,) As Double, ByRef HB1 As Double, ByRef HB2 As Double, ByRef Qt(,) As Double, ByRef Qe1 As Double, ByRef Qe2 As Double, ByRef Note_de_Calcul As String, ByRef Verif As Boolean)

        ' Classe_levage holds two different strings in turn: first the formatted date for the
        ' header, then the HC label chosen by the Select Case. Because that Select Case has no
        ' Case Else, an HC outside 1 to 4 leaves the date text in place, and the class cell of the
        ' table shows it.
        Dim Classe_levage As String
        ' c is never assigned in this method, so it starts at 0 and can only change through a
        ' procedure it is passed to. It goes to Effort_Pesanteur first and only later to
        ' Effort_Essai, Effort_Fatigue and Recapitulatif, so keep that call order when moving
        ' calls.
        Dim c As Double
        ' d works like c: it goes to Effort_HL1_HT1 first and afterwards to Effort_Essai, which
        ' must therefore stay after it.
        Dim d As Double

        ' On créer la note de calcul

        ' Création d'une sortie mémoire
        Dim strOut As New System.IO.StringWriter()

        ' Création de la sortie RTF
        Dim rtfWtr As To_Rtf.RtfAnsiTextWriter = New To_Rtf.RtfAnsiTextWriter(strOut, New System.Drawing.Font(System.Drawing.FontFamily.GenericSerif, 12, Drawing.FontStyle.Regular))

        ' Bold, size 18 and underline are switched on before the title and off right after it,
        ' because every later WriteString uses whatever formatting is current on the writer.
        rtfWtr.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.Center)
        rtfWtr.Bold = True
        rtfWtr.FontSize = 18
        rtfWtr.Underline = True
        rtfWtr.WriteString("Efforts induits par les ponts roulants suivant l'Eurocode")
        rtfWtr.NewLine()

        ' Après le titre on remet le format de caractère à la normal.
        rtfWtr.Bold = False
        rtfWtr.FontSize = 10
        rtfWtr.Underline = False

        ' Rédaction
        rtfWtr.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.Left)
        rtfWtr.WriteString("Note de calcul du : ")
        ' Mise_en_Forme_date(Date.Now) is called again for the file name at the end, and each call
        ' reads the clock anew.
        Classe_levage = Mise_en_Forme_date(Date.Now)
        rtfWtr.WriteString(Classe_levage)
        rtfWtr.NewLine()
        rtfWtr.WriteString("Rédacteur : ")
        rtfWtr.NewLine()
        rtfWtr.WriteString("Chantier : ")
        rtfWtr.NewLine()
        rtfWtr.WriteString("Logiciel : Calculette métal version 1.0  2010 - 2013")
        rtfWtr.NewLine()
        rtfWtr.NewLine()

        ' Underline is left on after this section heading so that the "1 - 1" subsection title
        ' below is underlined too; it is turned off only after that title.
        rtfWtr.FontSize = 12
        rtfWtr.Underline = True
        rtfWtr.Bold = True
        rtfWtr.WriteString("1 - Rappel des hypothèses")
        rtfWtr.Bold = False
        rtfWtr.FontSize = 10
        rtfWtr.NewLine()
        rtfWtr.NewLine()

        rtfWtr.WriteString("1 - 1  Dispositions générales")
        rtfWtr.Underline = False
        rtfWtr.NewLine()
        rtfWtr.NewLine()

        rtfWtr.WriteString("Codes de calculs:")
        rtfWtr.NewLine()
        rtfWtr.WriteString("Charges: EN 1991-3:2006 AC 2012 et l'Annexe Nationale française Pr NF EN 1991-3/NA du 5 octobre 2009")
        rtfWtr.NewLine()
        rtfWtr.WriteString("Combinaisons: EN 1990 et l'Annexe Nationale française")
        rtfWtr.NewLine()
        rtfWtr.NewLine()

        rtfWtr.Underline = True
        rtfWtr.WriteString("1 - 2  Caractéristiques pont-roulant")
        rtfWtr.Underline = False
        rtfWtr.Italic = False
        rtfWtr.NewLine()
        rtfWtr.NewLine()

        rtfWtr.WriteString("- Pont roulant posé ")
        rtfWtr.NewLine()
        rtfWtr.WriteString("- Repose sur 2 poutres de roulement.")
        rtfWtr.NewLine()
        ' Only values 1 and 2 write a line; any other entrainement value leaves the description
        ' without a drive sentence.
        If (entrainement = 1) Then
            rtfWtr.WriteString("- Possède des galets moteurs entrainés individuellement.")
            rtfWtr.NewLine()
        ElseIf (entrainement = 2) Then
            rtfWtr.WriteString("- Equipé d'un système à entrainement central.")
            rtfWtr.NewLine()
        End If
        ' Only guidage 1, 2 or 3 writes a guiding sentence; other values write nothing here, but
        ' guidage is still passed on to Effort_HS and Effort_HB.
        If (guidage = 1) Then
            rtfWtr.WriteString("Le dispositif de guidage du pont roulant est constitué de galets directeurs indépendant des galets porteurs.")
            rtfWtr.NewLine()
        ElseIf (guidage = 2) Then
            rtfWtr.WriteString("Le guidage du pont roulant est assuré par les flasques des galets porteurs simple boudin.")
            rtfWtr.NewLine()
        ElseIf (guidage = 3) Then
            rtfWtr.WriteString("Le guidage du pont roulant est assuré par les flasques des galets porteurs double boudin.")
            rtfWtr.NewLine()
        End If
        'HECS
        Select Case HC
            Case = 1
                Classe_levage = "HC1"
            Case = 2
                Classe_levage = "HC2"
            Case = 3
                Classe_levage = "HC3"
            Case = 4
                Classe_levage = "HC4"
        End Select

        'On créer un tableau de mise en page pour les hypothèses de base
        rtfWtr.WriteStartGroup()

        ' The group opened just before encloses the whole table, so the size-9 font set here is
        ' scoped to that RTF group.
        rtfWtr.NewParagraph()
        ' Réduction de la police
        rtfWtr.FontSize = 9

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        ' Every row repeats the same four DeclareCell calls with widths 4500, 900, 900 and 1500
        ' and identical remaining arguments, so the columns line up. Each cell follows
        ' DeclareCell, BeginCell, WriteString, EndCell between BeginRow and EndRow. Changing a
        ' width in one row only would misalign that row.
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Caractéristiques")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Symb.")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Unité")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Valeur")
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Portée du pont roulant")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("L")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("m")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        ' "#0.000" always shows three decimals and at least one integer digit: a span of 20 prints
        ' "20.000" and 0.5 prints "0.500".
        rtfWtr.WriteString(L.ToString("#0.000"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Dist. mini crochet/rail")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("emin")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("mm")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        ' emin is printed in millimetres: 0.45 × 1000 = 450, shown as "450". "#,##0" rounds to a
        ' whole number and adds the current culture's group separator, so 1.25 becomes "1,250" in
        ' an English culture. The same pattern is used for a, Lappui, aext and b.
        rtfWtr.WriteString((emin * 1000).ToString("#,##0"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Poids propre pont sans le chariot")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Qc1")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("kg")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        ' The mass shown is the input multiplied by 10 and then divided by 9.81, so 981 prints as
        ' "1,000" and 4905 as "5,000". Qc2 and Qh use the same conversion.
        rtfWtr.WriteString((Qc1 * 10 / 9.81).ToString("#,##0"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Poids propre chariot")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Qc2")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("kg")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString((Qc2 * 10 / 9.81).ToString("#,##0"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Masse à lever nominale")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Qh")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("kg")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString((Qh * 10 / 9.81).ToString("#,##0"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Coef. dynamique d'excitation de la structure")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("ϕ1")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(ϕ1.ToString("#0.000"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Classe de levage de l'appareil")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(" ")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(" ")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(Classe_levage)
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Vitesse de levage")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Vh")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("m/mn")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        ' Vh is converted from per second to per minute: 0.08 × 60 = 4.8, printed as "4.80".
        rtfWtr.WriteString((Vh * 60).ToString("#0.00"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Effet dynamique déplacement pont")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("ϕ4")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(ϕ4.ToString("#0.000"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Nombre galets par rail")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("U")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        ' With the custom format "#", a value of 4 prints "4" but zero prints an empty string, not
        ' "0". The same applies to mw below.
        rtfWtr.WriteString(nPgal.ToString("#"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Espacement entre galets")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("a")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("mm")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString((a * 1000).ToString("#,##0"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Distance entre appuis")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Lap")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("mm")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString((Lappui * 1000).ToString("#,##0"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Esp. roulement guidage")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("aext")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("mm")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString((aext * 1000).ToString("#,##0"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Coef. dynamique entrainement")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("ϕ5")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(" ")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(ϕ5.ToString("#0.000"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Largeur de la tête de rail :")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("b")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("mm")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString((b * 1000).ToString("#,##0"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Coef. de frottement")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("µ")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(µ.ToString("#0.000"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Total galets entrainés")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("mw")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(mw.ToString("#"))
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' On commence par entrer des données dans le tableau
        rtfWtr.BeginRow(70, 70, 70, 70, 70)
        rtfWtr.DeclareCell(4500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("Classe de fatigue de l'appareil")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString(" ")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(900, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        rtfWtr.WriteString("")
        rtfWtr.EndCell()
        rtfWtr.DeclareCell(1500, &HFF000000, 0, 10, 10, 10, 10)
        rtfWtr.BeginCell(True)
        ' The fatigue class is printed as "S" followed by the integer, so 3 gives "S3".
        rtfWtr.WriteString("S" & S_fatigue.ToString)
        rtfWtr.EndCell()
        rtfWtr.EndRow()

        ' Closes the group around the table, so the heading that follows starts outside it; that
        ' heading also sets size 12 itself instead of relying on the table's size 9.
        rtfWtr.WriteEndGroup()

        ' Everything after this heading is written by the called procedures, which append to the
        ' same writer one after another. Their call order is therefore also the order of the
        ' sections in the note, besides carrying c, d and the result arrays from one procedure to
        ' the next.
        rtfWtr.WriteStartGroup()
        rtfWtr.NewLine()
        rtfWtr.FontSize = 12
        rtfWtr.Underline = True
        rtfWtr.Bold = True
        rtfWtr.WriteString("2 - Charges à l'Etat Limite Ultime")
        rtfWtr.Bold = False
        rtfWtr.Underline = False
        rtfWtr.FontSize = 10
        rtfWtr.NewLine()
        rtfWtr.NewLine()
        rtfWtr.WriteEndGroup()

        ' Calcul de l'effort dû au pont
        Effort_Pesanteur(emin, L, Qc1, Qc2, Qh, Vh, ϕ1, ϕ4, HC, nPgal, a, Lappui, Qrmax, Qrmax_Acc, Qrmin, Qrmin_Acc, ΣQrmax, ΣQrmax_Acc, ΣQrmin, ΣQrmin_Acc, c, rtfWtr)

        ' Calcul de l'effort latéral
        Effort_HL1_HT1(L, ϕ5, µ, a, mw, entrainement, Qrmin, Qrmin_Acc, ΣQrmax, ΣQrmax_Acc, HL, HT, d, rtfWtr)

        ' Calcul de l'effort longitudinal HS1
        Effort_HS(aext, b, x, y, λSL, λST, α, guidage, ej, Couplage_Fixation, nPgal, L, ΣQrmax, ΣQrmax_Acc, Val_λ, HSL, HST, rtfWtr)

        ' Calcul de l'effort de freinage
        Effort_HB(Qc1, Qc2, Qh, V1, Sb, ϕ7, ξb, nPgal, guidage, HB1, HB2, rtfWtr)

        ' Calcul de l'effort d'essai pont
        Effort_Essai(emin, L, Qh, c, ΣQrmax, ΣQrmax_Acc, d, a, ϕ5, nPgal, HT, Qt, rtfWtr)

        ' Calcul des efforts de fatigue
        Effort_Fatigue(S_fatigue, ϕ1, c, Qrmax, Qe1, Qe2, rtfWtr)

        '   Récapitulatif
        Recapitulatif(Qrmax, Qrmax_Acc, Qrmin, Qrmin_Acc, ΣQrmax, ΣQrmax_Acc, ΣQrmin, ΣQrmin_Acc, HL, HT, HSL, HST, nPgal, HB1, HB2, Qt, Qe1, Qe2, ϕ1, c, rtfWtr)
        ' Effort_Appui is the last procedure to write into the note, and it receives Qrmax,
        ' Qrmax_Acc, HL, HT, HSL, HST, HB1 and HB2 only after every earlier procedure that is also
        ' passed them. The steps after it depend on this order. Generate runs first, and strOut is
        ' read only afterwards so the text includes what Generate writes. File.WriteAllText then
        ' creates or overwrites the file in the folder named by Aff.msgResult, so two runs that
        ' give the same date string share one file name and the later one replaces the earlier. If
        ' that folder does not exist, WriteAllText throws, and nothing here catches it.
        Effort_Appui(Qrmax, Qrmax_Acc, HL, HT, HSL, HST, HB1, HB2, Lappui, a, rtfWtr)

        ' on définit le nom du fichier
        Note_de_Calcul = "Effort_Pont_Roulant_" & Mise_en_Forme_date(Date.Now) & ".rtf"

        ' Génération du corps du RTF
        rtfWtr.Generate()

        ' Récupération du RTF sous forme de chaine dans strRtf
        Dim strRtf As String = strOut.ToString()

        ' Ecriture du fichier RTF
        System.IO.File.WriteAllText(Aff.msgResult & "\" & Note_de_Calcul, strRtf)

    End Sub


End Module
