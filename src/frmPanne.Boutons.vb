' Button and check-box handlers for the frmPanne form, all working through the shared Aff object.
' The help buttons set a help number on Aff and open a new frmAide. The open button replaces Aff,
' clears the data, reads the chosen file and refreshes the screen; the save button reads the
' screen fields into Aff before serialising it to the chosen file. The calculation button reads
' the screen, writes a header and the bending calculation into an RTF stream, reports the outcome,
' then writes and opens the note. The check boxes show or hide the input groups that depend on
' them.
Imports System.Math
Imports System.IO                   'Ecriture / lecture de fichiers
Imports System.Text.RegularExpressions  'utilisation des expressions régulières
Imports Microsoft.Win32             'Manipulation de base de registre (base de registre)
Imports To_Rtf                      'Utilitaires pour la création de documents Word

Partial Public Class frmPanne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each help button follows the same pattern and differs only in the number stored in
    ''' Aff.FichierAide.
    ''' </summary>
    Private Sub BtnHlpPanneCouvertue_Click(sender As Object, e As EventArgs) Handles BtnHlpPanneCouvertue.Click
        Dim fAide As New frmAide
        ' The number is assigned after the help form is constructed but before Show, so only
        ' help-form code that runs from Show onward can see it.
        Aff.FichierAide = 11
        fAide.Show()
    End Sub
    Private Sub BtnHlpPanneFP_Click(sender As Object, e As EventArgs) Handles BtnHlpPanneFP.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 12
        fAide.Show()
    End Sub
    Private Sub BtnHlpPanneG_autre_Click(sender As Object, e As EventArgs) Handles BtnHlpPanneG_autre.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 13
        fAide.Show()
    End Sub
    Private Sub BtnHlpToitureH_Click(sender As Object, e As EventArgs) Handles BtnHlpToitureH.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 14
        fAide.Show()
    End Sub
    Private Sub BtnHlpToitureIK_Click(sender As Object, e As EventArgs) Handles BtnHlpToitureIK.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 23
        fAide.Show()
    End Sub
    Private Sub BtnHlpLierne_Click(sender As Object, e As EventArgs) Handles BtnHlpLierne.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 15
        fAide.Show()
    End Sub
    Private Sub BtnHlpDeversAileHaute_Click(sender As Object, e As EventArgs) Handles BtnHlpDeversAileHaute.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 16
        fAide.Show()
    End Sub
    Private Sub BtnHlpDeversAileBasse_Click(sender As Object, e As EventArgs) Handles BtnHlpDeversAileBasse.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 17
        fAide.Show()
    End Sub
    Private Sub BtnHlpQautrePrecision_Click(sender As Object, e As EventArgs) Handles BtnHlpQautrePrecision.Click
        Dim fAide As New frmAide
        ' A new help form is opened on every click, so several help windows can be open at once.
        Aff.FichierAide = 22                                                                    'Appel du fichier aide : Q : Autre charge control_panne_charge_quel
        fAide.Show()
    End Sub
    Private Sub BtnFichier_Click(sender As Object, e As EventArgs) Handles BtnFichier.Click
        Try
            With OpenFileDialog
                '- propriétés de base
                If Not (Aff.msgData = String.Empty) Then .InitialDirectory = Aff.msgData
                If (Aff.msgData = String.Empty) Then .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

                .FileName = ""                                              'nom du fichier
                .CheckFileExists = True                                     'vérifier sur le fichier indiqué par l'utilisateur existe
                .CheckPathExists = True                                     ' vérifier que le chemin d'accèes du fichier indiqué existe
                .DefaultExt = "txt"                                         'extension par défaut
                .DereferenceLinks = True                                    'renvoie le chemin réel d'un fichier si vrai sinon garde le chemin du lien
                '- propriétés d'affichage
                .Title = "Ouvrir le projet"
                '- Propriétés de filtrage
                .FilterIndex = 1
                ' FilterIndex 1 selects the first pair of this filter, so text files are offered
                ' by default.
                .Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
                '- Propriétés de sélection multiple
                .Multiselect = False
                '- Propriétés de sauvegarde
                .RestoreDirectory = True
                .ShowHelp = True
                .ShowReadOnly = False
                .ReadOnlyChecked = False

                ' Cancelling the dialog leaves Aff, the screen and the title bar untouched.
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If Not (.FileName = "") Then
                        ' The previous project is discarded here, before reading begins, so a file
                        ' that fails to read leaves a fresh, empty Aff and the title says there is
                        ' no data file.
                        Aff = New ClsAffaire                                                     'Création de la structure de données
                        Mise_a_zero_generale()                                                   'Mise à zero des données
                        ' The chosen path is stored in Aff.FileName at once, so later code and the
                        ' error message in the Catch block can refer to it.
                        Aff.FileName = .FileName                                                 'Lecture du fichier projet concerné
                        Dim strFichList As String
                        strFichList = Aff.FileName
                        Dim StrFichRacine As String = String.Empty
                        Dim Ok As Boolean = True

                        ' Deserialisation runs only if Ok is still True after this call; otherwise
                        ' only the title bar changes and no message is shown.
                        Lecture_chaine_Racine(strFichList, StrFichRacine, Ok)
                        If Ok Then
                            DeSerializeData(.FileName, StrFichRacine, Ok, 1)                    'Désérialisation du fichier Data 
                            If Not Ok Then
                                Me.Text = "Panne : [ aucun fichier de données ]"
                                MessageBox.Show("Pb sur la deserialization du fichier Data", "Ouverture du fichier data: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                ' The title shows the full path only once deserialisation has
                                ' succeeded, and only then is the form redrawn from the loaded
                                ' data.
                                Me.Text = "Panne  :  [ " & strFichList & " ]"
                                Affichage()                                                     'Rafraichissement de l'affichage du formulaire
                            End If
                        Else
                            Me.Text = "Panne : [ aucun fichier de données ]"
                        End If
                    Else
                        Me.Text = "Panne : [ aucun fichier de données ]"
                        MessageBox.Show("Aucun nom de fichier Data n'a été indiqué.", "Ouverture du fichier data: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End With
        Catch ex As Exception
            Me.Text = "Panne : [ aucun fichier de données ]"
            ' If the exception occurs before Aff.FileName is set, the caption shows the file name
            ' held by the new, empty Aff.
            MessageBox.Show("Erreur lors de la lecture du fichier: " & Environment.NewLine & ex.Message & ex.StackTrace, "Ouverture de fichier data: " & Aff.FileName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BtnSauvegarde_Click(sender As Object, e As EventArgs) Handles BtnSauvegarde.Click
        Try
            ' Boite_Sauvegarde supplies the configured save dialog, which is shown just below.
            Dim fich As SaveFileDialog = Boite_Sauvegarde()
            Dim Ok_To_Continue As Boolean = True
            '-----
            If fich.ShowDialog(Me) = DialogResult.OK Then
                ' Screen values are read into Aff only after the user confirms a file. If reading
                ' fails, the handler exits before Aff.FileName is changed or anything is written.
                Lecture(Ok_To_Continue)
                If Not Ok_To_Continue Then Exit Sub
                Aff.FileName = fich.FileName
                ' SerializeData receives no path, so the file name stored on the line above is
                ' what ties the save to the chosen file.
                SerializeData(1)
            End If
        Catch ex As Exception
            '--------------------- Erreur et sortie de la sauvegarde
            Dim msg As String = String.Empty
            msg = "Erreur de sauvegarde de données" & Environment.NewLine &
                "Exception: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace
            MessageBox.Show(msg, "Calculette Métal - module Panne : module Sauvegarde", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub BtnZero_Click(sender As Object, e As EventArgs) Handles BtnZero.Click
        ' The data are cleared first and then the form is redrawn in its initial state, so the
        ' screen matches the emptied data.
        Call General.Mise_a_zero_generale()
        Call Affichage_Initial()
    End Sub
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        '------------------------------------------------------------------------------------------
        'Déclaration des variables propres à cette procédure
        '-------------------------------------------------------
        Dim ok_to_continue As Boolean = True
        ' The note's file name is built only after the calculation has run.
        Dim strFichRtf As String = String.Empty
        '---------------------------------------------------
        'Lecture des données écrans
        '---------------------------------------------------
        Lecture(ok_to_continue)
        ' Invalid screen input stops the handler here, before any report object is created.
        If Not ok_to_continue Then Exit Sub
        '-----------------------------------------------------
        'Calcul et génération de la note de calculs
        '-----------------------------------------
        Dim WriterRtf As New StringWriter                          'Création d'un flux objet Texte
        ' The RTF writer writes into the in-memory StringWriter using a 12-point regular serif
        ' font; the text only reaches disk in Ecrire_Et_Ouvrir_Note.
        Dim ReportRtf As New To_Rtf.RtfAnsiTextWriter(WriterRtf,
            New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))
        '-------------------------------
        'Entete de calcul
        '-------------
        Aff.msg_Avertiss.Clear()
        ' A header failure exits without writing or opening any note.
        Entete_Panne(ok_to_continue, ReportRtf)
        If Not ok_to_continue Then Exit Sub
        '----------------------------------------------------------------------------------------------------------------
        'Sélection des efforts à faire compte tenu des référentiels choisis
        '-----------------------------------------------------------------
        Select Case True
            Case Else : Panne_flexion(ok_to_continue, ReportRtf)
        End Select
        ' Even when the calculation fails, execution continues to the note generation below, so
        ' the user can read the details the message refers to.
        If Not ok_to_continue Then
            MessageBox.Show("Le calcul n'a pu être mené à bout!" & Environment.NewLine &
                            "Voir détail dans la note de calcul.",
                                    "Calculette Métal - module Panne : note de calcul",
                                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' A non-empty warning list changes only the wording of the confirmation; the
            ' calculation is still reported as finished.
            If Aff.msg_Avertiss.Count = 0 Then : MessageBox.Show("Calcul terminé !", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Calcul terminé !" & Environment.NewLine & "Attention: voir les avertissements.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        '----------------------------------------------------------------------------------------------------------------
        'Ouverture du fichier rtf 
        '-------------------------
        'Génération de la note de calcul
        '--------------------------------
        strFichRtf = "Ndc_Panne_" & Mise_en_Forme_date(CStr(Date.Now)) & ".rtf"
        ' The form's caption, which holds the project path after a successful load, is passed
        ' along with the stream and its writer.
        Ecrire_Et_Ouvrir_Note(strFichRtf, ReportRtf, WriterRtf, Me.Text)
    End Sub
    Private Sub BtnAide_Click(sender As Object, e As EventArgs) Handles BtnAide.Click
        Call Affichage_Notice()
    End Sub
    Private Sub BtnQuitter_Click(sender As Object, e As EventArgs) Handles BtnQuitter.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The snow check box shows or hides the altitude box and both snow load fields with their
    ''' labels and units. When shown, focus goes to the characteristic load field.
    ''' </summary>
    Private Sub ChkbNeige_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbNeige.CheckedChanged
        If ChkbNeige.Checked Then
            ChkbAltitude.Visible = True
            LblNeigeCar.Visible = True
            TxtSn.Visible = True
            LblNeigeCarUnite.Visible = True
            LblNeigeAcc.Visible = True
            TxtsnA.Visible = True
            LblNeigeAccUnite.Visible = True
            ' Focus is set only after the field has been made visible, because a hidden control
            ' cannot take focus.
            TxtSn.Focus()
        Else
            ChkbAltitude.Visible = False
            LblNeigeCar.Visible = False
            TxtSn.Visible = False
            LblNeigeCarUnite.Visible = False
            LblNeigeAcc.Visible = False
            TxtsnA.Visible = False
            LblNeigeAccUnite.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The wind check box does the same for the two wind fields and the wind help button.
    ''' </summary>
    Private Sub ChkbVent_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbVent.CheckedChanged
        If ChkbVent.Checked Then
            LblVentDep.Visible = True
            TxtVdep.Visible = True
            LblVentDepUnite.Visible = True
            LblVentSurp.Visible = True
            TxtVsurp.Visible = True
            LblVentSurpUnite.Visible = True
            BtnHlpVent.Visible = True
            ' Focus goes to TxtVsurp, the second field of the group, not to TxtVdep.
            TxtVsurp.Focus()

        Else
            LblVentDep.Visible = False
            TxtVdep.Visible = False
            LblVentDepUnite.Visible = False
            LblVentSurp.Visible = False
            TxtVsurp.Visible = False
            LblVentSurpUnite.Visible = False
            ' Hiding the fields does not clear their text, so the values come back if the box is
            ' checked again.
            BtnHlpVent.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The two roof options are reachable only while ChkbToitureH is checked. Unchecking it hides
    ''' them but leaves their checked state unchanged.
    ''' </summary>
    Private Sub ChkbToitureH_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbToitureH.CheckedChanged
        If ChkbToitureH.Checked Then
            ChkbAutreToiture.Visible = True
            ChkbEtancheite.Visible = True
        Else
            ChkbAutreToiture.Visible = False
            ChkbEtancheite.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The other variable load check box shows or hides the load field, its help button and the two
    ''' psi fields in one step, so the load and its coefficients always appear together.
    ''' </summary>
    Private Sub ChkbAutreChargeVariable_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbAutreChargeVariable.CheckedChanged
        If ChkbAutreChargeVariable.Checked Then
            LblAutreQ.Visible = True
            TxtQ.Visible = True
            LblAutreQUnite.Visible = True
            BtnHlpQautrePrecision.Visible = True

            lblPsi0Q.Visible = True
            TxtPsi0Q.Visible = True
            LblPsi2Q.Visible = True
            TxtPsi2Q.Visible = True
            ' When the group is shown, focus goes to the load value rather than to the
            ' coefficients.
            TxtQ.Focus()

        Else
            LblAutreQ.Visible = False
            TxtQ.Visible = False
            LblAutreQUnite.Visible = False
            BtnHlpQautrePrecision.Visible = False

            lblPsi0Q.Visible = False
            TxtPsi0Q.Visible = False
            LblPsi2Q.Visible = False
            TxtPsi2Q.Visible = False
        End If
    End Sub

End Class
