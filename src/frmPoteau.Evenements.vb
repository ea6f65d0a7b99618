' These are the event handlers of the column-check form. Lecture copies every input control into
' plain variables, with an empty or non-numeric box read as 0. The calculate button checks the
' three lengths, passes the values to Calcul_Poteau and shows its results. The save and open
' buttons write and read those same values as a six-line text file, and Affichage_Page1_2 puts a
' loaded file back into the controls. The radio-button handlers open only the boxes that the
' chosen bending-moment shape needs and empty the others, so Lecture reads 0 from any box that is
' closed.
Imports System.IO

Partial Public Class frmPoteau
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only RbtnMzQrepartie opens TextMz and Textdz. Emptying them on uncheck makes Lecture read 0
    ''' for Mz and dz, and Affichage_Page1_2 fills them only when DiagMtZ is 4.
    ''' </summary>
    Private Sub RbtnMomentQrepartieZ_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnMzQrepartie.CheckedChanged
        ' effort intérieur variable suivant l'axe Z
        If RbtnMzQrepartie.Checked = True Then
            TextMz.Enabled = True
            Textdz.Enabled = True
            TextMz.Focus()
        Else
            TextMz.Text = ""
            TextMz.Enabled = False
            Textdz.Text = ""
            Textdz.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Starts the LTBeam executable from an LTBeam subfolder. Any failure, such as a missing
    ''' executable, is reported in a warning box instead of being thrown.
    ''' </summary>
    Private Sub BtnLtBeam_Click_1(sender As Object, e As EventArgs) Handles BtnLtBeam.Click
        Try
            ' The path is built from the process's current working directory, which is not
            ' necessarily the folder the application was started from.
            Dim pathToLtBeamExe = Directory.GetCurrentDirectory()
            Dim startLtBeam As New System.Diagnostics.ProcessStartInfo(pathToLtBeamExe + "\LTBeam\ltbeam.exe")
            Process.Start(startLtBeam)

        Catch ex As Exception
            ' Local error variable:
            Dim strError As String = String.Empty
            ' Error messages:
            strError = "Problème d'accés au logiciel LTBeam" + Environment.NewLine +
                       "Exception: " + Environment.NewLine +
                       ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Calculette Métal :  Module d'appel au logiciel LtBeam", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    'bouton d'aide 
    Private Sub BtnHlpNoDevers_Click(sender As Object, e As EventArgs)
        ' The help handlers differ only in the number they store in Aff.FichierAide, and each
        ' stores it before showing a new frmAide window.
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 2
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpNoDevers1_Click(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 6
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpMtExtremite_Click_1(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 1
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpMtExtremite1_Click(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 7
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpChargeTransDevers_Click(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 3
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpDeversMtQ_Click(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 4
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpLTBeam_Click(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 5
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpChargeTransPonct1_Click(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 8
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpChargeTransPonct2_Click(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 9
        Fenetre_aide.Show()
    End Sub
    Private Sub BtnHlpDeversMtQ1_Click(sender As Object, e As EventArgs)
        Dim Fenetre_aide = New frmAide
        Aff.FichierAide = 10
        Fenetre_aide.Show()
    End Sub

    '     SELECTION MODE DE CALCUL

    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click

        ' These locals are filled by Lecture through ByRef and then handed to Calcul_Poteau, which
        ' fills the result variables declared below.
        Dim Lcry, Lcrz, Lt, lc, Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, C1, C2, dy, dz As Double
        Dim q, Mz, Mcr, Zg, Kcy As Double
        Dim l_barre, My_Crit, Chi, Np_crit, Chi_maj_LT, Mrd_maj_LT, Sigma12, Sigma3 As Double
        Dim Type_Profil, MODE_Profil, fy, MODE_De, DiagMTz, Classe As Integer
        Try

            Dim message As String
            Dim verif As Boolean = True

            ' Lecture turns empty boxes into 0, so the checks below catch a length that is blank
            ' as well as one entered as 0.
            Lecture(Lcry, Lcrz, Lt, lc, Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, C1, C2, dy, dz, q, Mz, Mcr, Zg, fy, MODE_Profil, Type_Profil, MODE_De, DiagMTz, Kcy)
            ' Only the first missing length is reported, in the order Lt, Lcry, Lcrz, and nothing
            ' is calculated until all three are non-zero.
            If Lt = 0 Then
                message = "Longueur libre de torsion non renseigné"
                MessageBox.Show(message, "Calculette Métal :  Calcul poteau", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf Lcry = 0 Then
                message = "Longueur de flambement suivant YY non renseigné"
                MessageBox.Show(message, "Calculette Métal :  Calcul poteau", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf Lcrz = 0 Then
                message = "Longueur de flambement suivant ZZ non renseigné"
                MessageBox.Show(message, "Calculette Métal :  Calcul poteau", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else

                Dim Chi_ltmin As Double = 0.0    'facteur reduction pour flambement flexion suivant l'axe faible    
                Dim Chi_maj_LTmin As Double = 0.0  ' facteur chi_maj_LT_min
                Dim slender_LTMin As Double = 0.0    'élancement adimmensionnel de déversement suivant l'axe faible
                ' The three minimum-slenderness locals start at 0 and are passed on together with
                ' the inputs. Note_de_calcul is the name that BtnNoteCalcul_Click later uses to
                ' open the report.
                Calcul_Poteau(Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, MODE_Profil, Type_Profil, fy, Lcry, Lcrz, Lt, lc, MODE_De, DiagMTz, C1, C2, dy, dz, q, Mz, Mcr, Zg, verif, Classe, l_barre, My_Crit, Chi, Np_crit, Chi_maj_LT, Mrd_maj_LT, Sigma12, Sigma3, slender_LTMin, Chi_ltmin, Chi_maj_LTmin, Kcy, Note_de_calcul)


                ' Results are shown only if verif is still True after Calcul_Poteau. Otherwise the
                ' form stays on the current tab and shows nothing more.
                If verif = True Then
                    ' The smaller of My_Crit and Np_crit decides which axis the label names as the
                    ' one retained.
                    If My_Crit < Np_crit Then
                        lblFlambRetenu.Text = "Effort critique de flambement retenu dans le sens de l'axe faible (petite inertie) :"
                        ' Left = 379 - Width, so the label's right edge always lands at x = 379
                        ' whichever text it now holds.
                        lblFlambRetenu.Left = 196 - lblFlambRetenu.Width + 183

                    Else
                        lblFlambRetenu.Text = "Effort critique de flambement retenu dans le sens de l'axe fort (grande inertie) :"
                        lblFlambRetenu.Left = 196 - lblFlambRetenu.Width + 183
                    End If
                    ' Arguments bind by position. For example My_Crit fills the λredy parameter,
                    ' Sigma3 fills λT, slender_LTMin fills NbRd, and Chi_ltmin and Chi_maj_LTmin
                    ' fill Eq6_61 and Eq6_62.
                    Affichage_Resultat(Classe, l_barre, My_Crit, Chi, Np_crit, Chi_maj_LT, Sigma3, Sigma12, Mrd_maj_LT, slender_LTMin, Chi_ltmin, Chi_maj_LTmin, Ned)
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                    ' SelectTab is zero-based, so index 3 brings the fourth tab to the front.
                    TC1.SelectTab(3)

                End If
            End If

        Catch ex As Exception
            ' Local error variable:
            Dim strError As String = String.Empty
            ' Error messages:
            strError = "Calcul non exécuté" + Environment.NewLine +
                       "Exception: " + Environment.NewLine +
                       ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Calculette Métal :  Calcul poteau", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    '  ENREGISTRMENT DES DONNEES
    Private Sub BtnSauvegarde_Click(sender As Object, e As EventArgs) Handles BtnSauvegarde.Click

        Dim Lcry, Lcrz, Lt, lc, Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, C1, C2, dy, dz As Double
        Dim q, Mz, Mcr, Zg, Kcy As Double
        Dim Type_Profil, MODE_Profil, fy, MODE_De, DiagMTz As Integer
        Dim SauveguardeFenetre As New SaveFileDialog()
        Dim verif As Boolean = True
        Dim filename As String

        Try


            SauveguardeFenetre.Title = "Enregistrer le projet sous ..."
            ' Both file dialogs start in a data folder beside the current directory, i.e. the
            ' parent of the working directory plus \data.
            SauveguardeFenetre.InitialDirectory = Directory.GetParent(Directory.GetCurrentDirectory()).ToString + "\data"

            SauveguardeFenetre.Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
            SauveguardeFenetre.FilterIndex = 1
            SauveguardeFenetre.RestoreDirectory = True

            ' The dialog result is not tested. A cancelled dialog leaves FileName empty, and the
            ' check below then skips the save.
            SauveguardeFenetre.ShowDialog()

            If SauveguardeFenetre.FileName <> "" Then
                Lecture(Lcry, Lcrz, Lt, lc, Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, C1, C2, dy, dz, q, Mz, Mcr, Zg, fy, MODE_Profil, Type_Profil, MODE_De, DiagMTz, Kcy)
                If verif = False Then
                    Exit Sub
                End If
                filename = SauveguardeFenetre.FileName
                ' Values are read from the controls only after a file name is chosen, so the file
                ' holds what the form showed at that moment.
                Ecriture_fichier(filename, Lcry, Lcrz, Lt, lc, Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, C1, C2, dy, dz, q, Mz, Mcr, Zg, fy, MODE_Profil, Type_Profil, MODE_De, DiagMTz, Kcy)

            End If

        Catch ex As Exception
            ' Local error variable:
            Dim strError As String = String.Empty
            ' Error messages:
            strError = "Le fichier n'a pas pu être ouvert ou écrit." + Environment.NewLine +
                         "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                         "Exception: " + Environment.NewLine +
                         ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Module Sauvegarde", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one header line followed by five space-separated lines: profile (3 values), lengths
    ''' (4), top forces (5), bottom forces (4), then the bending and torsion data (11).
    ''' Lecture_chaine reads the same counts in the same order. Numbers go through VB string
    ''' concatenation, so they are written in the current culture's format, which CDbl in
    ''' Lecture_chaine also uses.
    ''' </summary>
    Private Sub Ecriture_fichier(filename As String, Lcry As Double, Lcrz As Double, Lt As Double, lc As Double, Ned As Double, MyEdh As Double, MzEdh As Double, MyEdb As Double, MzEdb As Double, VyEdh As Double, VzEdh As Double, VyEdb As Double, VzEdb As Double, C1 As Double, C2 As Double, dy As Double, dz As Double, q As Double, Mz As Double, Mcr As Double, Zg As Double, fy As Integer, Mod_Prof As Integer, type_prof As Integer, Deversement As Integer, DiagMtZ As Integer, Kcy As Double)
        Dim sw As StreamWriter = Nothing
        Try
            ' CreateText replaces any existing file of that name.
            sw = File.CreateText(filename)
            sw.WriteLine("Fichier de sauvegarde de données pour le calcul de poteau")
            ' The integer fields go first so the reader can restore the profile combo boxes before
            ' anything else.
            sw.WriteLine(Mod_Prof & " " & type_prof & " " & fy)
            sw.WriteLine(Lcry & " " & Lcrz & " " & Lt & " " & lc)
            sw.WriteLine(Ned & " " & MyEdh & " " & MzEdh & " " & VyEdh & " " & VzEdh)
            sw.WriteLine(MyEdb & " " & MzEdb & " " & VyEdb & " " & VzEdb)
            sw.WriteLine(Deversement & " " & C1 & " " & C2 & " " & dy & " " & dz & " " & q & " " & Mz & " " & Mcr & " " & Zg & " " & DiagMtZ & " " & Kcy)
            sw.Flush()

        Catch ex As Exception
            ' Local error variable:
            Dim strError As String = String.Empty
            ' Error messages:
            strError = "Le fichier n'a pas pu être ouvert ou écrit." + Environment.NewLine +
                         "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                         "Exception: " + Environment.NewLine +
                         ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Module d'écriture", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' Finally closes the writer even after the error box has been shown. Because errors
            ' are handled here, BtnSauvegarde_Click's own Catch never sees a write failure.
            If sw IsNot Nothing Then sw.Close()
        End Try

    End Sub
    ' ON OUVRE UN FICHIER 
    Private Sub BtnFichier_Click(sender As Object, e As EventArgs) Handles BtnFichier.Click
        Dim fic As String
        Dim verif As Boolean = True
        Dim Lcry, Lcrz, Lt, lc, Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, C1, C2, dy, dz As Double
        Dim q, Mz, Mcr, Zg, Kcy As Double
        Dim Type_Profil, MODE_Profil, fy, MODE_De, DiagMTz As Integer

        Try

            OpenFileDialog1.Title = "Ouvrir le projet"
            OpenFileDialog1.InitialDirectory = Directory.GetParent(Directory.GetCurrentDirectory()).ToString + "\data"
            OpenFileDialog1.Filter = "Fichiers textes (*.txt)|*.txt|Fichiers textes (*.rtf)|*.rtf|Tous les fichiers (*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.RestoreDirectory = True

            ' Any result other than OK, such as Cancel, leaves the form untouched.
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            If OpenFileDialog1.FileName <> "" Then
                fic = OpenFileDialog1.FileName
                ' Lecture_chaine reports its own errors and returns verif False. Its ByRef outputs
                ' may then be partly filled, so nothing is displayed.
                Lecture_chaine(fic, Lcry, Lcrz, Lt, lc, Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, C1, C2, dy, dz, q, Mz, Mcr, Zg, fy, MODE_Profil, Type_Profil, MODE_De, DiagMTz, Kcy, verif)
                If verif = False Then
                    Exit Sub
                End If

                ' Lecture_chaine and Affichage_Page1_2 take their values in different orders, so
                ' each one is passed by name-position matching its own declaration.
                Affichage_Page1_2(Lt, Lcry, Lcrz, lc, Ned, MyEdh, MzEdh, MyEdb, MzEdb, VyEdh, VzEdh, VyEdb, VzEdb, dy, MODE_De, C1, C2, Zg, q, Mcr, DiagMTz, Mz, dz, MODE_Profil, Type_Profil, fy, Kcy)

            End If

        Catch ex As Exception
            ' Local error variable:
            Dim strError As String = String.Empty
            ' Error messages:
            strError = "Le fichier n'a pas pu être ouvert ou lu." + Environment.NewLine +
                         "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                         "Exception: " + Environment.NewLine +
                         ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Module d'appel au module de lecture", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '///////////////////////////////////////////////////////////////////////////////////////////
    ' LECTURE DU FICHIER INPUT
    ' module de lecture de fichier nouvelle version 2017
    Private Sub Lecture_chaine(ByRef filename As String, ByRef Lcry As Double, ByRef Lcrz As Double, ByRef Lt As Double, ByRef lc As Double, ByRef Ned As Double, ByRef MyEdh As Double, ByRef MzEdh As Double, ByRef MyEdb As Double,
                               ByRef MzEdb As Double, ByRef VyEdh As Double, ByRef VzEdh As Double, ByRef VyEdb As Double, ByRef VzEdb As Double, ByRef C1 As Double, ByRef C2 As Double, ByRef dy As Double, ByRef dz As Double,
                               ByRef q As Double, ByRef Mz As Double, ByRef Mcr As Double, ByRef Zg As Double, ByRef fy As Integer, ByRef Mod_Prof As Integer, ByRef type_prof As Integer, ByRef Deversement As Integer, ByRef DiagMtZ As Integer, ByRef Kcy As Double, ByRef Verif As Boolean)
        ' Reads the six-line format written by Ecriture_fichier. After the header, each line must
        ' split into the expected count of fields, 3, 4, 5, 4 and 11, before any of its values is
        ' converted.
        Dim sr As StreamReader = Nothing
        Dim s As String
        ' Tokens are taken from word(1) upward. Index 0 is not read here, and 11 is the largest
        ' index used.
        Dim word(0 To 20) As String


        ' Verif is reset so that an earlier failure does not carry over. It turns False only
        ' through Lecture_Gen or the Catch below.
        Verif = True

        Try
            sr = File.OpenText(filename)
            s = sr.ReadLine()
            ' The first ReadLine discards the header line, which is never checked, so the second
            ' read gives the profile line.
            s = sr.ReadLine()
            ' Lecture_Gen fills word and sets Verif. An early Exit Sub from inside this Try still
            ' runs Finally, so the reader is closed.
            Lecture_Gen(s, word, Verif, 3, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + s, "EC3 - Module Poteau : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' CInt and CDbl throw on a token that is not a number, which lands in the Catch and
            ' sets Verif False.
            Mod_Prof = CInt(word(1))  '  mode profil 
            type_prof = CInt(word(2)) ' profil , creux ou poutre , soudé ou non 
            fy = CInt(word(3))    '  limite élastique 


            s = sr.ReadLine()
            Lecture_Gen(s, word, Verif, 4, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + s, "EC3 - Module Poteau : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Lcry = CDbl(word(1))  ' Longueur de flambement suivant YY
            Lcrz = CDbl(word(2))  ' Longueur de flambement suivant ZZ
            Lt = CDbl(word(3))  '   longueur (distance des appuis issus de l'analyse globale)
            lc = CDbl(word(4))  '   longueur critique

            s = sr.ReadLine()
            Lecture_Gen(s, word, Verif, 5, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + s, "EC3 - Module Poteau : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Ned = CDbl(word(1))  ' effort de compression en MN haut
            MyEdh = CDbl(word(2))  ' moment fléchissant suivant YY de calcul en haut
            MzEdh = CDbl(word(3))  ' moment fléchissant suivant ZZ de calcul en haut
            VyEdh = CDbl(word(4))  ' effort tranchant suivant YY de calcul en haut
            VzEdh = CDbl(word(5))  ' effort tranchant suivants ZZ de calcul en haut

            s = sr.ReadLine()
            Lecture_Gen(s, word, Verif, 4, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + s, "EC3 - Module Poteau : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            MyEdb = CDbl(word(1))  ' moment fléchissant suivant YY de calcul en bas
            MzEdb = CDbl(word(2))  ' moment fléchissant suivant ZZ de calcul en bas
            VyEdb = CDbl(word(3))  ' effort tranchant suivant YY de calcul en bas
            VzEdb = CDbl(word(4))  ' effort tranchant suivants ZZ de calcul  en bas

            s = sr.ReadLine()
            Lecture_Gen(s, word, Verif, 11, True)
            If Verif = False Then
                MessageBox.Show("Défaut de lecture sur la ligne " + s, "EC3 - Module Poteau : Fichier " + filename, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Deversement and DiagMtZ come back as the 0-4 codes that Lecture builds from the
            ' radio buttons, and Affichage_Page1_2 maps them back to the same buttons.
            Deversement = CInt(word(1))
            C1 = CDbl(word(2))
            C2 = CDbl(word(3))
            dy = CDbl(word(4))
            dz = CDbl(word(5))
            q = CDbl(word(6))
            Mz = CDbl(word(7))
            Mcr = CDbl(word(8))
            Zg = CDbl(word(9))
            DiagMtZ = CInt(word(10))
            Kcy = CDbl(word(11))

        Catch ex As Exception
            ' Local error variable:
            Dim strError As String = String.Empty
            ' Error messages:
            strError = "Le fichier n'a pas pu être ouvert ou lu." + Environment.NewLine +
                       "Vérifiez le nom du fichier, le chemin d'accès et la permission de lire ou d'écrire dans le répertoire indiqué." + Environment.NewLine +
                       "Exception: " + Environment.NewLine +
                       ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Module d'appel au module lecture_chaine", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' The caller tests Verif, so setting it here keeps a half-read file from being
            ' displayed.
            Verif = False
        Finally
            If sr IsNot Nothing Then sr.Close()
        End Try


    End Sub

    'Note de calcul 
    Private Sub BtnNoteCalcul_Click(sender As Object, e As EventArgs) Handles BtnNoteCalcul.Click
        Dim Afficher As New Editeur.frmEdit

        ' The report path is Aff.msgResult, a backslash, and the Note_de_calcul name that
        ' Calcul_Poteau was given.
        Afficher.Affichage_frmEdit(Aff.msgResult + "\" + Note_de_calcul)
    End Sub

    ' test qsi  valeur est numérique
    Private Function IsNumeric(ByVal Expression As Object) As Boolean
        ' This private function hides the VB IsNumeric inside this form. It parses with
        ' invariant-culture rules and NumberStyles.Any, so signs, exponents, surrounding spaces
        ' and thousands separators are accepted. Nothing or an empty string gives False.
        Dim isNum As Boolean

        Dim retNum As Double

        isNum = Double.TryParse(Convert.ToString(Expression), System.Globalization.NumberStyles.Any, System.Globalization.NumberFormatInfo.InvariantInfo, retNum)
        Return isNum
    End Function

    ' bouton d'aide pour l'affciahge du guide utilisateur :
    Private Sub BtnAide_Click(sender As Object, e As EventArgs) Handles BtnAide.Click
        ' GUIDE EN LIGNE 
        Dim pathNotice As String = String.Empty

        Try
            ' Lecteur pdf par défaut (pour etre récupéré dynamiquement)
            pathNotice = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\.pdf\OpenWithList", "C", "")

            ' The value read from the registry only decides whether to go on. If the key or value
            ' is absent, the notice is not opened.
            If pathNotice Is Nothing Then
                MessageBox.Show("Impossible d'accèder au lecteur pdf par défaut!" &
                                    System.Environment.NewLine &
                                    "Affichage de la notice du logiciel annulé.",
                                    "Calculette Métal - Lecteur pdf par défaut",
                                    System.Windows.Forms.MessageBoxButtons.OK,
                                    System.Windows.Forms.MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim pathDossier As String = My.Application.Info.DirectoryPath
            Dim startInfo As New ProcessStartInfo(pathNotice)
            startInfo.WindowStyle = ProcessWindowStyle.Normal

            ' Démarrage du fichier avec le lecteur pdf par défaut:
            startInfo.Arguments = pathDossier + "\Calculette_Metal_Notice.pdf"
            ' The notice is expected as Calculette_Metal_Notice.pdf in the application's own
            ' folder, not in the working directory.
            Process.Start(startInfo.Arguments)


        Catch ex As Exception
            Dim strError As String = String.Empty

            strError = "Impossible d'afficher le manuel d'utilisation" + Environment.NewLine +
                           "Exception: " + Environment.NewLine +
                           ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(strError, "Calculette Métal : appel à la notice", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub BtnQuitter_Click(sender As Object, e As EventArgs) Handles BtnQuitter.Click
        Me.Close()
    End Sub

    '  LECTURE DES DONNEES DE LA FENETRE
    ''' <summary>
    ''' Inverse d'Affichage_Page1_2 : lit la fenêtre. Une case vide ou non numérique vaut 0 ;
    ''' Mod_Prof = index de CBMod + 1, Deversement et DiagMtZ = 0 à 4 suivant le bouton coché.
    ''' </summary>
    Private Sub Lecture(ByRef Lcry As Double, ByRef Lcrz As Double, ByRef Lt As Double, ByRef lc As Double, ByRef Ned As Double, ByRef MyEdh As Double, ByRef MzEdh As Double, ByRef MyEdb As Double, ByRef MzEdb As Double, ByRef VyEdh As Double, ByRef VzEdh As Double, ByRef VyEdb As Double, ByRef VzEdb As Double, ByRef C1 As Double, ByRef C2 As Double, ByRef dy As Double, ByRef dz As Double, ByRef q As Double, ByRef Mz As Double, ByRef Mcr As Double, ByRef Zg As Double, ByRef fy As Integer, ByRef Mod_Prof As Integer, ByRef type_prof As Integer, ByRef Deversement As Integer, ByRef DiagMtZ As Integer, ByRef Kcy As Double)

        ' profilé et acier
        Mod_Prof = CBMod.SelectedIndex + 1
        ' A dimension box whose text does not parse gives type_prof 0. A steel grade with no
        ' selection gives fy 0 instead of an index error on Nuances.
        If IsNumeric(CBDim.Text) Then type_prof = CInt(CBDim.Text) Else type_prof = 0
        If CBacier.SelectedIndex >= 0 Then fy = Nuances(CBacier.SelectedIndex) Else fy = 0

        ' longueurs (m)
        Lt = Valeur(TextLt)
        ' Lengths are read in the same order they are checked in BtnCalcul_Click, with Lt first.
        Lcry = Valeur(TextLcry)
        Lcrz = Valeur(TextLcrz)
        lc = Valeur(TextLc)

        ' efforts en tête et en pied de poteau (kN, kN.m), flèche locale (cm)
        Ned = Valeur(TextNed)
        ' Top and bottom forces are read separately, matching the two force lines of the saved
        ' file.
        MyEdh = Valeur(TextMyEdh)
        MzEdh = Valeur(TextMzEdh)
        VyEdh = Valeur(txtVdyH)
        VzEdh = Valeur(txtVdzH)
        MyEdb = Valeur(TextMyEdb)
        MzEdb = Valeur(TextMzEdb)
        VyEdb = Valeur(txtVdyB)
        VzEdb = Valeur(txtVdzB)
        dy = Valeur(Textdy)

        ' déversement - allure du moment suivant Y
        Deversement = 0
        ' The Ifs run in order and a later one overwrites an earlier one. With RbtnNodevers
        ' checked none matches, and the code stays 0.
        If RbtnMoment.Checked Then Deversement = 1
        If RbtnTransver.Checked Then Deversement = 2
        If RbtnMomentCharge.Checked Then Deversement = 3
        If RbtnAutreCharge.Checked Then Deversement = 4
        C1 = Valeur(TextC1y)
        C2 = Valeur(TextC2y)
        q = Valeur(Textqy)
        Mcr = Valeur(TextMcry)
        ' Zg and Kcy each have two boxes. Case 2 reads TextZg1y and txtKcy2, and every other case
        ' reads TextZg2y and txtKcy4. These are open only in cases 3 and 4 respectively, so
        ' elsewhere they are empty and give 0.
        If Deversement = 2 Then Zg = Valeur(TextZg1y) Else Zg = Valeur(TextZg2y)
        If Deversement = 2 Then Kcy = Valeur(txtKcy2) Else Kcy = Valeur(txtKcy4)

        ' allure du moment suivant Z
        DiagMtZ = 0
        ' The Z-axis shape uses the same 0-4 coding, with RbtnNoInterZ as 0.
        If RbtnMomentZ.Checked Then DiagMtZ = 1
        If RbtnQzPonctuel.Checked Then DiagMtZ = 2
        If RbtnQzRepartie.Checked Then DiagMtZ = 3
        If RbtnMzQrepartie.Checked Then DiagMtZ = 4
        Mz = Valeur(TextMz)
        dz = Valeur(Textdz)
    End Sub

    ' valeur d'une case de saisie, 0 si elle est vide
    Private Function Valeur(ByVal Case_Saisie As TextBox) As Double
        ' Used for every numeric box: for example " 12.5" gives 12.5, while "" or "abc" gives 0
        ' instead of an exception.
        If IsNumeric(Case_Saisie.Text) Then Return CDbl(Case_Saisie.Text)
        Return 0
    End Function

    '  AFFICHAGE DES RESULTATS
    Private Sub Affichage_Resultat(ByVal Classe As Integer, ByVal NcRd As Double, ByVal λredy As Double, ByVal Ncry As Double, ByVal λredz As Double, ByVal Ncrz As Double, ByVal λT As Double, ByVal NcrT As Double, ByVal NcrTF As Double, ByVal NbRd As Double, ByVal Eq6_61 As Double, ByVal Eq6_62 As Double, ByVal Ned As Double)
        ' Quantities are shown rounded to whole numbers, and slenderness values to two decimals.
        lblClasse.Text = "Profilé de classe " & Classe.ToString
        lblNcrd.Text = NcRd.ToString("0")
        lblredy.Text = λredy.ToString("0.00")
        lblncry.Text = Ncry.ToString("0")
        lblredz.Text = λredz.ToString("0.00")
        lblncrz.Text = Ncrz.ToString("0")
        lblredT.Text = λT.ToString("0.00")
        lblncrt.Text = NcrT.ToString("0")
        ' élancement réduit de flexion-torsion, non rendu par Calcul_Poteau
        lblredTF.Text = Math.Sqrt(NcRd / NcrTF).ToString("0.00")
        ' The flexural-torsional slenderness set just above is sqrt(NcRd / NcrTF). For example
        ' NcRd 1000 and NcrTF 2500 give sqrt(0.4) = 0.63. Being Double arithmetic, an NcrTF of 0
        ' gives infinity instead of an exception.
        lblNcrTF.Text = NcrTF.ToString("0")
        lblnbrd.Text = NbRd.ToString("0")

        ' A resistance exactly equal to Ned falls to the red branch, since only a strictly greater
        ' NbRd counts as passing.
        If NbRd > Ned Then
            lblNed.Text = "> Ned valeur de l'effort de compression "
            lblNed.BackColor = Color.LawnGreen
        Else
            lblNed.Text = "< Ned valeur de l'effort de compression "
            lblNed.BackColor = Color.OrangeRed
        End If

        ' compression simple : pas d'équations 6.61 et 6.62
        Dim Flexion As Boolean = Not (Eq6_61 = 0 And Eq6_62 = 0)
        ' The equation labels are hidden only when both results are exactly 0. They are still
        ' filled below so that their text is current when shown.
        lblPoteauEquation.Visible = Flexion
        lblEq661.Visible = Flexion
        Label63.Visible = Flexion
        lblResult661.Visible = Flexion
        lblResult662.Visible = Flexion
        Affichage_Equation(lblResult661, "6.61", Eq6_61)
        Affichage_Equation(lblResult662, "6.62", Eq6_62)

        ' The warning is shown as soon as any one check fails: Ned reaching NcRd or NbRd, or
        ' either equation above 1.
        lblValidationPoteau.Visible = (Ned >= NcRd Or Ned >= NbRd Or Eq6_61 > 1 Or Eq6_62 > 1)
    End Sub

    Private Sub Affichage_Equation(ByVal Etiquette As Label, ByVal Equation As String, ByVal Valeur As Double)
        ' The comparison uses the unrounded value, so 1.004 is shown as 1.00 yet marked red, while
        ' exactly 1 passes.
        If Valeur <= 1 Then
            Etiquette.Text = "L'équation " & Equation & " est égal à " & Valeur.ToString("0.00") & " <1 : equation " & Equation & " OK "
            Etiquette.BackColor = Color.LawnGreen
        Else
            Etiquette.Text = "L'équation " & Equation & " est égal à " & Valeur.ToString("0.00") & " >1 : equation " & Equation & " NON VERIFIEE"
            Etiquette.BackColor = Color.OrangeRed
        End If
    End Sub

    '  AFFICHAGE DES DONNEES LUES DANS UN FICHIER
    ''' <summary>
    ''' Inverse de Lecture : CBMod d'abord (son gestionnaire remplit CBDim), puis CBDim, l'acier, les
    ''' boutons (leurs gestionnaires ouvrent les cases) et enfin les cases.
    ''' </summary>
    Private Sub Affichage_Page1_2(ByVal Lt As Double, ByVal Lcry As Double, ByVal Lcrz As Double, ByVal lc As Double, ByVal Ned As Double, ByVal MyEdh As Double, ByVal MzEdh As Double, ByVal MyEdb As Double, ByVal MzEdb As Double, ByVal VyEdh As Double, ByVal VzEdh As Double, ByVal VyEdb As Double, ByVal VzEdb As Double, ByVal dy As Double, ByVal Deversement As Integer, ByVal C1 As Double, ByVal C2 As Double, ByVal Zg As Double, ByVal q As Double, ByVal Mcr As Double, ByVal DiagMtZ As Integer, ByVal Mz As Double, ByVal dz As Double, ByVal Mod_Prof As Integer, ByVal type_prof As Integer, ByVal fy As Integer, ByVal Kcy As Double)

        ' The order matters. Setting CBMod fires its handler, which refills CBDim before the size
        ' is written. The radio buttons fire handlers that open and empty boxes, so the text boxes
        ' are filled last or they would be wiped. A Mod_Prof of 0 clears the selection, and one
        ' beyond the list throws, which BtnFichier_Click's Catch reports.
        CBMod.SelectedIndex = Mod_Prof - 1
        CBDim.Text = type_prof.ToString
        ' IndexOf returns -1 for a grade not in Nuances, which clears the selection, so Lecture
        ' later reads fy as 0.
        CBacier.SelectedIndex = Array.IndexOf(Nuances, fy)

        ' A code outside 0-4 leaves the buttons as they were. If the matching button is already
        ' checked, no CheckedChanged event fires, and its boxes stay as they are.
        Select Case Deversement
            Case 0 : RbtnNodevers.Checked = True
            Case 1 : RbtnMoment.Checked = True
            Case 2 : RbtnTransver.Checked = True
            Case 3 : RbtnMomentCharge.Checked = True
            Case 4 : RbtnAutreCharge.Checked = True
        End Select
        Select Case DiagMtZ
            Case 0 : RbtnNoInterZ.Checked = True
            Case 1 : RbtnMomentZ.Checked = True
            Case 2 : RbtnQzPonctuel.Checked = True
            Case 3 : RbtnQzRepartie.Checked = True
            Case 4 : RbtnMzQrepartie.Checked = True
        End Select

        ' These boxes are always open, so they are filled whatever the buttons are.
        TextLt.Text = Lt.ToString
        TextLcry.Text = Lcry.ToString
        TextLcrz.Text = Lcrz.ToString
        TextLc.Text = lc.ToString
        TextNed.Text = Ned.ToString
        TextMyEdh.Text = MyEdh.ToString
        TextMzEdh.Text = MzEdh.ToString
        txtVdyH.Text = VyEdh.ToString
        txtVdzH.Text = VzEdh.ToString
        TextMyEdb.Text = MyEdb.ToString
        TextMzEdb.Text = MzEdb.ToString
        txtVdyB.Text = VyEdb.ToString
        txtVdzB.Text = VzEdb.ToString

        ' seules les cases ouvertes par le bouton coché reçoivent une valeur
        Select Case Deversement
            ' Case 3 puts Zg in TextZg2y and case 2 puts it in TextZg1y, mirroring where Lecture
            ' reads it. For example, a saved case-3 file restores q, Zg and dy, while its C1, C2,
            ' Mcr and Kcy, saved as 0, are not shown.
            Case 2
                TextC1y.Text = C1.ToString
                TextC2y.Text = C2.ToString
                TextZg1y.Text = Zg.ToString
                txtKcy2.Text = Kcy.ToString
            Case 3
                Textqy.Text = q.ToString
                TextZg2y.Text = Zg.ToString
                Textdy.Text = dy.ToString
            Case 4
                TextMcry.Text = Mcr.ToString
                txtKcy4.Text = Kcy.ToString
                Textdy.Text = dy.ToString
        End Select
        ' TextMz and Textdz were just opened by RbtnMomentQrepartieZ_CheckedChanged when
        ' RbtnMzQrepartie was checked above.
        If DiagMtZ = 4 Then
            TextMz.Text = Mz.ToString
            Textdz.Text = dz.ToString
        End If
    End Sub

    ''' <summary>
    ''' Allure du moment suivant Y : chaque cas n'ouvre que ses cases (C1, C2, Zg, Kc pour les charges
    ''' transversales types ; q et Zg pour la charge répartie ; Mcr et Kc pour les autres charges ;
    ''' la flèche dy pour les deux derniers). Les cases refermées sont vidées, comme suivant Z.
    ''' </summary>
    Private Sub RbtnDeversementY_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnNodevers.CheckedChanged, RbtnMoment.CheckedChanged, RbtnTransver.CheckedChanged, RbtnMomentCharge.CheckedChanged, RbtnAutreCharge.CheckedChanged
        ' One handler serves all five buttons and recomputes every box from the current states, so
        ' the two events raised by one click (one uncheck, one check) end in the same result. For
        ' example, choosing RbtnAutreCharge opens TextMcry, txtKcy4 and Textdy, and empties the
        ' C1, C2, Zg, Kc and q boxes.
        Activation_Cases({TextC1y, TextC2y, TextZg1y, txtKcy2}, RbtnTransver.Checked)
        Activation_Cases({Textqy, TextZg2y}, RbtnMomentCharge.Checked)
        Activation_Cases({TextMcry, txtKcy4}, RbtnAutreCharge.Checked)
        ' Textdy is shared by cases 3 and 4, so it stays open when switching between them.
        Activation_Cases({Textdy}, RbtnMomentCharge.Checked Or RbtnAutreCharge.Checked)
    End Sub

    Private Sub Activation_Cases(ByVal Cases() As TextBox, ByVal Actif As Boolean)
        For Each Case_Saisie As TextBox In Cases
            ' A box is emptied before it is disabled, so Lecture reads 0 from it and a stale value
            ' cannot reach the file or the calculation.
            If Not Actif Then Case_Saisie.Text = ""
            Case_Saisie.Enabled = Actif
        Next
    End Sub

    ''' <summary>
    ''' Le modèle choisi (IPN, IPE, HEA, HEB) remplit la liste des tailles de la série.
    ''' </summary>
    Private Sub CBMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMod.SelectedIndexChanged
        ' The same +1 offset as in Lecture links the combo index to Mod_Prof, so Liste_Dimensions
        ' gets the value that is saved.
        Liste_Dimensions(CBMod.SelectedIndex + 1, CBDim)
    End Sub

#Region "Evènements masques de saisie"
    ' Enter et Click sélectionnent tout le texte : la frappe remplace la valeur
    Private Sub TextSaisie_Enter(sender As Object, e As System.EventArgs) Handles TextLc.Enter, TextLc.Click, TextLcry.Enter, TextLcry.Click, TextLcrz.Enter, TextLcrz.Click, TextLt.Enter, TextLt.Click,
            TextMyEdb.Enter, TextMyEdb.Click, TextMyEdh.Enter, TextMyEdh.Click, TextMzEdb.Enter, TextMzEdb.Click, TextMzEdh.Enter, TextMzEdh.Click, TextNed.Enter, TextNed.Click, Textdy.Enter, Textdy.Click
        ' Because Click also selects everything, each click in one of these boxes reselects the
        ' whole value instead of placing the caret.
        Dim Case_Saisie As TextBox = CType(sender, TextBox)
        Case_Saisie.SelectionStart = 0
        Case_Saisie.SelectionLength = Case_Saisie.Text.Length
    End Sub

    ' longueurs, effort normal et flèche : valeurs positives
    Private Sub TextPositif_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextLc.KeyPress, TextLcry.KeyPress, TextLcrz.KeyPress, TextLt.KeyPress, TextNed.KeyPress, Textdy.KeyPress
        ' Every box listed here shares this filter call. It differs from TextMoment_KeyPress only
        ' in the first flag.
        Call Gestion_Keypress(e, CType(sender, TextBox), True, False)
    End Sub

    ' moments : le signe donne l'allure du diagramme (ψ)
    Private Sub TextMoment_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextMyEdb.KeyPress, TextMyEdh.KeyPress, TextMzEdb.KeyPress, TextMzEdh.KeyPress
        ' Moment boxes pass False for both flags, unlike the length, force and deflection boxes
        ' above.
        Call Gestion_Keypress(e, CType(sender, TextBox), False, False)
    End Sub
#End Region
End Class
