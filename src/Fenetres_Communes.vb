Imports Microsoft.Win32             'Manipulation de base de registre (base de registre)

''' <summary>
''' Ce que les fenêtres de calcul (frmPanne, frmPoutre) font de la même façon sans toucher à leurs
''' propres contrôles : la boîte d'enregistrement du projet et l'ouverture de la notice.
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

End Module
