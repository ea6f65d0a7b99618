''' <summary>
''' Writes the opening block of three calculation reports (purlin, beam, bolted frame-knee joint)
''' into an RTF writer, each inside one RTF group that is opened first and closed before every exit.
''' The purlin and beam headers share a sequence: title, date, author, site and software lines,
''' standards, then the section on Pan or Ptre loads its properties and classifies itself, stopping
''' when Verif comes back False. They also change state used later: the section's fy may be lowered,
''' and the purlin header sets Verif_devers. A class 4 section clears Verif so the report stops
''' there.
''' </summary>
Module General_Entete_Ndc
    ''' <summary>
    ''' Sous proc qui renseigne l'entête de la note de calcul des pannes
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Entete_Panne(ByRef Verif As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' strdate is a scratch string: it first holds the formatted date and is reused further
        ' down for the lierne and support wording.
        Dim strdate As String = String.Empty

        ' Every Exit Sub below is preceded by WriteEndGroup, so this group stays balanced in the
        ' RTF output whichever way the header ends.
        rtf.WriteStartGroup()
        'Titre - head
        rtf.Bold = True
        rtf.FontSize = 18
        rtf.Underline = True
        ' Bold, size and underline are set before NewParagraph so the centred title paragraph
        ' starts with this formatting; they are reset right after the title line.
        rtf.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.ALIGN_CENTRE)
        rtf.WriteString("Note de calcul de panne de couverture suivant l'Eurocode 3")
        rtf.NewLine()
        rtf.Bold = False
        rtf.FontSize = 10
        rtf.Underline = False

        'date_version
        rtf.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.ALIGN_DROIT)
        rtf.WriteString("Note de calcul du : ")
        ' CStr renders the current time in the running culture's format; whatever
        ' Mise_en_Forme_date returns is written after the label as it stands.
        strdate = Mise_en_Forme_date(CStr(DateTime.Now))
        rtf.WriteString(strdate)
        rtf.NewLine()
        rtf.WriteString("Rédacteur : " & Aff.Redacteur)
        rtf.NewLine()
        rtf.WriteString("Chantier : " & Aff.Chantier)
        rtf.NewLine()
        ' Version.ToString always has at least two dot-separated parts, and only the first two are
        ' printed, so parts a, b, c and d appear as "version a.b".
        Dim App_Version() As String = My.Application.Info.Version.ToString().Split(New Char() {"."c})

        ' The end year of the range is read again from the clock, not taken from the date string
        ' written above.
        rtf.WriteString("Logiciel : Calculette Métal - " & " version " & App_Version(0) & "." & App_Version(1) & "   2010 - " & DateTime.Now.Year.ToString())
        rtf.NewLine()
        rtf.NewLine()

        rtf.FontSize = 12
        rtf.Bold = True
        rtf.Underline = True
        ' Underline stays on after this heading and is only switched off after the next
        ' subheading, so "1 - 1 Normes..." is underlined as well.
        rtf.WriteString("1 - Rappel des hypothèses")
        rtf.FontSize = 10
        rtf.Bold = False
        rtf.NewLine()

        'recherche des caractéristiques du profilé choisi    
        With Pan
            ' Loads the chosen section's properties; if Verif comes back False the group is closed
            ' and the header ends with nothing about the section written.
            .Prof.Caracteristiques_Profiles(Verif)
            If Verif = False Then rtf.WriteEndGroup() : Exit Sub

            'reste de l'enête
            rtf.FontSize = 10
            rtf.Bold = False
            rtf.NewLine()
            rtf.WriteString("1 - 1 Normes et règlementations applicables")
            ' Switching underline off here ends the underlining carried over from the "1 - Rappel
            ' des hypothèses" heading.
            rtf.Underline = False
            rtf.NewLine()
            rtf.WriteString("-  NF EN 1993-1-1 octobre 2005 - AC:2006 - AC:2009.")
            rtf.NewLine()
            rtf.WriteString("-  Annexe nationale française à l'EN 1993-1-1, de 2013.")
            rtf.NewLine()
            rtf.WriteString("-  NF EN 1090 Exécution des structures en acier. ")
            rtf.NewLine()
            rtf.WriteString("-  NF EN 10025-2 - Profilés laminés à chaud - Conditions techniques de livraison")
            rtf.NewLine()
            rtf.WriteString("-  NF EN 10365 - Profilés en I - Dimensions et masse.")
            rtf.NewLine()

            rtf.NewLine()
            rtf.Underline = True
            rtf.WriteString("1 - 2 Caractéristiques géométriques:")
            rtf.Underline = False
            rtf.NewLine()

            rtf.WriteString("Classe d'exécution de l'ouvrage suivant l'EN 1090-2 : EXC2")
            rtf.NewLine()

            ' Mod_Prof picks the family label: 1 prints IPN, 2 prints IPE, and any other value
            ' prints no section line.
            Select Case .Prof.Mod_Prof
                Case 1
                    rtf.WriteString("Profilé IPN " & .Prof.type_prof.ToString("#0") & " conforme EN 10365 et de nuance d'acier S" & .Prof.fy.ToString())
                    rtf.NewLine()
                Case 2
                    rtf.WriteString("Profilé IPE " & .Prof.type_prof.ToString("#0") & " conforme EN 10365 et de nuance d'acier S" & .Prof.fy.ToString())
                    rtf.NewLine()
            End Select

            ' The reduction applies when either tf or tw exceeds 40; 40 * 1 is simply 40.
            If .Prof.tf > 40 * 1 Or .Prof.tw > 40 * 1 Then
                rtf.WriteString("Epaisseur d'acier sur le profilé (tf et tw) > 40 mm : valeur nominale de la limite élastique doit être réduite." & Environment.NewLine & "La limite initiale de " & .Prof.fy.ToString("#0") & " Mpa doit être réduite à ")
                ' Only 235 and 275 are lowered, to 215 and 255; any other value is kept, so the
                ' sentence then gives the same figure twice. The assignment changes .Prof.fy
                ' itself, so the classification below and later checks use the reduced value.
                Select Case .Prof.fy
                    Case 235 : .Prof.fy = 215
                    Case 275 : .Prof.fy = 255
                End Select
                rtf.WriteString(.Prof.fy.ToString("#0") & " Mpa.")
                rtf.NewLine()

            Else : rtf.WriteString("Epaisseur d'acier sur le profilé (tf et tw) ≤ 40 mm : valeur nominale de la limite élastique =  " & .Prof.fy.ToString("#0") & " Mpa.")
                rtf.NewLine()


            End If

            ' strdate now holds the lierne wording: 0 gives "sans lierne.", while 2 gives "avec
            ' liernes (2 lierne(s) par travée).".
            If .lierne = 0 Then strdate = "sans lierne." Else strdate = "avec liernes (" & .lierne.ToString() & " lierne(s) par travée)."
            ' A support count of 4 is printed as "4 appuis (ou plus) ...", so the value 4 covers
            ' four or more supports.
            If .Appui = 4 Then strdate = "(ou plus) " & strdate
            rtf.WriteString("Panne sur " & .Appui.ToString & " appuis " & strdate)
            rtf.NewLine()

            ' The restraint sentence appears only when at least one lierne is present;
            ' lierne_devers is ignored otherwise.
            If .lierne >= 1 Then
                If .lierne_devers Then
                    rtf.WriteString("La lierne sert de point de blocage vis à vis du déversement.")
                    rtf.NewLine()
                Else
                    rtf.WriteString("La lierne ne constitue pas un point de blocage vis à vis du déversement.")
                    rtf.NewLine()

                End If
            End If

            rtf.WriteString("Longueur de la panne entre appuis : " & .L.ToString("#0.000") & " m" & "  -  Distance entre pannes : " & .Axe.ToString("#0.000") & " m.")
            rtf.NewLine()

            ' Math.Tan takes radians, so Pente is an angle in radians; the slope is tan × 100,
            ' e.g. 0.05 rad gives 0.05004 × 100, printed "5.00 %".
            rtf.WriteString("Pente toiture : " & (System.Math.Tan(.Pente) * 100).ToString("#0.00") & " %.")
            rtf.NewLine()

            ' Couv_Iso is tested for exact Double equality with 1, 1.25 and 1.14; any value not
            ' exactly equal to one of them writes no sheeting line.
            Select Case .Couv_Iso
                Case Is = 1
                    rtf.WriteString("Les éléments de couverture reposent sur 2 appuis - Pas d'effet de continuité.")
                    rtf.NewLine()
                Case Is = 1.25
                    rtf.WriteString("Les éléments de couverture reposent sur trois appuis - Effet de continuité pris égal à 1,25.")
                    rtf.NewLine()
                Case Is = 1.14
                    rtf.WriteString("Les éléments de couverture reposent sur plusieurs appuis - Effet de continuité pris égal à 1,14.")
                    rtf.NewLine()
            End Select

            ' When Couv_devers is True, Verif_devers is set True at once, with no stiffness
            ' comparison.
            If .Couv_devers = True Then
                rtf.WriteString("Par hypothèse, le bac de couverture empêche tout déversement de la semelle supérieure comprimée de la panne.")
                rtf.NewLine()
                rtf.WriteString("Classe de construction : II suivant EN 1090 annexe B en application de l'article 2.(6) de l'EN 1993-1-3:2006.")
                rtf.NewLine()
                .Verif_devers = True
            Else
                rtf.NewLine()
                rtf.Italic = True
                rtf.WriteString("Vérification de la participation du bac de couverture à la rigidité de la panne et à la suppression du risque de déversement :")
                rtf.Italic = False
                rtf.NewLine()
                rtf.WriteString("Le bac de couverture peut empêcher tout déversement de la semelle supérieure comprimée sous réserve de condition de rigidité en cisaillement de ce dernier.")
                rtf.NewLine()
                rtf.WriteString("Rigidité en cisaillement de la tôle de couverture : S tôle = " & .S_Tole.ToString("#,##0.0") & " kN.")
                rtf.NewLine()
                rtf.WriteString("Rigidité minimale en cisaillement pour un maintien latéral continu suivant l'annexe BB2.1 de l'EN1993-1-1")
                rtf.NewLine()

                ' Required shear stiffness from the formula the text attributes to annex BB2.1:
                ' Iw, It and Izz terms over the span squared, times 70 over h squared, then
                ' divided by 1000 on the next line before comparison with S_Tole. In Double
                ' arithmetic a zero L or h gives Infinity or NaN instead of an exception, and both
                ' fail the two "greater than" tests below.
                Dim S_Tole_mini_requise As Double = (0.001 * Steel.Ey * .Prof.Iw * Math.PI ^ 2 / .L ^ 2 + 0.01 * Steel.G * .Prof.It + 0.00000001 * Steel.Ey * .Prof.Izz * (Math.PI ^ 2 / .L ^ 2) * 0.25 * (.Prof.h ^ 2)) * 70 / ((.Prof.h / 1000) ^ 2)
                S_Tole_mini_requise /= 1000
                rtf.WriteString("S = " & S_Tole_mini_requise.ToString("#,##0.0") & " KN - Rigidité en cisaillement minimale requise")
                rtf.NewLine()

                ' The branches are tested in order. S_Tole below 1 counts as not entered, however
                ' small the requirement. Above five times the requirement, so that 0.2 × S_Tole
                ' still exceeds it, Verif_devers is True. Between one and five times it,
                ' Verif_devers stays False. E.g. with 100 kN required, 600 takes the first branch,
                ' 300 the second and 80 the last.
                If .S_Tole < 1 Then
                    rtf.WriteString("Aucune rigidité en cisaillement de la couverture n'a été renseignée, la panne n'est pas considérée comme maintenue latéralement de manière continue au niveau de la couverture. Une vérification au déversement sera donc établie.")
                    rtf.NewLine()
                    .Verif_devers = False
                ElseIf .S_Tole > 5 * S_Tole_mini_requise Then
                    rtf.WriteString("La rigidité en cisaillement de la couverture est suffisante pour éviter tout déversement si la tôle de couverture est fixée à la panne par, minimum, une nervure sur deux.")
                    rtf.NewLine()
                    rtf.WriteString("0.2 x S tôle = " & (0.2 * .S_Tole).ToString("#,##0.0") & " > S requis = " & S_Tole_mini_requise.ToString("#,##0.00") & "kN.")
                    rtf.NewLine()
                    rtf.WriteString("Classe de construction : II suivant EN 1090 annexe B en application de l'article 2.(6) de l'EN 1993-1-3:2006.")
                    rtf.NewLine()
                    .Verif_devers = True
                ElseIf .S_Tole > S_Tole_mini_requise Then
                    rtf.WriteString("La rigidité en cisaillement de la couverture est suffisante si la tôle de couverture est fixée à la panne à chaque nervure.")
                    rtf.NewLine()
                    rtf.WriteString("S tôle = " & .S_Tole.ToString("#,##0.0") & " kN > S requis mais 0.2 x S tôle < S requis = " & S_Tole_mini_requise.ToString("#,##0.00") & " kN.")
                    rtf.NewLine()
                    rtf.WriteString("Une vérification au déversement sera établie pour le cas où la densité de fixation serait moindre.")
                    rtf.NewLine()
                    rtf.WriteString("Classe de construction : II suivant EN 1090 annexe B en application de l'article 2.(6) de l'EN 1993-1-3:2006.")
                    rtf.NewLine()
                    .Verif_devers = False
                Else
                    rtf.WriteString("La rigidité en cisaillement de la couverture est insuffisante: S tôle = " & .S_Tole.ToString("#,##0.0") & " kN < S requis = " & S_Tole_mini_requise.ToString("#,##0.00") & "kN.")
                    rtf.NewLine()
                    rtf.WriteString("Une vérification au déversement sera établie.")
                    rtf.NewLine()
                    .Verif_devers = False

                End If
            End If

            rtf.NewLine()
            rtf.Underline = True
            rtf.WriteString("1 - 3 Classe du profilé:")
            rtf.Underline = False
            rtf.NewLine()
            ' Classification runs after the thickness reduction, so it sees the possibly lowered
            ' fy; a False result closes the group and ends the header.
            .Prof.Classification_Profile(Verif)
            If Verif = False Then rtf.WriteEndGroup() : Exit Sub

            Select Case .Prof.Mod_Prof
                Case 1
                    rtf.WriteString("Profilé IPN " & .Prof.type_prof.ToString("#0") & " - S" & .Prof.fy.ToString())
                    rtf.NewLine()
                Case 2
                    rtf.WriteString("Profilé IPE " & .Prof.type_prof.ToString("#0") & " - S" & .Prof.fy.ToString())
                    rtf.NewLine()
            End Select
            rtf.WriteString("Classe du profilé en flexion simple dans le plan zz : " & .Prof.Classe_Flexyy.ToString())
            rtf.NewLine()
            ' The retained class starts from Classe_Flexyy. Only a slope above 0.001 brings in
            ' Classe_Flexzz, keeping the larger, e.g. 1 and 3 give 3; a flat purlin never reports
            ' Classe_Flexzz.
            Dim Classe_prof As Integer = .Prof.Classe_Flexyy

            If .Pente > 0.001 Then
                rtf.WriteString("Classe du profilé en flexion simple dans le plan yy : " & .Prof.Classe_Flexzz.ToString())
                rtf.NewLine()
                Classe_prof = Math.Max(.Prof.Classe_Flexyy, .Prof.Classe_Flexzz)
            End If
            rtf.WriteString("Classe retenue pour la panne : " & Classe_prof.ToString())
            rtf.NewLine()

            ' Classes 1 to 3 only choose the wording; a value outside 1 to 4 writes nothing here
            ' and the header ends normally.
            Select Case Classe_prof
                Case 1, 2
                    rtf.WriteString("La vérification de la résistance de la section transversale du profilé reposera sur les valeurs plastiques.")
                    rtf.NewLine()
                Case 3
                    rtf.WriteString("La vérification de la résistance de la section transversale du profilé reposera sur les valeurs élastiques.")
                    rtf.NewLine()
                Case 4
                    rtf.WriteString("La vérification de la résistance de la section transversale du profilé reposera sur les valeurs élastiques complétées par les dimensions efficaces.")
                    rtf.NewLine()
                    rtf.WriteString("Le calcul de panne de classe 4 n'est pas implémenté - Fin de la note de calcul")
                    rtf.NewLine()
                    ' Clearing Verif tells the caller to stop the report; the group is closed
                    ' before leaving, as on every other early exit.
                    Verif = False
                    rtf.WriteEndGroup() : Exit Sub
            End Select
        End With


        If Verif = False Then MessageBox.Show("Pb entête", "Panne")
        ' Closes the group opened at the start, on the normal path through the header.
        rtf.WriteEndGroup()
    End Sub
    ''' <summary>
    ''' Sous proc qui renseigne l'entête de la note de calcul d'une poutre métallique
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Entete_Poutre(ByRef Verif As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        Dim strdate As String = String.Empty

        ' Opens the group that every Exit Sub below closes first, following the same rule as the
        ' purlin header.
        rtf.WriteStartGroup()

        'Titre - head
        rtf.Bold = True
        rtf.FontSize = 18
        rtf.Underline = True
        rtf.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.ALIGN_CENTRE)
        rtf.WriteString("Note de calcul de poutre métallique suivant l'Eurocode 3")
        rtf.Bold = False
        rtf.FontSize = 10
        rtf.Underline = False
        rtf.NewLine()
        rtf.NewLine()

        'date_version
        rtf.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.ALIGN_DROIT)
        rtf.WriteString("Note de calcul du : ")
        strdate = Mise_en_Forme_date(CStr(DateTime.Now))
        rtf.WriteString(strdate)
        rtf.NewLine()
        rtf.WriteString("Rédacteur : " & Aff.Redacteur)
        rtf.NewLine()
        rtf.WriteString("Chantier : " & Aff.Chantier)
        rtf.NewLine()
        Dim App_Version() As String
        App_Version = My.Application.Info.Version.ToString().Split(New Char() {"."c})
        rtf.WriteString("Logiciel : Calculette Métal - " & " version " & App_Version(0) & "." & App_Version(1) & "   2010 - " & DateTime.Now.Year.ToString())
        rtf.NewLine()
        rtf.NewLine()
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.Underline = True
        rtf.WriteString("1 - Rappel des hypothèses")
        rtf.FontSize = 10
        rtf.Underline = False
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()
        ' Unlike the purlin header, the standards list is written before the section properties
        ' are loaded, so it appears even when loading fails.
        rtf.Underline = True
        rtf.WriteString("1 - 1 Normes et règlementations applicables")
        rtf.Underline = False
        rtf.NewLine()
        rtf.WriteString("-  NF EN 1993-1-1 octobre 2005 - AC:2006 - AC:2009.")
        rtf.NewLine()
        rtf.WriteString("-  Annexe nationale française à l'EN 1993-1-1, de 2013.")
        rtf.NewLine()
        rtf.WriteString("-  NF EN 1090 Exécution des structures en acier. ")
        rtf.NewLine()
        rtf.WriteString("-  NF EN 10025-2 - Profilés laminés à chaud - Conditions techniques de livraison")
        rtf.NewLine()
        rtf.WriteString("-  NF EN 10365 - Profilés en I - Dimensions et masse.")
        rtf.NewLine()
        rtf.NewLine()

        'recherche des caractéristiques du profilé choisi
        With Ptre

            ' If Verif comes back False the header ends here, with the group closed and no section
            ' details written.
            .Prof.Caracteristiques_Profiles(Verif)
            If Verif = False Then rtf.WriteEndGroup() : Exit Sub

            'reste de l'enête

            rtf.Underline = True
            rtf.WriteString("1 - 2 Caractéristiques géométriques:")
            rtf.Underline = False
            rtf.NewLine()

            rtf.WriteString("Classe d'exécution de l'ouvrage suivant l'EN 1090-2 : EXC2")
            rtf.NewLine()

            Select Case .Prof.Mod_Prof
                Case 1
                    rtf.WriteString("Profilé IPN " & .Prof.type_prof.ToString("#0") & " conforme EN 10365 et de nuance d'acier S" & .Prof.fy.ToString())
                    rtf.NewLine()
                Case 2
                    rtf.WriteString("Profilé IPE " & .Prof.type_prof.ToString("#0") & " conforme EN 10365 et de nuance d'acier S" & .Prof.fy.ToString())
                    rtf.NewLine()
            End Select

            ' Same thickness rule as for purlins: either tf or tw above 40 triggers it, only 235
            ' and 275 are lowered, and the new .Prof.fy persists for classification and the later
            ' beam checks.
            If .Prof.tf > 40 * 1 Or .Prof.tw > 40 * 1 Then
                rtf.WriteString("Epaisseur d'acier sur le profilé (tf et tw) > 40 mm : valeur nominale de la limite élastique doit être réduite." & Environment.NewLine & "La limite initiale de " & .Prof.fy.ToString("#0") & " Mpa doit être réduite à ")
                Select Case .Prof.fy
                    Case 235 : .Prof.fy = 215
                    Case 275 : .Prof.fy = 255
                End Select
                rtf.WriteString(.Prof.fy.ToString("#0") & " Mpa.")
                rtf.NewLine()

            Else : rtf.WriteString("Epaisseur d'acier sur le profilé (tf et tw) ≤ 40 mm : valeur nominale de la limite élastique =  " & .Prof.fy.ToString("#0") & " Mpa.")
                rtf.NewLine()


            End If
            'on termine les caracteristiques geométriques

            strdate = String.Empty
            ' strdate was cleared just before, so it holds only the "(ou plus) " suffix when Appui
            ' is 4 and is empty otherwise.
            If .Appui = 4 Then strdate = "(ou plus) "
            rtf.WriteString("Poutre sur " & .Appui.ToString & " appuis " & strdate)
            rtf.NewLine()
            rtf.WriteString("Longueur de la poutre entre appuis : " & .L.ToString("#0.000") & " m.")
            rtf.NewLine()

            rtf.WriteString("Longueur de déversement : ")
            ' devers picks the restraint wording: 0 means restraint at supports only, 1
            ' continuous, 2 point restraints. Any other value leaves the label alone on its line
            ' until the blank line below.
            Select Case .devers
                Case 0
                    rtf.WriteString("maintien latéral assuré uniquement aux appuis. Longueur de déversement = Longueur entre appuis.")
                    rtf.NewLine()
                Case 1
                    rtf.WriteString("maintien latéral continu. Celui-ci empêche tout déversement de l'aile supérieure comprimée de la poutre.")
                    rtf.NewLine()
                Case 2
                    ' The spacing divides L into devers_Nb + 1 equal parts, e.g. L = 6 and
                    ' devers_Nb = 2 give 6 / 3, printed "2.00 m".
                    rtf.WriteString("maintien latéral ponctuel tous les " & (.L / (.devers_Nb + 1)).ToString("#0.00") & " m " & " de l'aile supérieure comprimée de la poutre.")
                    rtf.NewLine()
            End Select

            rtf.NewLine()
            rtf.Underline = True
            rtf.WriteString("1 - 3 Classe du profilé:")
            rtf.Underline = False
            rtf.NewLine()
            .Prof.Classification_Profile(Verif)
            If Verif = False Then rtf.WriteEndGroup() : Exit Sub

            ' The web and flange classes are printed for information only; the retained class is
            ' Classe_Flexyy alone, with no second bending plane taken into account as in the
            ' purlin header.
            rtf.WriteString("Classe de l'âme en flexion simple: " & .Prof.C_AmeFlechie.ToString())
            rtf.NewLine()
            rtf.WriteString("Classe de la semelle: " & .Prof.C_CompSemel.ToString())
            rtf.NewLine()
            rtf.WriteString("Classe retenue pour la poutre: " & .Prof.Classe_Flexyy.ToString())
            rtf.NewLine()

            Select Case .Prof.Classe_Flexyy
                Case 1, 2
                    rtf.WriteString("La vérification de la résistance de la section transversale du profilé reposera sur les valeurs plastiques.")
                    rtf.NewLine()
                Case 3
                    rtf.WriteString("La vérification de la résistance de la section transversale du profilé reposera sur les valeurs élastiques.")
                    rtf.NewLine()
                ' As for purlins, class 4 clears Verif and closes the group, leaving the caller a
                ' header that stops at this point.
                Case 4
                    rtf.WriteString("La vérification de la résistance de la section transversale du profilé reposera sur les valeurs élastiques complétées par les dimensions efficaces.")
                    rtf.NewLine()
                    rtf.WriteString("Le calcul de poutre de classe 4 n'est pas implémenté - Fin de la note de calcul")
                    rtf.NewLine()
                    Verif = False
                    rtf.WriteEndGroup() : Exit Sub
            End Select
        End With

        rtf.WriteEndGroup()
    End Sub

    ''' <summary>
    ''' Writes only the title, the identification lines and the first heading. It takes no Verif
    ''' flag and loads no section data, so it never ends early.
    ''' </summary>
    Public Sub Entete_Assemblage_Poteau_Poutre(ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        Dim strdate As String = String.Empty
        ' page numbers the first heading; nothing here increments it, so the heading always reads
        ' "1 - Rappel des hypothèses".
        Dim page As Integer = 1
        rtf.WriteStartGroup()
        'titre
        rtf.Bold = True
        rtf.FontSize = 18
        rtf.Underline = True
        rtf.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.ALIGN_CENTRE)
        rtf.WriteString("Note de calcul d'assemblage boulonné de jarret de portique suivant l'Eurocode 3")
        rtf.NewLine()
        rtf.Bold = False
        rtf.FontSize = 10
        rtf.Underline = False

        'date_version
        rtf.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.ALIGN_DROIT)
        rtf.WriteString("Note de calcul du : ")
        strdate = Mise_en_Forme_date(CStr(DateTime.Now))
        rtf.WriteString(strdate)
        rtf.NewLine()

        rtf.WriteString("Rédacteur : " & Aff.Redacteur)
        rtf.NewLine()
        rtf.WriteString("Chantier : " & Aff.Chantier)
        rtf.NewLine()
        Dim App_Version() As String = My.Application.Info.Version.ToString().Split(New Char() {"."c})
        rtf.WriteString("Logiciel : Calculette Métal - " & " version " & App_Version(0) & "." & App_Version(1) & "   2010 - " & DateTime.Now.Year.ToString())
        rtf.NewLine()
        rtf.NewLine()

        rtf.FontSize = 12
        rtf.Bold = True
        rtf.Underline = True
        rtf.WriteString(page.ToString() & " - Rappel des hypothèses")
        rtf.FontSize = 10
        rtf.Bold = False
        rtf.NewLine()
        rtf.WriteString("Caractéristiques géométriques de l'assemblage")
        ' Underline stays on through "Caractéristiques géométriques de l'assemblage" and is
        ' switched off only afterwards; the 9-point size set next is still in force when the group
        ' closes.
        rtf.Underline = False
        rtf.FontSize = 9
        rtf.NewLine()

        rtf.WriteEndGroup()

    End Sub


End Module
