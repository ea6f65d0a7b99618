' Checks a steel column section for compression, buckling, lateral-torsional buckling, combined
' bending and shear, following the Eurocode 3 scheme named by the module, and writes the results
' as an RTF calculation note. Calcul_Poteau first writes the header and input loads into an
' RtfAnsiTextWriter. It then obtains the section class, geometric properties and critical forces
' from helper routines. It picks the governing buckling reduction factor, the interaction factors
' and the two interaction ratios, and returns them through ByRef parameters. Every exit after
' classification ends the same way: the RTF is generated into a StringWriter and saved under a
' timestamped name in Aff.msgResult.
Imports To_Rtf

Partial Module EC3

    ''' <summary>
    ''' Verif is reset by the helper routines and is set False here for class 4 sections or
    ''' unrecognised profiles. A False value makes the routine stop early after saving a partial
    ''' note. Note_de_calcul returns only the file name; the folder is Aff.msgResult.
    ''' </summary>
    Public Sub Calcul_Poteau(ByVal Ned As Double, ByVal MyEdh As Double, ByVal MzEdh As Double, ByVal MyEdb As Double, ByVal MzEdb As Double, ByVal VyEdh As Double, ByVal VzEdh As Double, ByVal VyEdb As Double, ByVal VzEdb As Double, ByVal Mod_prof As Integer, ByVal Type_prof As Integer, ByVal fy As Integer, ByVal Lcry As Double, ByVal Lcrz As Double, ByVal Lt As Double, ByVal Lc As Double, ByVal Deversement As Integer, ByVal DiagMtZ As Integer, ByVal C1 As Double, ByVal C2 As Double, ByVal dy As Double, ByVal dz As Double, ByVal q As Double, ByVal Mz As Double, ByVal Mcr As Double, ByVal Zg As Double, ByRef Verif As Boolean, ByRef Classe As Integer, ByRef NcRd As Double, ByRef λredy As Double, ByRef Ncry As Double, ByRef λredz As Double, ByRef Ncrz As Double, ByRef NcrTF As Double, ByRef NcrT As Double, ByRef λT As Double, ByRef NbRd As Double, ByRef Eq6_61 As Double, ByRef Eq6_62 As Double, ByVal Kcy As Double, ByRef Note_de_calcul As String)

        'Déclaration des variables
        Dim E As Integer = 210000 'Module d'élasticité
        ' C1h/C2h and C1b/C2b receive class numbers from Classification_Profile, and faib_flex,
        ' faib_gauch and csi receive axial limits that are compared with Ned to improve the class.
        Dim C1h As Integer
        Dim C2h As Integer
        Dim C1b As Integer
        Dim C2b As Integer
        Dim faib_flex As Double
        Dim faib_gauch As Double
        Dim csi As Double
        Dim Note_out As String

        'Caractéristiques géométriques du profilé
        Dim Hauteur As Double
        Dim Largeur As Double
        Dim tw As Double
        Dim A As Double
        Dim Avz As Double
        Dim Iy As Double
        Dim Wely As Double
        Dim Wply As Double
        Dim Iz As Double
        Dim Welz As Double
        Dim Wplz As Double
        Dim IT As Double
        Dim A_eff As Double

        'Moments résistants et coefficients d'interaction
        Dim NRk As Double
        Dim Mdy As Double
        Dim Mdz As Double
        Dim ΔMdy As Double
        Dim ΔMdz As Double
        Dim μy As Double
        Dim μz As Double
        Dim aLT As Double
        Dim Mpl_y As Double
        Dim Mpl_z As Double
        Dim faibLT As Double
        Dim M_max As Double
        Dim M_min As Double
        Dim Psi As Double
        Dim Ky As Double
        Dim Kz As Double
        Dim εy As Double
        Dim Cmy As Double
        Dim CmLT As Double
        Dim Cmz As Double
        Dim bLT As Double
        Dim cLT As Double
        Dim dLT As Double
        Dim eLT As Double
        Dim λmax As Double
        Dim wy As Double
        Dim wz As Double
        Dim npl As Double
        Dim Cyy As Double
        Dim Cyz As Double
        Dim Czy As Double
        Dim Czz As Double
        Dim kyy As Double
        Dim kyz As Double
        Dim kzy As Double
        Dim kzz As Double
        Dim Vsd As Double
        Dim Aw As Double
        Dim Vresist As Double
        Dim VresisReduit As Double

        ' Note collects the whole RTF text, and Calcul writes into it in the 12 pt serif default
        ' font. The same pair is reused by every exit path.
        Dim Note As System.IO.StringWriter = New System.IO.StringWriter
        Dim Calcul As RtfAnsiTextWriter = New RtfAnsiTextWriter(Note, New Drawing.Font(Drawing.FontFamily.GenericSerif, 12.0F, Drawing.FontStyle.Regular))

        'Entête de la note de calcul:
        'On commence par mettre en gras, souligné, centré, de taille 18, le titre
        Calcul.WriteStartGroup()
        Calcul.Bold = True
        Calcul.FontSize = 18
        Calcul.Underline = True
        Calcul.NewParagraph(RtfAnsiTextWriter.Align.Center)
        Calcul.WriteString("Vérification d'un poteau métallique")
        Calcul.NewLine()
        'On réinitialise la police à la taille 10, sans soulignement, ni gras et aligné à gauche
        Calcul.Bold = False
        Calcul.FontSize = 10
        Calcul.Underline = False
        Calcul.NewParagraph(RtfAnsiTextWriter.Align.Left)
        'On indique la date d'édition du rapport
        Calcul.WriteString("Note de calcul du : ")
        ' The current time is formatted once for the header; each saved file name formats the time
        ' again, so the two can differ slightly.
        Note_out = Mise_en_Forme_date(CStr(DateTime.Now))
        Calcul.WriteString(Note_out)
        Calcul.NewLine()
        'On indique le rédacteur de la note de calcul
        Calcul.WriteString("Rédacteur : " & Aff.Redacteur)
        Calcul.NewLine()
        'L'affaire pour l'entête
        Calcul.WriteString("Chantier : " & Aff.Chantier)
        Calcul.NewLine()
        'On indique le nom et la version de la calculette utilisée
        Dim Texte_note As String
        Dim Num_Ver() As String = My.Application.Info.Version.ToString().Split(New Char() {"."c})
        Calcul.WriteString("Logiciel : Calculette Métal -  version " & Num_Ver(0) & "." & Num_Ver(1) & "   2010 - " & DateTime.Now.Year.ToString)
        Calcul.NewLine()
        Calcul.NewLine()

        'On indique les hypothèses
        Calcul.FontSize = 12
        Calcul.Underline = True
        Calcul.WriteString("1 - Rappel des hypothèses")
        Calcul.NewLine()
        Calcul.FontSize = 10
        Calcul.Underline = False

        ' Codes 1 to 4 and 10 print a profile family label. Any other code prints no profile line,
        ' but the computation goes on.
        Select Case Mod_prof
            Case 1
                Calcul.WriteString("Profilé IPN " & Type_prof.ToString)
                Calcul.NewLine()
            Case 2
                Calcul.WriteString("Profilé IPE " & Type_prof.ToString)
                Calcul.NewLine()
            Case 3
                Calcul.WriteString("Profilé HEA " & Type_prof.ToString)
                Calcul.NewLine()
            Case 4
                Calcul.WriteString("Profilé HEB " & Type_prof.ToString)
                Calcul.NewLine()
            Case 10
                Calcul.WriteString("Profilé PRS " & Type_prof.ToString)
                Calcul.NewLine()
        End Select

        ' fy is printed after "S", so fy = 235 gives "S235".
        Calcul.WriteString("Qualité acier: S" & fy.ToString)
        Calcul.NewLine()
        Calcul.WriteString("Module d'élasticité longitudinal de l'acier: E = 210000 MPa")
        Calcul.NewLine()
        Calcul.WriteString("Module d'élasticité transversal de l'acier: G = 80770 MPa")
        Calcul.NewLine()
        Calcul.NewLine()
        Calcul.WriteString("Efforts appliqués: ")
        Calcul.NewLine()
        Calcul.WriteString("-- En tête de poteau ")
        Calcul.NewLine()
        Calcul.WriteString("Effort normal - NEd: " & Ned.ToString("#,##0.00") & " KN.")
        Calcul.NewLine()
        Calcul.WriteString("Moment suivant l'axe de forte inertie Y - MyEd:  " & MyEdh.ToString("#,##0.00") & "   KN.m.")
        Calcul.NewLine()
        Calcul.WriteString("Moment suivant l'axe de faible inertie Z - MzEd:  " & MzEdh.ToString("#,##0.00") & "   KN.m.")
        Calcul.NewLine()
        Calcul.WriteString("Effort tranchant suivant ZZ - VzEd:  " & VzEdh.ToString("#,##0.00") & "   KN.")
        Calcul.NewLine()
        Calcul.WriteString("Effort tranchant suivant YY - VyEd:  " & VyEdh.ToString("#,##0.00") & "   KN.")
        Calcul.NewLine()

        Calcul.WriteString("-- En pied de poteau ")
        Calcul.NewLine()
        Calcul.WriteString("Moment suivant l'axe de forte inertie Y - MyEd:  " & MyEdb.ToString("#,##0.00") & "   KN.m.")
        Calcul.NewLine()
        Calcul.WriteString("Moment suivant l'axe de faible inertie Z - MzEd:  " & MzEdb.ToString("#,##0.00") & "   KN.m.")
        Calcul.NewLine()
        Calcul.WriteString("Effort tranchant suivant ZZ - VzEd:  " & VzEdb.ToString("#,##0.00") & "   KN.")
        Calcul.NewLine()
        Calcul.WriteString("Effort tranchant suivant YY - VyEd:  " & VyEdb.ToString("#,##0.00") & "   KN.")
        Calcul.NewLine()

        'Détermination de la classe de la section
        Call Classification_Profile(Mod_prof, Type_prof, 0, 0, 0, 0, 0, 0, C1h, C2b, C1b, faib_flex, faib_gauch, csi, fy, C2h, Verif)
        ' A failed classification returns before any file is written, so Note_de_calcul keeps its
        ' incoming value and the note built so far is discarded.
        If Verif = False Then
            Return
        End If

        ' With no axial force, the class comes from the C1b/C2b pair. It is C1b when the head
        ' moment about Y is zero, C2b when the head moment about Z is zero, and otherwise the
        ' larger (worse) of the two.
        If Ned = 0 Then
            If MyEdh = 0 Then
                Classe = C1b
            ElseIf MzEdh = 0 Then
                Classe = C2b
            Else
                If C2b > C1b Then
                    Classe = C2b
                Else
                    Classe = C1b
                End If
            End If
        Else
            ' Under axial force the worse of C1h and C2h is taken first, then lowered step by step
            ' when Ned is below the matching limit.
            If C1h > C2h Then
                Classe = C1h
            Else
                Classe = C2h
            End If

            If Classe = 2 Then
                If Ned < faib_flex Then Classe = 1
            ElseIf Classe = 3 Then
                ' The limits grow from faib_flex (class 1) to csi (class 3). The tests run from
                ' the largest, so a later true test gives the better class.
                If Ned < faib_gauch Then Classe = 2
                If Ned < faib_flex Then Classe = 1
            ElseIf Classe = 4 Then
                If Ned < csi Then Classe = 3
                If Ned < faib_gauch Then Classe = 2
                If Ned < faib_flex Then Classe = 1
            End If
        End If

        'Calcul de la résistance en compression
        Dim ɣm0 As Double = 1.0
        Calcul.NewLine()
        Calcul.FontSize = 12
        Calcul.Underline = True
        Calcul.WriteString("2 - Vérification de la section")
        Calcul.NewLine()
        Calcul.FontSize = 10
        Calcul.Underline = False
        Calcul.NewLine()
        Calcul.WriteString("Classe de la section: " & Classe.ToString)
        Calcul.NewLine()

        ' Only classes 1 to 3 get section properties and NcRd; class 4 only writes a message and
        ' clears Verif.
        Select Case Classe
            Case 1, 2, 3
                Select Case Mod_prof
                    Case 1, 2, 3, 4
                        ' Caracteristique_Geometrique fills the section properties used by every
                        ' later formula (A, Iy, Iz, Wely, Wply, Welz, Wplz, IT, Hauteur, Largeur,
                        ' tw). The local variables hold outputs that this routine does not use
                        ' afterwards.
                        Try
                            Dim Modele As Integer = Mod_prof
                            Dim Numero As Integer = Type_prof
                            Dim tf As Double = 0
                            Dim r_cong As Double = 0
                            Dim Masse As Double = 0
                            Dim i_y As Double = 0
                            Dim i_z As Double = 0
                            Dim Iw As Double = 0
                            Dim Carac_1 As Double = 0
                            Dim Carac_2 As Double = 0
                            ' Avz receives hw = h - 2tf (Carac_2): Ecriture_tableau_final prints it as hw.
                            Call Caracteristique_Geometrique(Modele, Numero, Hauteur, Largeur, tw, tf, r_cong, A, Carac_2, Masse, Iy, Wely, Wply, i_y, Iz, Welz, Wplz, i_z, IT, Iw, Carac_1, Avz, Verif)
                        Catch MyError As Exception 'Si un problème survient lors du calcul des caractéristiques du profilé
                            Note_out = "Erreur inattendu." & Environment.NewLine & MyError.Message
                            Calcul.WriteString(Note_out)
                            Calcul.NewLine()
                            ' The warning box blocks until closed, and the cleared Verif then
                            ' sends the code to the early save below.
                            MessageBox.Show(Note_out, "EC3 : Module Calcul_Poteau", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Verif = False
                        End Try
                    Case Else
                        Note_out = "Erreur d'identification du profilé, ce dernier n'a pas été reconnu par le logiciel."
                        Calcul.WriteString(Note_out)
                        Calcul.NewLine()
                        MessageBox.Show(Note_out, "EC3 : Module Calcul_Poteau", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Verif = False

                End Select
                ' With A in cm² and fy in MPa, dividing by 10 gives kN. For example, A = 53.8 and
                ' fy = 235 give NcRd = 53.8 × 235 / 10 = 1264.3 kN.
                NcRd = A * fy / ɣm0 / 10.0

            ' Class 4 has no effective-area calculation here, so A_eff is never filled and the
            ' routine stops at the next check.
            Case 4
                Calcul.WriteString("Non implémenté dans cette version logicielle")
                Calcul.NewLine()
                Note_out = "Non implémenté dans cette version logicielle" & Environment.NewLine & "Désolé, reste à faire."
                MessageBox.Show(Note_out, "EC3 : Module Calcul_Poteau", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Verif = False

        End Select

        ' Early exit: the open RTF group is closed, the document is generated, and the text taken
        ' from Note is written to Aff.msgResult under "Ndc_Poteau_" plus the formatted time.
        If Verif = False Then
            Calcul.WriteEndGroup()
            Note_de_calcul = "Ndc_Poteau_" & Mise_en_Forme_date(CStr(DateTime.Now)) & ".rtf"
            Calcul.Generate()
            Texte_note = Note.ToString()
            IO.File.WriteAllText(Aff.msgResult & "\" & Note_de_calcul, Texte_note)
            Exit Sub
        End If

        'Calcul de la résistance au flambement
        Call Elancement_reduit_Flambement(Lcry, Lcrz, Mod_prof, Type_prof, λredy, λredz, fy, Ncry, Ncrz, Verif)
        ' Elancement_reduit_Flambement has just filled λredy, λredz, Ncry and Ncrz. These values
        ' feed the buckling factors, the μ factors and the Ky/Kz formulas further down.
        If Verif = False Then
            Calcul.WriteEndGroup()
            Note_de_calcul = "Ndc_Poteau_" & Mise_en_Forme_date(CStr(DateTime.Now)) & ".rtf"
            Calcul.Generate()
            Texte_note = Note.ToString()
            IO.File.WriteAllText(Aff.msgResult & "\" & Note_de_calcul, Texte_note)
            Exit Sub
        End If

        'Détermination de la resistance au flambement
        Dim αy As Double
        Dim αz As Double
        Dim χy As Double
        Dim χz As Double
        Dim phi As Double
        Dim χLT As Double
        Dim λLT As Double
        Dim χ As Double
        Dim det_flex_tor As Double
        Dim Ncr_retenu As Double

        ' Imperfection factors for flexural buckling about Y and Z. Codes 1 and 2 always use the
        ' first pair. Codes 3 and 4 use it only when Hauteur / Largeur > 1.2, and otherwise use
        ' the larger second pair. fy = 460 selects the smaller values in every case.
        Select Case Mod_prof
            Case 1
                If fy = 460 Then
                    αz = 0.13
                    αy = 0.13
                Else
                    αz = 0.34
                    αy = 0.21
                End If
            Case 2
                If fy = 460 Then
                    αz = 0.13
                    αy = 0.13
                Else
                    αz = 0.34
                    αy = 0.21
                End If
            Case 3
                If Hauteur / Largeur > 1.2 Then
                    If fy = 460 Then
                        αz = 0.13
                        αy = 0.13
                    Else
                        αz = 0.34
                        αy = 0.21
                    End If
                Else
                    If fy = 460 Then
                        αz = 0.21
                        αy = 0.21
                    Else
                        αz = 0.49
                        αy = 0.34
                    End If
                End If
            Case 4
                If Hauteur / Largeur > 1.2 Then
                    If fy = 460 Then
                        αz = 0.13
                        αy = 0.13
                    Else
                        αz = 0.34
                        αy = 0.21
                    End If
                Else
                    If fy = 460 Then
                        αz = 0.21
                        αy = 0.21
                    Else
                        αz = 0.49
                        αy = 0.34
                    End If
                End If
        End Select

        'Calcul du coefficient de flambement suivant l'axe Z
        If λredz <= 0.2 Then
            χz = 1
        Else
            ' Buckling reduction from the usual phi formula. For example, λredz = 1.0 and αz =
            ' 0.34 give phi = 0.5 × (1 + 0.272 + 1) = 1.136 and χz = 1 / (1.136 + √(1.2905 − 1)) ≈
            ' 0.597.
            phi = 0.5 * (1 + (αz * (λredz - 0.2)) + λredz ^ 2)
            χz = 1 / (phi + Math.Sqrt(phi ^ 2 - λredz ^ 2))
        End If

        'Calcul du coefficient de flambement suivant l'axe Y
        If λredy <= 0.2 Then
            χy = 1
        Else
            ' The same formula is used about Y with αy. At or below a slenderness of 0.2 no
            ' reduction applies.
            phi = 0.5 * (1 + (αy * (λredy - 0.2)) + λredy ^ 2)
            χy = 1 / (phi + Math.Sqrt(phi ^ 2 - λredy ^ 2))
        End If

        Calcul.Bold = True
        Calcul.WriteString("Paramètres de l'analyse de flambement:")
        Calcul.NewLine()
        Calcul.NewLine()
        ' This closes the group opened for the header, so the two buckling tables are written
        ' outside it.
        Calcul.WriteEndGroup()

        ' The first argument selects the axis row: 1 for Y and 2 for Z. The tables receive χ
        ' before the clamp to 1 below.
        Call Ecriture_Tableau_Flambement(1, Lcry, Ncry, λredy, αy, χy, Calcul)
        Call Ecriture_Tableau_Flambement(2, Lcrz, Ncrz, λredz, αz, χz, Calcul)

        ' χ is capped at 1 after the tables are written, so only the later computations see the
        ' capped value.
        If χz > 1 Then χz = 1
        If χy > 1 Then χy = 1

        'Choix du coefficient de flambement le plus défavorable entre celui calculé suivant y et celui calculé suivant z
        If (χy < χz) Then
            χ = χy
            ' det_flex_tor and Ncr_retenu follow the axis with the smaller χ. They are used later
            ' to decide whether torsional buckling governs and whether the reduction can be
            ' waived.
            det_flex_tor = λredy
            Ncr_retenu = Ncry
        Else
            χ = χz
            det_flex_tor = λredz
            Ncr_retenu = Ncrz
        End If

        'Calcul de la résistance au flambement par torsion
        Call Elancement_Torsion(NcrTF, NcrT, λT, Lt, Lcry, Lcrz, fy, Mod_prof, Type_prof, Verif)

        ' This table prints Lt and NcrT from Elancement_Torsion, which was called just above and
        ' also filled NcrTF and λT.
        Calcul.WriteStartGroup()
        Calcul.FontSize = 12
        Calcul.FontSize = 10
        Calcul.Italic = True
        Calcul.WriteString("Flambement par torsion:")
        Calcul.NewLine()
        Calcul.NewParagraph()
        Calcul.FontSize = 8
        Calcul.Italic = False
        'Création de la première ligne du tableau contenant:
        Calcul.BeginRow(70, 70, 70, 70, 70)
        Calcul.DeclareCell(1200, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignNone, 10, 10, 10, 10)
        Calcul.BeginCell(True)
        Calcul.WriteString("Lt")
        Calcul.EndCell()
        Calcul.DeclareCell(1200, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignNone, 10, 10, 10, 10)
        Calcul.BeginCell(True)
        Calcul.WriteString(Lt.ToString("#.000"))
        Calcul.EndCell()
        Calcul.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignNone, 10, 10, 10, 10)
        Calcul.BeginCell(True)
        Calcul.WriteString("m")
        Calcul.EndCell()
        Calcul.DeclareCell(4000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignNone, 10, 10, 10, 10)
        Calcul.BeginCell(True)
        Calcul.WriteString("Longueur de flambement pour la torsion")
        Calcul.EndCell()
        Calcul.EndRow()
        Calcul.BeginRow(70, 70, 70, 70, 70)
        Calcul.DeclareCell(1200, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignNone, 10, 10, 10, 10)
        Calcul.BeginCell(True)
        Calcul.WriteString("NcrT")
        Calcul.EndCell()
        Calcul.DeclareCell(1200, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignNone, 10, 10, 10, 10)
        Calcul.BeginCell(True)
        Calcul.WriteString(NcrT.ToString("#,##0.000"))
        Calcul.EndCell()
        Calcul.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignNone, 10, 10, 10, 10)
        Calcul.BeginCell(True)
        Calcul.WriteString("KN")
        Calcul.EndCell()
        Calcul.DeclareCell(4000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignNone, 10, 10, 10, 10)
        Calcul.BeginCell(True)
        Calcul.WriteString("Force critique de flambement en torsion")
        Calcul.EndCell()
        Calcul.EndRow()
        Calcul.WriteEndGroup()

        ' Torsional buckling governs only when λT exceeds the slenderness of the retained flexural
        ' axis. χ is then recomputed with αz, the Z-axis factor.
        If (λT > det_flex_tor) Then

            'Calcul de l'élancement réduit
            det_flex_tor = λT

            'Calcul du coefficient de flambement
            phi = 0.5 * (1 + (αz * (det_flex_tor - 0.2)) + det_flex_tor ^ 2)
            χ = 1 / (phi + Math.Sqrt(phi ^ 2 - det_flex_tor ^ 2))

            'Ecriture de la force critique de flambement par flexion torsion
            Select Case Mod_prof
                ' For codes 1 to 4 the flexural-torsional force NcrTF is retained directly, and
                ' the note states that the section is doubly symmetric.
                Case 1, 2, 3, 4
                    Ncr_retenu = NcrTF

                    Call Ecriture_Tableau_Flambement_Torsion(λT, αz, χ, Calcul)

                    Calcul.WriteStartGroup()
                    Calcul.FontSize = 12
                    Calcul.FontSize = 10
                    Calcul.NewLine()
                    Calcul.WriteString("Le profilé étant bisymétrique, le coefficient de flambement en torsion flexion est identique à celui en torsion, développé ci-dessus.")
                    Calcul.NewLine()
                    Calcul.WriteEndGroup()

                Case Else
                    Ncr_retenu = NcrTF

                    'Vérification du flambement par torsion simple ou par flexion-torsion
                    If Ncr_retenu > NcrT Then
                        Ncr_retenu = NcrT
                        Call Ecriture_Tableau_Flambement_Torsion(λT, αz, χ, Calcul)
                        Calcul.WriteStartGroup()
                        Calcul.FontSize = 12
                        Calcul.FontSize = 10
                        Calcul.NewLine()
                        Calcul.WriteString("Force critique de flambement en flexion-torsion: " & NcrTF.ToString("#,##0.000") & " KN")
                        Calcul.NewLine()
                        Calcul.WriteString("Cet effort critique étant plus important que celui en torsion simple, il n'est pas retenu comme dimensionnant.")
                        Calcul.NewLine()
                        Calcul.WriteEndGroup()
                    Else
                        Calcul.WriteStartGroup()
                        Calcul.FontSize = 12
                        Calcul.FontSize = 10
                        Calcul.WriteString("Flambement par Flexion-torsion:")
                        Calcul.NewLine()
                        Calcul.WriteString("Force critique de flambement en flexion-torsion: " & NcrTF.ToString("#,##0.000") & " KN")
                        Calcul.NewLine()
                        Calcul.WriteString("Cet effort critique étant plus petit que celui en torsion simple, il est retenu comme dimensionnant.")
                        Calcul.NewLine()
                        Calcul.WriteEndGroup()
                        Call Ecriture_Tableau_Flambement_Torsion(λT, αz, χ, Calcul)
                    End If
            End Select
            ' The cap is applied only on this branch; the flexural χ was already capped above.
            If χ > 1 Then χ = 1
        Else
            Calcul.WriteStartGroup()
            Calcul.NewLine()
            Calcul.FontSize = 12
            Calcul.FontSize = 10
            Calcul.Italic = True
            Calcul.WriteString("Flambement par Flexion-torsion:")
            Calcul.Italic = False
            Calcul.NewLine()
            Calcul.NewLine()
            Calcul.WriteString("Force critique de flambement en flexion-torsion:   " & NcrTF.ToString("#,##0.000") & "   KN")
            Calcul.NewLine()
            Calcul.WriteString("Ces deux efforts critiques étant supérieurs à ceux en flexion simple, ils ne sont pas retenus comme dimensionnant.")
            Calcul.NewLine()
            Calcul.WriteEndGroup()
        End If

        ' The reduction is waived at low slenderness or low relative load. For example, Ned = 40
        ' kN with Ncr_retenu = 1200 kN gives 0.033 ≤ 0.04, so χ = 1.
        If det_flex_tor <= 0.2 Then
            χ = 1.0
        ElseIf Ned / Ncr_retenu <= 0.04 Then
            χ = 1.0
        End If

        'Calcul de la résistance ultime au flambement
        Dim ɣm1 As Double = 1.0
        Select Case Classe
            Case 1, 2, 3
                ' NbRd uses the governing χ, with the same cm²/MPa-to-kN scaling as NcRd.
                NbRd = χ * A * fy / ɣm1 / 10
            Case 4
                NbRd = χ * A_eff * fy / ɣm1 / 10
        End Select

        ' When both head moments are zero, only the compression and buckling checks are reported.
        ' The note is then saved and the routine ends, so the bending outputs (Eq6_61, Eq6_62)
        ' keep their incoming values.
        If MyEdh = 0 And MzEdh = 0 Then
            Calcul.WriteStartGroup()
            Calcul.FontSize = 12
            Calcul.FontSize = 10
            Calcul.NewLine()
            Calcul.WriteString("NEd: " & Ned.ToString("#0.00") & " KN - effort normal sollicitant")
            Calcul.NewLine()
            Calcul.WriteString("NcRd: " & NcRd.ToString("#0.00") & " KN - résistance ultime à la compression")
            Calcul.NewLine()
            ' The strict comparison means Ned equal to NcRd is reported as not suitable.
            If Ned < NcRd Then
                Calcul.WriteString("NEd < NcRd - Le profilé convient.")
                Calcul.NewLine()
            Else
                Calcul.WriteString("Désolé, le profilé renseigné ne convient pas.")
                Calcul.NewLine()
                Calcul.WriteString("L'effort normal sollicitant Ned (= " & Ned.ToString("#0.00") & " KN) est supérieur à l'effort normal résistant (= " & NcRd.ToString("#0.00") & " KN).")
            End If
            Calcul.NewLine()
            Calcul.WriteString("NbRd: " & NbRd.ToString("#0.00") & " KN - résistance de calcul au flambement")
            Calcul.NewLine()
            If Ned < NbRd Then
                Calcul.WriteString("NEd < NbRd - Le profilé convient.")
                Calcul.NewLine()
            Else
                Calcul.WriteString("Désolé, le profilé renseigné ne convient pas.")
                Calcul.NewLine()
                Calcul.WriteString("L'effort normal sollicitant Ned (= " & Ned.ToString("#0.00") & " KN) est supérieur à la résistance de calcul au flambement (= " & NbRd.ToString("#0.00") & " KN).")
            End If
            Calcul.WriteEndGroup()
            Note_de_calcul = "Ndc_Poteau_" & Mise_en_Forme_date(CStr(DateTime.Now)) & ".rtf"
            Calcul.Generate()
            Texte_note = Note.ToString()
            IO.File.WriteAllText(Aff.msgResult & "\" & Note_de_calcul, Texte_note)
            Exit Sub
        End If

        Calcul.WriteStartGroup()
        Calcul.FontSize = 12
        Calcul.FontSize = 10
        Calcul.NewLine()
        Calcul.Bold = True
        Calcul.WriteString("Paramètres de l'analyse de déversement:")
        Calcul.NewLine()
        Calcul.Bold = False
        Calcul.NewLine()
        Calcul.WriteEndGroup()

        If Deversement = 0 Then
            ' Sans objet - pas de risque de déversement : χLT = 1 et λLT = 0
            χLT = 1
        Else
            ' Elancement_reduit_Deversement returns χLT and λLT and writes its own part of the
            ' note through Calcul. Mcr, C1, C2, q and Zg are passed on for that computation.
            Call Elancement_reduit_Deversement(Classe, Mod_prof, Type_prof, fy, Lc, Deversement, MyEdh, MyEdb, C1, C2, q, Mcr, Zg, Verif, χLT, λLT, Kcy, Calcul)
        End If

        'Calcul du moment résistant au déversement simple:
        'Calcul des vérifications à appliquer
        Select Case Mod_prof
            ' Classes 1 and 2 use plastic moduli and class 3 uses elastic moduli. With W in cm³
            ' and fy in MPa, multiplying by 0.001 gives kN.m; for example, Wply = 220.6 and fy =
            ' 235 give Mdy = 51.84 kN.m. Class 4 and any other profile code save the note, clear
            ' Verif and stop.
            Case 1, 2, 3, 4
                Select Case Classe
                    Case 1, 2
                        NRk = A * fy * 0.1
                        Mdy = Wply * fy * 0.001
                        Mdz = Wplz * fy * 0.001
                        ΔMdy = 0
                        ΔMdz = 0
                    Case 3
                        NRk = A * fy * 0.1
                        Mdy = Wely * fy * 0.001
                        Mdz = Welz * fy * 0.001
                        ΔMdy = 0
                        ΔMdz = 0
                    Case 4
                        Calcul.WriteStartGroup()
                        Calcul.FontSize = 12
                        Calcul.FontSize = 10
                        Calcul.NewLine()
                        Calcul.WriteString("Section de classe 4 - Vérification non implémenté dans cette version logicielle")
                        Calcul.NewLine()
                        Calcul.WriteEndGroup()
                        Note_de_calcul = "Ndc_Poteau_" & Mise_en_Forme_date(CStr(DateTime.Now)) & ".rtf"
                        Calcul.Generate()
                        Texte_note = Note.ToString()
                        IO.File.WriteAllText(Aff.msgResult & "\" & Note_de_calcul, Texte_note)
                        Verif = False
                        Exit Sub
                End Select
            Case Else
                Calcul.WriteStartGroup()
                Calcul.FontSize = 12
                Calcul.FontSize = 10
                Calcul.NewLine()
                Calcul.WriteString("Profilé non implémenté - Vérification non implémenté dans cette version logicielle")
                Calcul.NewLine()
                Calcul.WriteEndGroup()
                Note_de_calcul = "Ndc_Poteau_" & Mise_en_Forme_date(CStr(DateTime.Now)) & ".rtf"
                Calcul.Generate()
                Texte_note = Note.ToString()
                IO.File.WriteAllText(Aff.msgResult & "\" & Note_de_calcul, Texte_note)
                Verif = False
                Exit Sub
        End Select

        μy = (1 - Ned / Ncry) / (1 - χy * Ned / Ncry)
        μz = (1 - Ned / Ncrz) / (1 - χz * Ned / Ncrz)

        ' μy and μz, just computed, combine each axis's Ned/Ncr ratio with its χ. For example,
        ' Ned/Ncry = 0.2 and χy = 0.8 give μy = 0.8 / 0.84 ≈ 0.952. aLT cannot go below 0, and it
        ' is 0 when IT ≥ Iy.
        aLT = 1 - IT / Iy

        If aLT < 0 Then aLT = 0

        Mpl_y = Wply * fy * 0.001 / ɣm0
        Mpl_z = Wplz * fy * 0.001 / ɣm0
        ' faibLT is the slenderness threshold that decides whether lateral-torsional effects enter
        ' Cmy. For example, C1 = 1 and Ned/Ncrz = Ned/NcrTF = 0.1 give 0.2 × 0.81^0.25 ≈ 0.190.
        faibLT = 0.2 * C1 ^ 0.5 * ((1 - Ned / Ncrz) * (1 - Ned / NcrTF)) ^ 0.25

        ' Ky depends on the Deversement code. Codes 0 and 1 use the end-moment ratio, code 2 fixes
        ' Ky at 1, and codes 3 and 4 use the dy-based formula.
        Select Case Deversement
            Case 0, 1
                ' M_max keeps its sign and is the end with the larger magnitude. When the
                ' magnitudes are equal, the foot moment is taken.
                If Math.Abs(MyEdh) > Math.Abs(MyEdb) Then
                    M_max = MyEdh
                    M_min = MyEdb
                Else
                    M_max = MyEdb
                    M_min = MyEdh
                End If

                ' Psi stays within −1 to 1. For example, MyEdh = 50 and MyEdb = −25 give Psi =
                ' −0.5, and with Ned/Ncry = 0.1, Ky = 0.79 − 0.105 − 0.36 × 0.83 × 0.1 ≈ 0.655.
                Psi = M_min / M_max
                Ky = 0.79 + 0.21 * Psi + 0.36 * (Psi - 0.33) * Ned / Ncry
            Case 2
                Ky = 1
            Case 3, 4
                If Math.Abs(MyEdh) > Math.Abs(MyEdb) Then
                    M_max = Math.Abs(MyEdh)
                Else
                    M_max = Math.Abs(MyEdb)
                End If
                ' Deversement values 3 and 4 derive Ky from dy and the largest absolute head or
                ' foot moment. A Deversement value outside 0 to 4 leaves Ky at 0.
                Ky = 1 + (Math.PI ^ 2 * E * Iy * Math.Abs(dy) * 0.0000001 / (Lcry ^ 2 * M_max) - 1) * (Ned / Ncry)
        End Select

        ' Kz follows the DiagMtZ code in the same way. Code 0 sets Kz, and therefore Cmz, to zero,
        ' which removes the Z-moment terms that are multiplied by Cmz.
        Select Case DiagMtZ
            Case 0
                Kz = 0
            Case 1
                If Math.Abs(MzEdh) > Math.Abs(MzEdb) Then
                    M_max = MzEdh
                    M_min = MzEdb
                Else
                    M_max = MzEdb
                    M_min = MzEdh
                End If

                Psi = M_min / M_max
                Kz = 0.79 + 0.21 * Psi + 0.36 * (Psi - 0.33) * Ned / Ncrz
            Case 2
                Kz = 1 - 0.18 * Ned / Ncrz
            Case 3
                Kz = 1 + 0.03 * Ned / Ncrz
            Case 4
                If Math.Abs(MzEdh) > Math.Abs(MzEdb) Then
                    M_max = Math.Abs(MzEdh)
                Else
                    M_max = Math.Abs(MzEdb)
                End If
                ' Only the absolute value of dz and the larger absolute end moment enter this
                ' formula, mirroring the Y formula of Deversement codes 3 and 4.
                Kz = 1 + (Math.PI ^ 2 * E * Iz * Math.Abs(dz) * 0.0000001 / (Lcrz ^ 2 * M_max) - 1) * (Ned / Ncrz)
        End Select

        ' With Deversement = 0, λLT stays 0 and faibLT is never negative, so the Else branch is
        ' taken and Cmy = Ky, CmLT = 1.
        If λLT > faibLT Then
            Select Case Classe
                Case 1, 2, 3
                    εy = MyEdh * A / (Ned * Wely * 0.01)
            End Select
            ' εy is the ratio of head bending stress to axial stress (MyEdh·A over Ned·Wely, with
            ' 0.01 for units). A larger εy moves Cmy from Ky towards 1.
            Cmy = Ky + (1 - Ky) * (εy ^ 0.5 * aLT) / (1 + εy ^ 0.5 * aLT)
            CmLT = Cmy ^ 2 * aLT / Math.Sqrt((1 - Ned / Ncrz) * (1 - Ned / NcrT))
            ' CmLT is floored at 1, so the lateral-torsional term can only raise kyy and kzy.
            If CmLT < 1 Then CmLT = 1
        Else
            Cmy = Ky
            CmLT = 1
        End If

        ' No equivalent-moment adjustment applies about Z; Cmz is Kz as chosen above.
        Cmz = Kz

        Select Case Classe
            Case 1, 2
                ' Classes 1 and 2 use the plastic interaction route: the bLT, cLT, dLT and eLT
                ' terms correct the C factors for lateral-torsional effects, and λmax is the
                ' larger of the two flexural slendernesses.
                bLT = 0.5 * aLT * λLT ^ 2 * MyEdh * MzEdh / (χLT * Mpl_y * Mpl_z)
                λmax = Math.Max(λredy, λredz)
                ' Plastic-to-elastic ratios are capped at 1.5 before entering the C factors.
                wy = Wply / Wely
                If wy > 1.5 Then wy = 1.5
                wz = Wplz / Welz
                If wz > 1.5 Then wz = 1.5
                ' npl is Ned as a fraction of the axial resistance; with ɣm1 = 1 it equals
                ' Ned/NRk.
                npl = Ned / (NRk / ɣm1)
                Cyy = 1 + (wy - 1) * ((2 - 1.6 / wy * Cmy ^ 2 * λmax - 1.6 / wy * Cmy ^ 2 * λmax ^ 2) * npl - bLT)
                ' Each C factor has a lower bound built from the elastic-to-plastic modulus
                ' ratios, so a large bLT or npl cannot push it below that floor.
                If Cyy < Wely / Wply Then Cyy = Wely / Wply
                cLT = 10 * aLT * λLT ^ 2 / (5 + λredz ^ 4) * MyEdh / (Cmy * χLT * Mpl_y)
                Cyz = 1 + (wz - 1) * ((2 - 14 * Cmz ^ 2 * λmax ^ 2 / wz ^ 5) * npl - cLT)
                If Cyz < 0.6 * Math.Sqrt(wz / wy) * Welz / Wplz Then Cyz = 0.6 * Math.Sqrt(wz / wy) * Welz / Wplz
                ' This guard is needed because Cmz is zero when DiagMtZ = 0, which would otherwise
                ' divide by zero.
                If Cmz = 0 Then dLT = 0 Else dLT = 2 * aLT * λLT / (0.1 + λredz ^ 4) * MyEdh * MzEdh / (Cmy * χLT * Mpl_y * Cmz * Mpl_z)
                Czy = 1 + (wy - 1) * ((2 - 14 * Cmy ^ 2 * λmax ^ 2 / wy ^ 5) * npl - dLT)
                If Czy < 0.6 * Math.Sqrt(wy / wz) * Wely / Wply Then Czy = 0.6 * Math.Sqrt(wy / wz) * Wely / Wply
                eLT = 1.7 * aLT * λLT / (0.1 + λredz ^ 4) * MyEdh / (Cmy * χLT * Mpl_y)
                Czz = 1 + (wz - 1) * ((2 - 1.6 / wz * Cmz ^ 2 * λmax - 1.6 / wz * Cmz ^ 2 * λmax ^ 2) * npl - eLT)
                If Czz < Welz / Wplz Then Czz = Welz / Wplz
                ' Each k factor is divided by the matching C factor, so a smaller C gives a larger
                ' interaction factor.
                kyy = Cmy * CmLT * (μy / (1 - Ned / Ncry)) * (1 / Cyy)
                kyz = Cmz * μy * 0.6 * Math.Sqrt(wz / wy) / ((1 - Ned / Ncrz) * Cyz)
                kzy = Cmy * CmLT * μz * 0.6 * Math.Sqrt(wy / wz) / ((1 - Ned / Ncry) * Czy)
                kzz = Cmz * (μz / (1 - Ned / Ncrz)) * (1 / Czz)
            Case 3, 4
                ' Classes 3 and 4 use the elastic forms, without C factors or the 0.6·√(w ratio)
                ' terms.
                kyy = Cmy * CmLT * (μy / (1 - Ned / Ncry))
                kyz = Cmz * μy / (1 - Ned / Ncrz)
                kzy = Cmy * CmLT * μz / (1 - Ned / Ncry)
                kzz = Cmz * μz / (1 - Ned / Ncrz)
        End Select

        '6.61
        Eq6_61 = Ned / (χy * NRk / ɣm1) + kyy * (MyEdh + ΔMdy) / (χLT * Mdy / ɣm1) + kyz * (MzEdh + ΔMdz) / (Mdz / ɣm1)
        '6.62
        Eq6_62 = Ned / (χz * NRk / ɣm1) + kzy * (MyEdh + ΔMdy) / (χLT * Mdy / ɣm1) + kzz * (MzEdh + ΔMdz) / (Mdz / ɣm1)

        ' Eq6_61 and Eq6_62, just computed, add the axial ratio and the two bending ratios with ΔM
        ' = 0 for classes 1 to 3. Only the head moments enter these sums. The shear check uses the
        ' larger of the two head shear values, compared with their signs; foot shears are only
        ' printed.
        If VyEdh > VzEdh Then
            Vsd = VyEdh
        Else
            Vsd = VzEdh
        End If

        ' Verification_Resistance_Poteau fills Aw, Vresist and VresisReduit from the section, Ned,
        ' Vsd and MyEdh. These values are only passed on to the final table.
        Call Verification_Resistance_Poteau(Mod_prof, Type_prof, Classe, fy, Ned, Vsd, MyEdh, Aw, Vresist, VresisReduit, Verif)

        ' The final table receives every intermediate value computed above, including Avz, which
        ' the existing comment at the Caracteristique_Geometrique call describes. The Z-side C
        ' factors Cyz and Czz are not passed.
        Call Ecriture_tableau_final(Ncry, Ncrz, NcrT, μy, μz, wy, wz, λLT, Ky, Cmy, CmLT, aLT, bLT, dLT, Cyy, Czy, kyy, kzy, NcRd, Ned, NbRd, MyEdh, Vsd, Aw, Mpl_y, Vresist, VresisReduit, Avz, tw, fy, Eq6_61, Eq6_62, Calcul)

        Calcul.WriteStartGroup()
        ' The page number is written in its own group, just before the document is generated.
        Calcul.InsertPageNumber()
        Calcul.WriteEndGroup()

        ' This is the normal exit, saved in the same way as the early exits. Note_de_calcul gives
        ' the caller the file name inside Aff.msgResult.
        Note_de_calcul = "Ndc_Poteau_" & Mise_en_Forme_date(CStr(DateTime.Now)) & ".rtf"
        Calcul.Generate()
        Texte_note = Note.ToString()
        IO.File.WriteAllText(Aff.msgResult & "\" & Note_de_calcul, Texte_note)

    End Sub

End Module
