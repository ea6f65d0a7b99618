' Reads a saved joint definition from a fixed-order text file into the caller's variables, and
' drives parts of the input form. Lecture_chaine reads one record per line in a set order. After
' each line Lecture_Gen fills Dato and Verif, and the needed fields are then converted by
' position. The first bad line shows a message and stops, so later outputs keep their old values.
' The event handlers only touch form controls: the reset button passes one list of locals through
' Initialisation and then Affichage, and the radio-button handlers show, hide, move or enable
' controls from the current checked state.
Imports System.IO
Imports System.IO.Path
Imports System
Imports System.Net.Mail
Imports System.Math

Partial Public Class frmAssembPP
    Inherits System.Windows.Forms.Form


    '------------------------------------------------
    '                LECTURE CHAINE
    '------------------------------------------------
    Private Sub Lecture_chaine(filename As String, ByRef Raide As Boolean, ByRef Assemblage As Integer, ByRef Traversant As Boolean, ByRef Cat_Cisaill As Integer, ByRef Cat_Tract As Integer, ByRef Mod_Prof As Integer, ByRef type_prof As Integer, ByRef thu As Double, ByRef thd As Double,
                          ByRef Ar As Double, ByRef fyC As Integer, ByRef lc As Double, ByRef Mod_Prof_PG As Integer, ByRef type_prof_PG As Integer, ByRef fyPG As Integer, ByRef Mod_Prof_PD As Integer, ByRef type_prof_PD As Integer, ByRef fyPD As Integer, ByRef LbG As Double, ByRef LbD As Double, ByRef kb As Integer, ByRef LjarG As Double,
                          ByRef LjarD As Double, ByRef αG As Double, ByRef αD As Double, ByRef hpG As Double, ByRef bpG As Double, ByRef tpG As Double, ByRef epuG As Double, ByRef epdG As Double, ByRef fyPlG As Integer, ByRef abstG As Double,
                          ByRef abwG As Double, ByRef abscG As Double, ByRef Soudure_AutoG As Boolean, ByRef hpD As Double, ByRef bpD As Double, ByRef tpD As Double, ByRef epuD As Double, ByRef epdD As Double, ByRef fyPlD As Integer, ByRef abstD As Double, ByRef abwD As Double, ByRef abscD As Double, ByRef Soudure_AutoD As Boolean,
                          ByRef fyS As Integer, ByRef Nb1 As Double, ByRef Nb2 As Double, ByRef Nc1 As Double, ByRef Nc2 As Double, ByRef Vb1 As Double, ByRef Vb2 As Double, ByRef Vc1 As Double, ByRef Vc2 As Double, ByRef Mb1 As Double, ByRef Mb2 As Double, ByRef Mc1 As Double, ByRef Mc2 As Double, ByRef Nb1S As Double,
                          ByRef Nb2S As Double, ByRef Vb1S As Double, ByRef Vb2S As Double, ByRef classeG As Double, ByRef DiamG As Double, ByRef nbRG As Integer, ByRef e1G As Double, ByRef e2G As Double, ByRef YG() As Double, ByRef classeD As Double, ByRef DiamD As Double, ByRef nbRD As Integer,
                          ByRef e1D As Double, ByRef e2D As Double, ByRef YD() As Double, ByRef Ks As Double, ByRef µ As Double, ByRef Verif As Boolean)
        ' Line keeps the text of the last line read so that the error message can quote it when a
        ' record fails.
        Dim Line As String = Nothing
        Dim ich As StreamReader = Nothing
        Dim i As Integer
        ' Dato(20) has slots 0 to 20, and fields are taken from index 1 onward. The widest record
        ' here, the column line, uses slots 1 to 8.
        Dim Dato(20) As String

        ' Verif starts True and is cleared by a failing Lecture_Gen call or by the Catch block.
        ' The caller sees True only when every record down to the last one was read.
        Verif = True

        ' A conversion of bad text by CInt, CDbl or CBool, a missing file or a read error all jump
        ' to Catch. A field-count failure reported through Verif leaves by Exit Sub instead.
        Try


            ' File.OpenText throws when the file cannot be opened; ich then stays Nothing, which
            ' Finally checks for.
            ich = File.OpenText(filename)        'Création de l'instance pour la lecture

            ' The first line is read and discarded. The layout has no tags, so each ReadLine below
            ' must stay in this exact order or every later field shifts.
            Line = ich.ReadLine()                'Lecture du module

            Line = ich.ReadLine()                'Configuration de l'assemblage

            ' The integer argument is the number of fields this record carries, and Dato(1) to
            ' Dato(2) are read right after.
            Lecture_Gen(Line, Dato, Verif, 2)
            If Verif = False Then
                ' The message shows the line's content, not its position in the file. Exit Sub
                ' inside Try still runs Finally, so the reader is closed.
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' CInt on text rounds to the nearest integer, with halves going to even ("2.5" gives
            ' 2). CBool accepts "True"/"False" or a number, where any nonzero value gives True.
            Assemblage = CInt(Dato(1))
            Traversant = CBool(Dato(2))
            '-----------------------------------------------------------------------
            Line = ich.ReadLine()           'Cat_Cisaill, cat_tract

            Lecture_Gen(Line, Dato, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Cat_Cisaill = CInt(Dato(1))
            Cat_Tract = CInt(Dato(2))
            '---------------------------------------------------------------------------
            Line = ich.ReadLine()                                           'Caractéristiques du poteau 

            ' The column record has eight fields: two integers, the stiffened flag, the two
            ' stiffener thicknesses, Ar, the yield value and lc, in that order.
            Lecture_Gen(Line, Dato, Verif, 8)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Mod_Prof = CInt(Dato(1))
            type_prof = CInt(Dato(2))
            Raide = CBool(Dato(3))
            ' CDbl parses with the current culture, so the decimal separator in the file must
            ' match the machine's regional settings.
            thu = CDbl(Dato(4))
            thd = CDbl(Dato(5))
            Ar = CDbl(Dato(6))
            fyC = CInt(Dato(7))
            lc = CDbl(Dato(8))
            '-------------------------------------------------------------------------------
            Line = ich.ReadLine()                   ' Caractéristique de la poutre gauche

            ' The left-beam record has four fields, while the right-beam record below has five
            ' because kb is stored only on the right line.
            Lecture_Gen(Line, Dato, Verif, 4, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Mod_Prof_PG = CInt(Dato(1))
            type_prof_PG = CInt(Dato(2))
            fyPG = CInt(Dato(3))
            LbG = CDbl(Dato(4))
            '------------------------------------------------------------------------------------------
            Line = ich.ReadLine()                      'Caractéristique de la poutre droite

            Lecture_Gen(Line, Dato, Verif, 5, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Mod_Prof_PD = CInt(Dato(1))
            type_prof_PD = CInt(Dato(2))
            fyPD = CInt(Dato(3))
            LbD = CDbl(Dato(4))
            kb = CInt(Dato(5))
            '-----------------------------------------------------------------------------------------
            Line = ich.ReadLine()            'Caractéristiques Jarret 

            ' One line holds both haunches in the order left length, left angle, right length,
            ' right angle.
            Lecture_Gen(Line, Dato, Verif, 4, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            LjarG = CDbl(Dato(1))
            αG = CDbl(Dato(2))
            LjarD = CDbl(Dato(3))
            αD = CDbl(Dato(4))
            '--------------------------------------------------------------------------------------------------
            Line = ich.ReadLine()               'Caractéritisques de la platine gauche

            ' The left end-plate record has six fields: height, width, thickness, two projections
            ' and the plate yield value.
            Lecture_Gen(Line, Dato, Verif, 6)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            hpG = CDbl(Dato(1))
            bpG = CDbl(Dato(2))
            tpG = CDbl(Dato(3))
            epuG = CDbl(Dato(4))
            epdG = CDbl(Dato(5))
            fyPlG = CInt(Dato(6))
            '------------------------------------------------------------------------------------------------------
            Line = ich.ReadLine()               'Caractéritisques des cordons et soude de jarret

            Lecture_Gen(Line, Dato, Verif, 4)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The file order is abst, absc, abw, which differs from the parameter order abst, abw,
            ' absc. Assignment goes by file position.
            abstG = CDbl(Dato(1))
            abscG = CDbl(Dato(2))
            abwG = CDbl(Dato(3))
            Soudure_AutoG = CBool(Dato(4))

            '----------------------------------------------------------------------------------------------------
            Line = ich.ReadLine()               'Caractéritisques de la platine droite

            Lecture_Gen(Line, Dato, Verif, 6, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            hpD = CDbl(Dato(1))
            bpD = CDbl(Dato(2))
            tpD = CDbl(Dato(3))
            epuD = CDbl(Dato(4))
            epdD = CDbl(Dato(5))
            fyPlD = CInt(Dato(6))
            '----------------------------------------------------------------------------------------------------------
            Line = ich.ReadLine()               'Caractéritisques des cordons et soude de jarret

            ' The right weld line carries a fifth field, fyS, which the left weld line does not
            ' have.
            Lecture_Gen(Line, Dato, Verif, 5)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            abstD = CDbl(Dato(1))
            abscD = CDbl(Dato(2))
            abwD = CDbl(Dato(3))
            Soudure_AutoD = CBool(Dato(4))
            fyS = CInt(Dato(5))

            '-------------------------------------------------------------------------------------------------
            Line = ich.ReadLine()               'Effort en flexion composée

            ' The first beam force line fills the "1" set: ultimate N, V and M, then the service N
            ' and V. In the visibility handler below, the Nb1, Vb1 and Mb1 boxes belong to the
            ' right-hand group.
            Lecture_Gen(Line, Dato, Verif, 5, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Nb1 = CDbl(Dato(1))
            Vb1 = CDbl(Dato(2))
            Mb1 = CDbl(Dato(3))
            Nb1S = CDbl(Dato(4))
            Vb1S = CDbl(Dato(5))
            '----------------------------------------------------------------
            Line = ich.ReadLine()

            ' The second beam force line fills the "2" set, shown in the form's left-hand group,
            ' in the same five-field order.
            Lecture_Gen(Line, Dato, Verif, 5, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Nb2 = CDbl(Dato(1))
            Vb2 = CDbl(Dato(2))
            Mb2 = CDbl(Dato(3))
            Nb2S = CDbl(Dato(4))
            Vb2S = CDbl(Dato(5))
            '-------------------------------------------------------------------
            Line = ich.ReadLine()

            ' The column force lines carry only three ultimate values (N, V, M) and no service
            ' values.
            Lecture_Gen(Line, Dato, Verif, 3, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Nc1 = CDbl(Dato(1))
            Vc1 = CDbl(Dato(2))
            Mc1 = CDbl(Dato(3))
            '---------------------------------------------------------------------------
            Line = ich.ReadLine()

            Lecture_Gen(Line, Dato, Verif, 3, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Nc2 = CDbl(Dato(1))
            Vc2 = CDbl(Dato(2))
            Mc2 = CDbl(Dato(3))
            '------------------------------Grandeurs boulons------------------------Gauche
            Line = ich.ReadLine()

            ' The bolt line stores the diameter first and the class second, the reverse of the
            ' parameter order.
            Lecture_Gen(Line, Dato, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            DiamG = CDbl(Dato(1))
            classeG = CDbl(Dato(2))
            '--------------------------------------------------------------------------------------Gauche
            Line = ich.ReadLine()

            Lecture_Gen(Line, Dato, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            e1G = CDbl(Dato(1))
            e2G = CDbl(Dato(2))
            '--------------------------------------------------------------------------------------Gauche
            Line = ich.ReadLine()

            Lecture_Gen(Line, Dato, Verif, 1, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' A row count precedes that many single-value lines. For example, nbRG = 3 makes YG
            ' hold slots 0 to 4, fills YG(1) to YG(3) from the next three lines, and leaves YG(0)
            ' and YG(4) at zero.
            nbRG = CInt(Dato(1))
            ' ReDim without Preserve replaces the caller's array, so any previous left row
            ' positions are lost even if a later line fails.
            ReDim YG(nbRG + 1)


            ' With nbRG = 0 the loop is skipped and the next line read is already the right-side
            ' bolt record.
            For i = 1 To nbRG
                Line = ich.ReadLine()

                ' Each row line must carry exactly one value. A failure here stops the read with
                ' the right side still unread.
                Lecture_Gen(Line, Dato, Verif, 1, True)
                If Verif = False Then
                    MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                YG(i) = CDbl(Dato(1))
            Next
            '-----------------------------------------------------------------------------Droit
            Line = ich.ReadLine()

            Lecture_Gen(Line, Dato, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            DiamD = CDbl(Dato(1))
            classeD = CDbl(Dato(2))
            '--------------------------------------------------------------------------------------Droit
            Line = ich.ReadLine()

            Lecture_Gen(Line, Dato, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            e1D = CDbl(Dato(1))
            e2D = CDbl(Dato(2))
            '--------------------------------------------------------------------------------------Droit
            Line = ich.ReadLine()

            Lecture_Gen(Line, Dato, Verif, 1, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            nbRD = CInt(Dato(1))
            ' The right rows follow the same layout as the left: for example, nbRD = 2 gives slots
            ' 0 to 3, with YD(1) and YD(2) read from the next two lines.
            ReDim YD(nbRD + 1)

            For i = 1 To nbRD
                Line = ich.ReadLine()

                Lecture_Gen(Line, Dato, Verif, 1, True)
                If Verif = False Then
                    MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                YD(i) = CDbl(Dato(1))

            Next

            ' The last record holds Ks and µ. Only after it is read does Verif remain True on
            ' exit.
            Line = ich.ReadLine()

            Lecture_Gen(Line, Dato, Verif, 2, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " & Line, "EC3 - Module Assemblage : Fichier " & filename, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Ks = CDbl(Dato(1))
            µ = CDbl(Dato(2))

        Catch ex As Exception

            ' dans le cas où le fichier n'a pas pu être ouvert ou lu
            ' afficher un dialogue avec le message d'erreur
            Dim messageErreur As String = String.Empty

            ' The message joins a fixed explanation with the exception text and its stack trace,
            ' separated by Environment.NewLine.
            messageErreur = "Le fichier n'a pas pu être ouvert ou lu." & Environment.NewLine _
                & "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire" _
                & " ou d'écrire dans le répertoire indiqué." & Environment.NewLine _
                & "Exception: " & Environment.NewLine _
                & ex.Message _
                & Environment.NewLine _
                & ex.StackTrace
            MessageBox.Show(messageErreur, "Module de lecture chaine", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Verif is cleared here because an exception bypasses the per-line Verif checks.
            Verif = False

        Finally
            ' ich is Nothing when OpenText threw. Otherwise Close releases the file on every exit
            ' path, including the early Exit Sub branches.
            If ich IsNot Nothing Then
                ich.Close()

            End If

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '                      Bouton remise à 0 des zones de saisie
    '-------------------------------------------------------------------------------
    Private Sub BtnZero_Click(sender As Object, e As EventArgs) Handles BtnZero.Click

        ' The locals start at their defaults (0 or False). The same list goes, in the same order,
        ' first to Initialisation and then to Affichage, so each argument's position must match
        ' both signatures.
        Dim Lv, Lvb1, Lvb2, hd, NbC, n_attach_cisail_C, hb1, hb2, hc, bb1, bb2, bc, tfb1, tfb2, tfc, twb2, twc, ep_raid As Double
        Dim Fyb2, Fyc, Fy_PD_u, l_jarasup1, l_jarasup2, l_jarass2, LjarG, LjarD, tw_dim, classeb1, classeb2, classec, tfc_dim, twc_dim As Double
        Dim NbRG, NbRT_G, NbRD, NbRT_D, p1_g, p1_d, e1_g, e1_d, e2_g, e2_d, ClasseG, ClasseD, Kskm, RS, alpha_G, alpha_D, Rt, KQ, A0, ARd As Double
        ' YG and YD start as two-element arrays, slots 0 and 1.
        Dim YG(1), YD(1) As Double

        Dim Raide, Traversant, Fyb1, db1 As Boolean
        Dim nuance, cat_cisaill_ass, cat_tract_ass, n_attach_cisail_ass, n_attach_tract_ass, hu, alphau, Slat_b_gauch, Slat_b_droit As Integer
        Dim ep_aile, NbB1, NbB2, n_attach_tract_C, twb1, l_jarass1, db2, NbRS, NbRT_S As Integer

        ' Initialisation runs first so that Affichage writes whatever values it leaves in these
        ' locals back to the input zones.
        Initialisation(Raide, nuance, Traversant, cat_cisaill_ass, cat_tract_ass, n_attach_cisail_ass, n_attach_tract_ass,
                       Lv, Lvb1, Lvb2, hu, hd, alphau, Slat_b_gauch, Slat_b_droit, ep_aile, NbB1, NbB2, NbC, n_attach_cisail_C,
                       n_attach_tract_C, hb1, hb2, hc, bb1, bb2, bc, tfb1, tfb2, tfc, twb1, twb2, twc, ep_raid, Fyb1, Fyb2, Fyc, Fy_PD_u,
                       l_jarasup1, l_jarasup2, l_jarass1, l_jarass2, LjarG, LjarD, db1, db2, tw_dim, classeb1, classeb2, classec, tfc_dim,
                       twc_dim, NbRG, NbRT_G, NbRD, NbRT_D, p1_g, p1_d, e1_g, e1_d, e2_g, e2_d, ClasseG, ClasseD, NbRS, Kskm, RS, YG,
                       alpha_G, alpha_D, NbRT_S, Rt, KQ, YD, A0, ARd)

        Affichage(Raide, nuance, Traversant, cat_cisaill_ass, cat_tract_ass, n_attach_cisail_ass, n_attach_tract_ass,
                       Lv, Lvb1, Lvb2, hu, hd, alphau, Slat_b_gauch, Slat_b_droit, ep_aile, NbB1, NbB2, NbC, n_attach_cisail_C,
                       n_attach_tract_C, hb1, hb2, hc, bb1, bb2, bc, tfb1, tfb2, tfc, twb1, twb2, twc, ep_raid, Fyb1, Fyb2, Fyc, Fy_PD_u,
                       l_jarasup1, l_jarasup2, l_jarass1, l_jarass2, LjarG, LjarD, db1, db2, tw_dim, classeb1, classeb2, classec, tfc_dim,
                       twc_dim, NbRG, NbRT_G, NbRD, NbRT_D, p1_g, p1_d, e1_g, e1_d, e2_g, e2_d, ClasseG, ClasseD, NbRS, Kskm, RS, YG,
                       alpha_G, alpha_D, NbRT_S, Rt, KQ, YD, A0, ARd)
    End Sub

    '-----------------------------------------------------------------------------
    '                      Sélection des poutres : gauche, droite ou des deux côtés
    '------------------------------------------------------------------------------
    Private Sub RbtnPPG_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnPPD.CheckedChanged, RbtnPPbi.CheckedChanged, RbtnPPG.CheckedChanged

        ' Handles all three beam-side radio buttons. Every control is hidden first and then
        ' re-shown for the current choice, so switching sides leaves nothing from the previous
        ' choice visible. Firing for both the button being cleared and the one being checked gives
        ' the same final state.
        LblOng3_PtreG.Visible = False
        CBModPG.Visible = False
        LblOng3_PtreG_Type.Visible = False
        CBDimPG.Visible = False
        LblOng3_PtreG_Acier.Visible = False
        CbAcierPG.Visible = False
        LblOng3_PtreG_Angle.Visible = False
        LblOng3_PtreG_Angle_degre.Visible = False
        txtAlphaG.Visible = False
        LblOng3_PtreG_Jarret.Visible = False
        LblOng3_PtreG_Jarret_mm.Visible = False
        txtLjarG.Visible = False
        LblOng3_PtreG_Portee.Visible = False
        LblOng3_PtreG_Portee_m.Visible = False
        TxtLbG.Visible = False

        LblOng3_PtreD.Visible = False
        CBModPD.Visible = False
        LblOng3_PtreD_Type.Visible = False
        CBDimPD.Visible = False
        LblOng3_PtreD_Acier.Visible = False
        CbAcierPD.Visible = False
        LblOng3_PtreD_Angle.Visible = False
        LblOng3_PtreD_Angle_degre.Visible = False
        txtAlphaD.Visible = False
        LblOng3_PtreD_Jarret.Visible = False
        LblOng3_PtreD_Jarret_mm.Visible = False
        txtLjarD.Visible = False
        LblOng3_PtreD_Portee.Visible = False
        LblOng3_PtreD_Portee_m.Visible = False
        TxtLbD.Visible = False

        GbPlatG.Visible = False
        GbPlatD.Visible = False
        chkbPlatIdent.Visible = False

        GbBoulPlatG.Visible = False
        GbBoulPlatD.Visible = False
        ChkbBoulPlatIdent.Visible = False

        ' The force labels and boxes for both sides are hidden too, including the service-value
        ' group and the shared LblEffortELS label.
        lblPotGauche.Visible = False
        lblPotGaucheELS.Visible = False
        lblPotGaucheELU.Visible = False
        lblNb2.Visible = False
        txtNb2.Visible = False
        lblNb2_dan.Visible = False
        lblMb2.Visible = False
        txtMb2.Visible = False
        lblMb2_dan.Visible = False
        lblVb2.Visible = False
        TxtVb2.Visible = False
        lblVb2_dan.Visible = False
        lblNb2S.Visible = False
        txtNb2S.Visible = False
        lblNb2S_dan.Visible = False
        lblVb2S.Visible = False
        txtVb2S.Visible = False
        lblVb2S_dan.Visible = False

        lblPotDroit.Visible = False
        lblPotDroitELS.Visible = False
        lblPotDroitELU.Visible = False
        LblNb1.Visible = False
        txtNb1.Visible = False
        LblNb1_daN.Visible = False
        LblMb1.Visible = False
        txtMb1.Visible = False
        LblMb1_dan.Visible = False
        LblVb1.Visible = False
        TxtVb1.Visible = False
        LblVb1_dan.Visible = False
        LblNb1S.Visible = False
        txtNb1S.Visible = False
        LblNb1S_Dan.Visible = False
        LblVb1S.Visible = False
        txtVb1S.Visible = False
        LblVb1S_dan.Visible = False
        LblEffortELS.Visible = False

        ' Left beam alone or both beams: show the left profile, plate, bolting and ultimate force
        ' controls.
        If RbtnPPG.Checked = True OrElse RbtnPPbi.Checked = True Then
            LblOng3_PtreG.Visible = True
            CBModPG.Visible = True
            LblOng3_PtreG_Type.Visible = True
            CBDimPG.Visible = True
            LblOng3_PtreG_Acier.Visible = True
            CbAcierPG.Visible = True
            LblOng3_PtreG_Angle.Visible = True
            LblOng3_PtreG_Angle_degre.Visible = True
            txtAlphaG.Visible = True
            LblOng3_PtreG_Jarret.Visible = True
            LblOng3_PtreG_Jarret_mm.Visible = True
            txtLjarG.Visible = True
            LblOng3_PtreG_Portee.Visible = True
            LblOng3_PtreG_Portee_m.Visible = True
            TxtLbG.Visible = True

            GbPlatG.Visible = True
            GbBoulPlatG.Visible = True

            lblPotGauche.Visible = True
            lblPotGaucheELU.Visible = True
            lblNb2.Visible = True
            txtNb2.Visible = True
            lblNb2_dan.Visible = True
            lblMb2.Visible = True
            txtMb2.Visible = True
            lblMb2_dan.Visible = True
            lblVb2.Visible = True
            TxtVb2.Visible = True
            lblVb2_dan.Visible = True
            ' The service-value force boxes appear only when CbAttachCisaill has its second entry
            ' (index 1) selected. LblEffortELS is shared, so either side can turn it on.
            If CbAttachCisaill.SelectedIndex = 1 Then
                lblPotGaucheELS.Visible = True
                lblNb2S.Visible = True
                txtNb2S.Visible = True
                lblNb2S_dan.Visible = True
                lblVb2S.Visible = True
                txtVb2S.Visible = True
                lblVb2S_dan.Visible = True
                LblEffortELS.Visible = True
            End If
        End If
        ' Right beam alone or both beams: show the matching right-hand controls. The Nb1, Mb1 and
        ' Vb1 boxes belong here.
        If RbtnPPD.Checked = True OrElse RbtnPPbi.Checked = True Then
            LblOng3_PtreD.Visible = True
            CBModPD.Visible = True
            LblOng3_PtreD_Type.Visible = True
            CBDimPD.Visible = True
            LblOng3_PtreD_Acier.Visible = True
            CbAcierPD.Visible = True
            LblOng3_PtreD_Angle.Visible = True
            LblOng3_PtreD_Angle_degre.Visible = True
            txtAlphaD.Visible = True
            LblOng3_PtreD_Jarret.Visible = True
            LblOng3_PtreD_Jarret_mm.Visible = True
            txtLjarD.Visible = True
            LblOng3_PtreD_Portee.Visible = True
            LblOng3_PtreD_Portee_m.Visible = True
            TxtLbD.Visible = True

            GbPlatD.Visible = True
            GbBoulPlatD.Visible = True

            lblPotDroit.Visible = True
            lblPotDroitELU.Visible = True
            LblNb1.Visible = True
            txtNb1.Visible = True
            LblNb1_daN.Visible = True
            LblMb1.Visible = True
            txtMb1.Visible = True
            LblMb1_dan.Visible = True
            LblVb1.Visible = True
            TxtVb1.Visible = True
            LblVb1_dan.Visible = True
            ' Same condition as on the left. In the both-sides case, LblEffortELS is simply set
            ' visible twice.
            If CbAttachCisaill.SelectedIndex = 1 Then
                lblPotDroitELS.Visible = True
                LblNb1S.Visible = True
                txtNb1S.Visible = True
                LblNb1S_Dan.Visible = True
                LblVb1S.Visible = True
                txtVb1S.Visible = True
                LblVb1S_dan.Visible = True
                LblEffortELS.Visible = True
            End If
        End If
        ' The identical-plate and identical-bolting checkboxes only make sense with two plates,
        ' so they appear only in the both-sides case.
        If RbtnPPbi.Checked = True Then
            chkbPlatIdent.Visible = True
            ChkbBoulPlatIdent.Visible = True
        End If
        ' Affichage_Onglet_Poteau is called after all visibility has been settled for the chosen
        ' side.
        Affichage_Onglet_Poteau()
    End Sub
    '-------------------------------------------------------------------------------
    'Raidisseurs 
    '-------------------------------------------------------------------------------
    Private Sub RbtnNonRaidie_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnNonRaidie.CheckedChanged, RbtnRaidie.CheckedChanged 'Rendre invisible les zones suivantes
        ' Handles both stiffener radio buttons, and only RbtnNonRaidie's state decides the layout.
        ' With no stiffener, the three size boxes and their labels are hidden and the picture sits
        ' at Top 90.
        If RbtnNonRaidie.Checked = True Then
            Lblep_thd.Visible = False
            Lblep_thd_mm.Visible = False
            Lblep_thu.Visible = False
            Lblep_thu_mm.Visible = False
            Lblraid_a.Visible = False
            Lblraid_a_mm.Visible = False
            TxtThu.Visible = False
            TxtThd.Visible = False
            txtAr.Visible = False
            ' Left is 100 in both branches; only Top and the image change between the two layouts.
            PbRaidisseur.Top = 90
            PbRaidisseur.Left = 100
            PbRaidisseur.Image = My.Resources.Sans_raidisseur
        Else 'Rendre visible les zones suivantes
            Lblep_thd.Visible = True
            Lblep_thd_mm.Visible = True
            Lblep_thu.Visible = True
            Lblep_thu_mm.Visible = True
            Lblraid_a.Visible = True
            Lblraid_a_mm.Visible = True
            TxtThu.Visible = True
            TxtThd.Visible = True
            txtAr.Visible = True
            ' With the stiffener size fields shown, the picture moves down to Top 145 and shows
            ' the stiffened image.
            PbRaidisseur.Top = 145
            PbRaidisseur.Left = 100
            PbRaidisseur.Image = My.Resources.Avec_raidisseur
            ' Focus goes to the first of the newly shown stiffener boxes.
            TxtThu.Focus()
        End If
    End Sub

    '-------------------------------------------------------------------------------
    'Bouton PRS : activation des zones de saisie
    '-------------------------------------------------------------------------------
    Private Sub RbtnPRS_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnPRS.CheckedChanged
        ' Acts only when the button becomes checked. Clearing it runs this handler but changes
        ' nothing.
        If RbtnPRS.Checked = True Then
            ' Enables the five built-up section dimension boxes for manual entry.
            Texth.Enabled = True
            Textb.Enabled = True
            Texttf.Enabled = True
            Texttw.Enabled = True
            TextacPRS.Enabled = True
            ' The catalog profile and size combos are emptied before being disabled, so no catalog
            ' selection stays shown beside the manual dimensions.
            CBMod.Text = ""
            CBDim.Text = ""
            CBMod.Enabled = False
            CBDim.Enabled = False
            ' Focus moves to the first dimension box, Texth.
            Texth.Focus()
        End If
    End Sub

End Class
