Imports Microsoft.Win32             'Manipulation de base de registre (base de registre)

''' <summary>
''' Ce que les fenêtres de calcul (frmPanne, frmPoutre) font de la même façon sans toucher à leurs
''' propres contrôles : la boîte d'enregistrement du projet, l'écriture et l'ouverture de la note de
''' calcul, l'ouverture de la notice.
''' </summary>
Module Fenetres_Communes

    ''' <summary>
    ''' Boîte d'enregistrement du projet : fichiers textes, dossier des données de la configuration,
    ''' ou Mes documents quand il n'est pas renseigné.
    ''' </summary>
    Function Boite_Sauvegarde() As SaveFileDialog
        Dim fich As New SaveFileDialog
        '----------------------------------------------------------
        'Mise en forme du baratin
        '-------------------------
        fich.Title = "Enregistrer le projet sous ..."
        ' Same directory choice as when opening: the configured data folder, or My Documents
        ' when it is empty.
        If Not (Aff.msgData = String.Empty) Then fich.InitialDirectory = Aff.msgData
        If (Aff.msgData = String.Empty) Then fich.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        fich.Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
        fich.FilterIndex = 1
        ' The process current directory is restored after the dialog closes. The report
        ' fallback path in the calculation builds on the current directory.
        fich.RestoreDirectory = True
        Return fich
    End Function

    ''' <summary>
    ''' Ouvre la notice Calculette_Metal_Notice.pdf du dossier du programme, si un lecteur pdf est
    ''' déclaré pour l'utilisateur.
    ''' </summary>
    Sub Affichage_Notice()
        Dim AcrobatReader As String = String.Empty
        Try
            ' GetValue returns Nothing when the OpenWithList key is absent, and the default ""
            ' when the key exists but has no value named C.
            AcrobatReader = Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\.pdf\OpenWithList",
                                                               "C", "")                                'Acrobat Reader
            If AcrobatReader Is Nothing Then
                MessageBox.Show("Impossible d'accèder au lecteur pdf par défaut!" & Environment.NewLine &
                                "Affichage de la notice du logiciel annulé.",
                                "Calculette Métal - Lecteur pdf par défaut", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim AcrobatReaderPath As String = My.Application.Info.DirectoryPath
                Dim MyAcrobatReader As New ProcessStartInfo(AcrobatReader) With
                            {
                                .WindowStyle = ProcessWindowStyle.Normal,
                                 .Arguments = IO.Path.Combine(AcrobatReaderPath, "Calculette_Metal_Notice.pdf")
                            }
                Process.Start(MyAcrobatReader.Arguments)
            End If
        Catch ex As Exception
            Dim msg As String = String.Empty
            msg = "Impossible d'afficher le manuel d'utilisation" & Environment.NewLine &
                "Exception: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace
            MessageBox.Show(msg, "Calculette Métal : appel à la notice", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Écrit la note Rtf (son texte s'accumule dans Sortie) sous le nom Nom, dans le dossier des notes
    ''' de la configuration ou, à défaut, dans Note_de_calcul du répertoire courant, puis l'ouvre avec
    ''' l'éditeur choisi dans la configuration. Titre est la légende des messages.
    ''' </summary>
    Sub Ecrire_Et_Ouvrir_Note(Nom As String, Rtf As To_Rtf.RtfAnsiTextWriter, Sortie As StringWriter, Titre As String)
        Dim strFichDBreel As String
        If Directory.Exists(Aff.msgResult) Then
            strFichDBreel = Aff.msgResult & "\" & Nom
        Else
            ' The fallback is a Note_de_calcul subfolder of the current directory. The warning is
            ' shown before the file is written there.
            strFichDBreel = Directory.GetCurrentDirectory.ToString & "\" & "Note_de_calcul\" & Nom
            Directory.CreateDirectory(Directory.GetCurrentDirectory.ToString & "\" & "Note_de_calcul")
            MessageBox.Show("Attention ! Veuillez modifier le répertoire de sauvegarde de vos notes de calcul, celui actuellement référencé ne convient pas" &
                            Environment.NewLine &
                            "Veuillez vous rendre dans le formulaire de configuration pour le modifier",
                             Titre, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        ' Generate fills Sortie, so it must run before the text is taken from the writer.
        Rtf.Generate()                                                            'Génère la note de calcul .rtf
        Dim ReportRtfText As String = Sortie.ToString()                              'Passe la structure Sortie dans une chaine
        File.WriteAllText(strFichDBreel, ReportRtfText)                                 'Ecrit cette chaine dans un fichier rtf
        ' 1 opens the built-in editor, 2 WordPad, 3 Word. Any other value writes the report but
        ' opens nothing.
        Select Case Aff.Editeur
            Case 1
                Dim fEditeur As New Editeur.frmEdit
                fEditeur.Affichage_frmEdit(strFichDBreel)                               'Affichage de la note de calcul
            Case 2
                ' The presence of this key under HKEY_CLASSES_ROOT is the only check that WordPad
                ' is available.
                Dim RegWordPad As RegistryKey = My.Computer.Registry.ClassesRoot.OpenSubKey("wordpad.exe")
                If RegWordPad Is Nothing Then
                    MessageBox.Show("WordPad inaccessible!" & Environment.NewLine &
                                    "Impossible d'afficher la note de calcul", Titre, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    RegWordPad.Close()
                    Dim MyWordPad As New ProcessStartInfo("wordpad.exe")
                    MyWordPad.WindowStyle = ProcessWindowStyle.Normal
                    MyWordPad.Arguments = """" & strFichDBreel & """"
                    Process.Start(MyWordPad)
                End If
            Case 3
                ' As for WordPad, the existence of the word.application key is taken as the sign
                ' that Word is installed.
                Dim RegWord As RegistryKey = My.Computer.Registry.ClassesRoot.OpenSubKey("word.application")
                If RegWord Is Nothing Then
                    MessageBox.Show("Word inaccessible!" & Environment.NewLine &
                                    "Impossible d'afficher la note de calcul", Titre, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    RegWord.Close()
                    Dim MyWord As New ProcessStartInfo("winword.exe")
                    MyWord.WindowStyle = ProcessWindowStyle.Normal
                    MyWord.Arguments = """" & strFichDBreel & """"
                    Process.Start(MyWord)
                End If

        End Select
    End Sub

End Module
