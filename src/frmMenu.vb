' Prepares the program's working folders, settings and steel section files when the main menu
' loads, then opens each calculation window from its own button. At load, the decimal separator is
' forced to a dot first. The Data and Note_de_calcul folders are then created, and the Aide and
' Matiere folders are unpacked from their zip archives if absent. The ini settings file is read or
' created, and the section file paths are stored and checked. Closing asks for confirmation, and
' the help button opens the PDF manual.
Imports System.IO
Imports Microsoft.Win32
Imports System.IO.Compression

Public Class frmMenu
    ''' <summary>
    ''' Public so other windows can read it; every assignment in this class sets it to 1, just
    ''' before some of the child windows are shown, and nothing here resets it.
    ''' </summary>
    Public Affichage As Integer
    Private Sub frmMenu_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The Yes button is the default, so pressing Enter on the prompt lets the application
        ' close.
        Dim reponse As Integer = MessageBox.Show("Voulez-vous quitter l'application ?", "Calculette Métal", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        If reponse = DialogResult.Yes Then
            e.Cancel = False
        Else
            ' Answering No cancels the close and leaves the menu open.
            e.Cancel = True
        End If
    End Sub
    Private Sub frmMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim message As String = String.Empty
        Dim fichier_cfg As String = String.Empty
        ' Reused as a status flag, first for the settings file and later as "all section files
        ' found"; it starts True so that only a failure turns it False.
        Dim justcreated As Boolean = True
        ' Runs before the settings file is read, so that any number parsing done afterwards
        ' expects a dot, e.g. "2.5" rather than "2,5".
        ForceDot()
        Try
            '----------------------Répertoires de sauvegarde----------------------------------------------------------------------------
            'Répertoire Data
            If Not My.Computer.FileSystem.DirectoryExists(Directory.GetCurrentDirectory().ToString + "\Data") Then
                ' All folders are built from the current working directory, not the executable's
                ' folder, so starting the program from another directory creates them there.
                My.Computer.FileSystem.CreateDirectory(Directory.GetCurrentDirectory().ToString + "\Data")
            End If
            'Répertoire Note_de_calcul
            If Not My.Computer.FileSystem.DirectoryExists(Directory.GetCurrentDirectory().ToString + "\Note_de_calcul") Then
                My.Computer.FileSystem.CreateDirectory(Directory.GetCurrentDirectory().ToString + "\Note_de_calcul")
            End If
            '-------------------------Répertoires de lecture-----------------------------------------------------------------------------
            'Répertoire Aide
            If Not My.Computer.FileSystem.DirectoryExists(Directory.GetCurrentDirectory().ToString + "\Aide") Then
                ' ExtractToDirectory throws if Aide.zip is missing or unreadable; the error is
                ' shown and loading goes on without help files.
                Try
                    Dim ArchivePath As String = Directory.GetCurrentDirectory().ToString + "\Aide.zip"
                    ' The folder is created just before extraction, so an empty Aide folder
                    ' remains if the archive fails, and the next start will not try again because
                    ' the folder exists.
                    My.Computer.FileSystem.CreateDirectory(Directory.GetCurrentDirectory().ToString + "\Aide")
                    Dim ExtractPath As String = Directory.GetCurrentDirectory().ToString + "\Aide"
                    ZipFile.ExtractToDirectory(ArchivePath, ExtractPath)
                Catch ex As Exception
                    MessageBox.Show("Problème de décompression du fichier Aide.zip" & System.Environment.NewLine &
                            "Exception: " & ex.Message, "Calculette Métal - Menu général : module chargement", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If
            '-----------------------------Lecture du fichier config----------------------------------------------------------------------------
            fichier_cfg = Directory.GetCurrentDirectory().ToString + "\cfg_Calculette_Metal.ini"
            ' A missing ini file is replaced by the default settings, which are then written out
            ' as a new file.
            If Not File.Exists(fichier_cfg) Then
                Initialisation()
                Ecriture_fichier_Cfg_ini(fichier_cfg, justcreated)
            Else
                Try
                    ' The flag is tested right after the read; a False value there means the
                    ' defaults from Initialisation are loaded instead, with a notice.
                    Lecture_fichier_Ini(fichier_cfg, justcreated)
                    If Not justcreated Then
                        Initialisation()
                        MessageBox.Show("Appel à la configuration par défaut", "Calculette Métal - Menu général : module chargement", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    ' Any exception while reading also falls back to the defaults, so the menu
                    ' always ends this block with some configuration loaded.
                    MessageBox.Show("Erreur lors du chargement du logiciel:" & Environment.NewLine &
                            "Exception: " & ex.Message & Environment.NewLine & ex.StackTrace, "Calculette Métal - Menu général : module chargement", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Initialisation()
                    MessageBox.Show("Appel à la configuration par défaut", "Calculette Métal - Menu général : module chargement", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
            '----------------------------Fichier matiere------------------------------------------------------------------------------------
            'Répertoire matiere
            If Not My.Computer.FileSystem.DirectoryExists(Directory.GetCurrentDirectory().ToString + "\Matiere") Then
                ' Same unpack pattern as for Aide, applied to the section data archive
                ' Matiere.zip.
                Try
                    Dim ArchivePath As String = Directory.GetCurrentDirectory().ToString + "\Matiere.zip"
                    My.Computer.FileSystem.CreateDirectory(Directory.GetCurrentDirectory().ToString + "\Matiere")
                    Dim ExtractPath As String = Directory.GetCurrentDirectory().ToString + "\Matiere"
                    ZipFile.ExtractToDirectory(ArchivePath, ExtractPath)
                Catch ex As Exception
                    MessageBox.Show("Problème de décompression du fichier Matiere.zip" & System.Environment.NewLine &
                            "Exception: " & ex.Message, "Calculette Métal - Menu général : module chargement", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
                ' Makes sure the Matiere folder exists even when extraction failed; the call has
                ' no effect when the folder is already there.
                My.Computer.FileSystem.CreateDirectory(Directory.GetCurrentDirectory().ToString + "\Matiere")
            End If
            ' Reset so the five checks below can each clear it; the warning appears if one or more
            ' files are missing, and it lists every missing path.
            justcreated = True
            message = "Vérification de la présence des fichiers de chaque type de profilés" & System.Environment.NewLine
            ' The path is kept in Fichier_IPE even when the file is absent, so the stored path is
            ' set for all five section types regardless of the check result.
            Fichier_IPE = Directory.GetCurrentDirectory().ToString + "\Matiere\IPE.txt"
            If Not File.Exists(Fichier_IPE) Then
                message = message & "Impossible d'accèder au fichier " & Fichier_IPE & System.Environment.NewLine
                justcreated = False
            End If
            Fichier_HE_HL = Directory.GetCurrentDirectory().ToString + "\Matiere\HE_HL.txt"
            If Not File.Exists(Fichier_HE_HL) Then
                message = message & "Impossible d'accèder au fichier " & Fichier_HE_HL & System.Environment.NewLine
                justcreated = False
            End If
            Fichier_IPN = Directory.GetCurrentDirectory().ToString + "\Matiere\IPN.txt"
            If Not File.Exists(Fichier_IPN) Then
                message = message & "Impossible d'accèder au fichier " & Fichier_IPN & System.Environment.NewLine
                justcreated = False
            End If
            Fichier_Rail = Directory.GetCurrentDirectory().ToString + "\Matiere\Rail.txt"
            If Not File.Exists(Fichier_Rail) Then
                message = message & "Impossible d'accèder au fichier " & Fichier_Rail & System.Environment.NewLine
                justcreated = False
            End If
            Fichier_CAE = Directory.GetCurrentDirectory().ToString + "\Matiere\Corniere_L_egale.txt"
            If Not File.Exists(Fichier_CAE) Then
                message = message & "Impossible d'accèder au fichier " & Fichier_CAE & System.Environment.NewLine
                justcreated = False
            End If
            ' Missing files only raise a warning; loading is not stopped.
            If Not justcreated Then
                message = message & "Vérifiez dans le fichier Matiere.zip la présence de tous les fichiers."
                MessageBox.Show(message, "Calculette Métal - Menu général : module chargement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            ' Catches any failure not handled above, such as an unwritable working directory, and
            ' shows it with its stack trace.
            MessageBox.Show("Erreur: " & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace, "Calculette Métal - menu général : module chargement", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Only the decimal separator is changed; the rest of the user's culture, such as date formats,
    ''' is kept.
    ''' </summary>
    Private Sub ForceDot()
        Dim ModifiedSeparator As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator

        If Not ModifiedSeparator = "." Then
            ' The current culture object can be read-only, so a clone is edited and then installed
            ' as the application culture.
            Dim NewCulture As System.Globalization.CultureInfo = CType(Application.CurrentCulture.Clone, System.Globalization.CultureInfo)
            NewCulture.NumberFormat.NumberDecimalSeparator = "."
            Application.CurrentCulture = NewCulture
        End If
    End Sub
    '----------------------Clique bouton Calcul de chargement d'une poutre métallique-------------------
    Private Sub BtnPoutre_Click(sender As Object, e As EventArgs) Handles BtnPoutre.Click
        ' The form is shown modeless, so several calculation windows can be open at once.
        Dim form As New frmPoutre
        form.Show()
        ' Clearing the local variable does not close the window; an open form stays alive while it
        ' is displayed.
        form = Nothing
    End Sub
    '----------------------Clique bouton Calcul d'une pannes---------------------------------------------------
    Private Sub BtnPanne_Click(sender As Object, e As EventArgs) Handles BtnPanne.Click
        Dim form As New frmPanne
        form.Show()
        form = Nothing
    End Sub
    '-----------------------Clique bouton Calcul de S efficace de la tôle trapézoidale-------------------
    Private Sub BtnS_Click(sender As Object, e As EventArgs) Handles BtnS.Click
        Dim form As New frmS_tole
        ' Set before Show so that the new window can find the value when it loads.
        Affichage = 1
        form.Show()
        form = Nothing
    End Sub
    '------------------------Clique bouton Calcul de charge de pointe du poteau--------------------------
    Private Sub BtnPoteau_Click(sender As Object, e As EventArgs) Handles BtnPoteau.Click
        Dim form As New frmPoteau
        form.Show()
        form = Nothing
    End Sub
    '------------------------Clique bouton Calcul de caractéristiques statiques de PRS--------------------------
    Private Sub BtnPRS_Click(sender As Object, e As EventArgs) Handles BtnPRS.Click
        Dim form As New frmCarProfil
        form.Show()
        form = Nothing
    End Sub
    '------------------------Clique bouton Classification de profils en comp , compr ou flexion----
    Private Sub BtnClassification_Click(sender As Object, e As EventArgs) Handles BtnClassification.Click
        Dim form As New frmClassification
        form.Show()
        form = Nothing
    End Sub
    '------------------------------Clique bouton Affichage pied de poteau articulé--------------------------------------
    Private Sub BtnPiedArti_Click(sender As Object, e As EventArgs) Handles BtnPiedArti.Click
        Dim form As New frmPiedArti
        Affichage = 1
        form.Show()
        form = Nothing
    End Sub
    '------------------------------Clique bouton Affichage pied de poteau encastré--------------------------------------
    Private Sub BtnPiedEnc_Click(sender As Object, e As EventArgs) Handles BtnPiedEnc.Click
        Dim form As New frmPiedEnc
        Affichage = 1
        form.Show()
        form = Nothing
    End Sub
    '------------------------------Clique bouton Assemblage poteau/poutre--------------------------------------
    Private Sub BtnAssembPP_Click(sender As Object, e As EventArgs) Handles BtnAssembPotPou.Click
        Dim form As New frmAssembPP
        Affichage = 1
        form.Show()
        form = Nothing
    End Sub
    '------------------------------Clique bouton Assemblage poutre/poutre--------------------------------------
    Private Sub BtnAssembPouPou_Click(sender As Object, e As EventArgs) Handles BtnAssembPouPou.Click
        Dim form As New frmAssembPoPo
        Affichage = 1
        form.Show()
        form = Nothing
    End Sub
    '------------------------------------Clique bouton détermination effort pont roulant-------------------------------
    Private Sub BtnEffPR_Click(sender As Object, e As EventArgs) Handles BtnEffPR.Click
        Dim form As New frmEffPR
        Affichage = 1
        form.Show()
        form = Nothing
    End Sub
    '------------------------------------Clique bouton Chemin de roulement--------------------------------------------
    Private Sub BtnCheminRoulement_Click(sender As Object, e As EventArgs) Handles BtnCheminRoulement.Click
        Dim form As New frmChRoulement
        Affichage = 1
        form.Show()
        form = Nothing
    End Sub
    '------------------------------------Clique bouton A propos-------------------------------------------------------
    Private Sub BtnApropos1_Click(sender As Object, e As EventArgs) Handles BtnApropos.Click
        Dim form As New frmSplash
        form.Show()
        form = Nothing
    End Sub
    '------------------------------------Clique bouton Configuration--------------------------------------------------
    Private Sub BtnConfig_Click(sender As Object, e As EventArgs) Handles BtnConfig.Click
        Dim form As New frmConfig
        Affichage = 1
        form.Show()
        form = Nothing
    End Sub
    ''' <summary>
    ''' The PDF manual is looked for in the executable's folder, unlike the data folders, which are
    ''' based on the working directory.
    ''' </summary>
    Private Sub BtnAide_Click(sender As Object, e As EventArgs) Handles BtnAide.Click
        Dim CheminLecteur As String = String.Empty
        Try
            '------------------------------------Recherche du lecteur de fichier pdf par défaut-------------------------
            CheminLecteur = CType(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\.pdf\OpenWithList", "C", ""), String)
            ' Only the Nothing case stops here; an empty string passes on to the launch below.
            If CheminLecteur Is Nothing Then
                MessageBox.Show("Impossible d'accèder au lecteur pdf par défaut!" + System.Environment.NewLine +
                                "Affichage document Classes d'exposition CERIB FIB annulé.", "Calculette Métal - Lecteur pdf par défaut", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            Dim pathAide As String = My.Application.Info.DirectoryPath
            Dim psi As New System.Diagnostics.ProcessStartInfo(CheminLecteur)
            psi.WindowStyle = ProcessWindowStyle.Normal
            psi.Arguments = IO.Path.Combine(pathAide, "Calculette_Metal_Notice.pdf")
            ' Process.Start receives the manual's full path, so Windows opens the PDF with
            ' whatever program is associated with it; a missing file or association throws into
            ' the Catch below.
            Process.Start(psi.Arguments)
        Catch ex As Exception
            Dim message As String = String.Empty
            message = "Impossible d'afficher le manuel d'utilisation" & System.Environment.NewLine &
                "Exception: ": message = message & System.Environment.NewLine & ex.Message & System.Environment.NewLine & ex.StackTrace
            MessageBox.Show(message, "Calculette Métal : appel à la notice", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F1 opens the beam calculation and F2 the purlin calculation, by
    ''' simulating a click on the matching button.
    ''' </summary>
    Private Sub frmMenu_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            BtnPoutre.PerformClick()
        End If
        If e.KeyCode = Keys.F2 Then
            BtnPanne.PerformClick()
        End If
    End Sub
End Class
